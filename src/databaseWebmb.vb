' Data-access and UI helpers for a WinForms program, all driven by one OleDb connection string
' that is built once into objstr. OleDb helpers execute commands, return readers, fill DataSets or
' run a batch inside one transaction. Scalar lookups and existence checks sit on top of myrd and
' read the first column of the first row. Combo boxes, tree views and a permission check are
' filled from query results. Other routines export tables to Excel through COM, read .xls files
' with NPOI, write digits as Chinese capital numerals, take pinyin initials, hash with MD5 and
' read the CPU id.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Security.Cryptography
Imports System.Configuration.Assemblies
Imports System.IntPtr
Imports System.IO
Imports excel = Microsoft.Office.Interop.Excel ' 引用 Excel 对象 
Imports System.Reflection.Missing
Imports System.Management
Imports NPOI.HSSF.UserModel
Public Class databaseWebmb
    Public pathStr As String = "d:\WebSite3\sha"
    ''' <summary>
    ''' Evaluated once when the instance is created; every helper except myds uses this copy, so a
    ''' changed connection string only takes effect on a new instance.
    ''' </summary>
    Public objstr As String = databaseconStr()
    ''' <summary>
    ''' Shared between CreateTree and AddTree: CreateTree fills it, and each recursive AddTree call
    ''' filters the same first table.
    ''' </summary>
    Dim dsTree As New DataSet

    Public Function sqlconStr() As String

    End Function
    ''' <summary>
    ''' Returns a fixed connection string that selects the SQLOLEDB provider; the Jet fallback is
    ''' only reached if building that string throws.
    ''' </summary>
    Public Function databaseconStr() As String
        Dim connstr As String
        Try
            connstr = "Provider=SQLOLEDB;Server=sqlserver.example,1982;Initial Catalog= printwin;User ID=sa; Password=YOUR_PASSWORD;"
            Return connstr
        Catch ex As Exception
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\data\printwin.dll"
        End Try
    End Function
    ''' <summary>
    ''' Opens a fresh connection for one non-query command and closes it in Finally. Any failure,
    ''' including a failed open, is swallowed and reported only as False.
    ''' </summary>
    Public Function mycmd(ByVal cmdtext As String) As Boolean
        Dim myconn As OleDbConnection = New OleDbConnection(objstr)
        Dim mycommand As OleDbCommand = New OleDbCommand
        mycommand.Connection = myconn
        mycommand.CommandText = cmdtext
        Try
            myconn.Open()
            mycommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            myconn.Close()
            myconn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' The reader is opened with CloseConnection, so the connection stays open until the caller
    ''' closes the reader. Every caller must close it, as the Return* and CreatDrp* helpers do in
    ''' Finally. On failure the connection is closed and the exception is rethrown to the caller.
    ''' </summary>
    Public Function myrd(ByVal cmdtext As String) As OleDbDataReader
        Dim myconn As OleDbConnection = New OleDbConnection(objstr)
        Dim mycommand As OleDbCommand = New OleDbCommand
        mycommand.Connection = myconn
        mycommand.CommandText = cmdtext
        Dim reader As OleDbDataReader
        Try
            myconn.Open()
            reader = mycommand.ExecuteReader(CommandBehavior.CloseConnection)
            Return reader
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            myconn.Close()
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the connection string locally instead of using the field. Fill opens and closes the
    ''' connection itself. On error the message is shown and the empty or partly filled DataSet is
    ''' still returned, so callers check Tables.Count.
    ''' </summary>
    Public Function myds(ByVal cmdText As String) As DataSet
        Dim objstr As String = databaseconStr()
        Dim myconn As OleDbConnection = New OleDbConnection(objstr)
        Dim myadapter As OleDbDataAdapter = New OleDbDataAdapter(cmdText, myconn)
        Dim ds As DataSet = New DataSet

        Try
            myadapter.Fill(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            myconn.Close()
            myconn.Dispose()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns an unopened connection; the caller owns opening, closing and disposing it.
    ''' </summary>
    Public Function myconnect() As OleDbConnection
        Dim constr As String = objstr
        Dim mycon As New OleDbConnection(constr)
        Return mycon

    End Function
    ''' <summary>
    ''' Maps a single digit 0–9 to its Chinese capital numeral; any other value leaves the result as
    ''' Nothing.
    ''' </summary>
    Public Function CCh(ByVal N1) As String
        Select Case N1
            Case 0
                CCh = "零"
            Case 1
                CCh = "壹"
            Case 2
                CCh = "贰"
            Case 3
                CCh = "叁"
            Case 4
                CCh = "肆"
            Case 5
                CCh = "伍"
            Case 6
                CCh = "陆"
            Case 7
                CCh = "柒"
            Case 8
                CCh = "捌"
            Case 9
                CCh = "玖"

        End Select
    End Function


    ''' <summary>
    ''' Spells each character through CCh, so a non-digit character becomes 零 because Val gives 0.
    ''' One digit gets a leading 零, for example "5" gives 零伍. Two-digit values with tens 1–3 get 拾
    ''' inserted, for example "12" gives 壹拾贰. A trailing 零 is turned into a leading one, so "10"
    ''' goes 壹零, then 壹拾零, then 零壹拾. Other tens such as "45" and longer strings are returned digit
    ''' by digit.
    ''' </summary>
    Public Function CCh1(ByVal m As String) As String
        CCh1 = ""
        For i = 0 To m.ToString.Length - 1

            CCh1 = CCh1 & CCh(Val(m.Chars(i)))

        Next i
        If CCh1.Length = 1 Then
            Return "零" & CCh1
        End If
        If CCh1.Length = 2 Then
            Dim s As String
            ' For a two-character result this is the first character, the tens digit.
            s = CCh1.Substring(CCh1.ToString.Length - 2, 1)
            If s = "壹" Then

                CCh1 = "壹拾" & Right(CCh1, 1)
            ElseIf s = "贰" Then
                CCh1 = "贰拾" & Right(CCh1, 1)
            ElseIf s = "叁" Then
                CCh1 = "叁拾" & Right(CCh1, 1)
            End If
            If Right(CCh1, 1) = "零" Then

                CCh1 = "零" & CCh1.Remove(CCh1.Length - 1, 1)
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs the ToString of each list item as a command on one connection and one transaction,
    ''' committing only if every statement succeeds. The connection is opened before the Try, so an
    ''' open failure reaches the caller as an exception rather than False.
    ''' </summary>
    Public Function backTrans2(ByVal objarray As ArrayList) As Boolean
        Dim i As Integer
        Dim myconn As OleDbConnection = New OleDbConnection(objstr) 'ACCESS的连接
        Dim mycmd As OleDbCommand = New OleDbCommand()
        mycmd.Connection = myconn '将连接加入到Command类中，
        myconn.Open()
        Dim mytrans As OleDbTransaction = myconn.BeginTransaction()
        mycmd.Transaction = mytrans '将事务加入到Command中
        Try
            For i = 0 To objarray.Count - 1
                mycmd.CommandText = objarray.Item(i).ToString
                mycmd.ExecuteNonQuery()
            Next
            mytrans.Commit()
            Return True
        Catch ex As Exception
            ' i is 1-based in the message. If the loop finished and Commit failed, i equals Count,
            ' which is why the statement text is guarded by i < Count.
            MessageBox.Show("第 " & (i + 1).ToString & " 行数据报错！" & If(i < objarray.Count, objarray.Item(i).ToString, "") & ex.Message.ToString)
            Dim sysex As SqlException
            Try
                ' Rolls back every statement already executed in this batch, so a failed batch
                ' leaves no partial writes.
                mytrans.Rollback()
            Catch sysex
                Throw sysex
            End Try
            Return False
        Finally
            myconn.Close()
            myconn.Dispose()
        End Try
    End Function
    '将DataSet导入到EXCEL中
    Public Function Excel(ByVal ds As DataSet, Optional ByVal savePath As String = "")
        Dim newExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim workBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim workSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            newExcel = New Microsoft.Office.Interop.Excel.Application
            workBook = newExcel.Workbooks.Add(True)
            workSheet = workBook.Worksheets(1)
            '激活当前Sheet
            workSheet.Activate()
        Catch ex As Exception
            '判断用户时候已经安装了Excel
            Throw New NullReferenceException(ex.Message)
        End Try

        Dim dt As New DataTable("pizi")
        ' Only the first table of the DataSet is exported; the newly created table is replaced by
        ' this reference.
        dt = ds.Tables(0)

        '将DataTable的列名导入Excel表第一行
        For i As Integer = 0 To dt.Columns.Count - 1
            newExcel.Cells(1, i + 1) = dt.Columns(i).ColumnName

        Next
        '将DataTable中的数据导入Excel中
        For i As Integer = 0 To dt.Rows.Count - 1
            For j As Integer = 0 To dt.Rows(i).ItemArray.Length - 1
                ' i + 2 skips the header row, and the 1-based column j + 1 matches header column i
                ' + 1 above.
                newExcel.Cells(i + 2, j + 1) = dt.Rows(i).ItemArray(j)

            Next
        Next

        ' Runs from row 1 to Rows.Count + 1, which covers the header plus every data row. For 3
        ' data rows, rows 1–4 are formatted and rows 1 and 3 are shaded.
        For i As Integer = 1 To dt.Rows.Count + 1
            If i = 1 Then
                newExcel.ActiveSheet.Rows(1).Font.Size = "10"
                newExcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                newExcel.ActiveSheet.Rows(i).Font.Size = "10"
            End If

            newExcel.ActiveSheet.Rows(i).RowHeight = 17.142857142857142

            ' Odd sheet rows get colour index 35, so the header and every second data row are
            ' shaded.
            If (i Mod 2 <> 0) Then
                newExcel.ActiveSheet.Rows(i).Interior.ColorIndex = "35"
            End If
        Next

        If savePath = "" Then
            newExcel.Visible = True
        Else
            newExcel.Workbooks(1).SaveAs(savePath)
            newExcel.Quit()
            MsgBox(savePath + ",保存成功!")
        End If

    End Function
    '将GridView导入到EXCEL中
    Public Function DatagridViewToExcel(ByVal objdv As System.Windows.Forms.DataGridView)

        Try
            Dim dtSource As DataTable = New DataTable
            For iColumn As Integer = 0 To objdv.ColumnCount - 1
                Dim dcColumn As DataColumn = New DataColumn
                dcColumn.ColumnName = objdv.Columns(iColumn).HeaderText
                dtSource.Columns.Add(dcColumn)
            Next
            For iRow As Integer = 0 To objdv.Rows.Count - 1
                Dim objDataRow As DataRow
                objDataRow = dtSource.NewRow
                For iColumn As Integer = 0 To objdv.ColumnCount - 1
                    objDataRow(iColumn) = objdv.Rows(iRow).Cells(iColumn).Value
                Next
                dtSource.Rows.Add(objDataRow)
            Next

            ' Runs backwards because RemoveAt shifts later columns down. Walking from the end
            ' keeps table index i aligned with grid column i.
            For i = objdv.ColumnCount - 1 To 0 Step -1

                If objdv.Columns(i).Visible = False Then
                    dtSource.Columns.RemoveAt(i)

                End If
            Next

            Call Exceldt(dtSource)

        Catch ex As Exception
            MsgBox(ex.Message.Trim(), MsgBoxStyle.Information, "错误提示")
        End Try

    End Function
     
    ''' <summary>
    ''' Builds the same table as DatagridViewToExcel but returns it; on error it shows the message
    ''' and returns Nothing.
    ''' </summary>
    Public Function DatagridViewToDataTable(ByVal objdv As System.Windows.Forms.DataGridView) As DataTable
        Try
            Dim dtSource As DataTable = New DataTable
            For iColumn As Integer = 0 To objdv.ColumnCount - 1
                Dim dcColumn As DataColumn = New DataColumn
                dcColumn.ColumnName = objdv.Columns(iColumn).HeaderText
                dtSource.Columns.Add(dcColumn)
            Next
            For iRow As Integer = 0 To objdv.Rows.Count - 1
                Dim objDataRow As DataRow
                objDataRow = dtSource.NewRow
                For iColumn As Integer = 0 To objdv.ColumnCount - 1
                    objDataRow(iColumn) = objdv.Rows(iRow).Cells(iColumn).Value
                Next
                dtSource.Rows.Add(objDataRow)
            Next
            For i = objdv.ColumnCount - 1 To 0 Step -1
                If objdv.Columns(i).Visible = False Then
                    dtSource.Columns.RemoveAt(i)
                End If
            Next
            Return dtSource
        Catch ex As Exception
            MsgBox(ex.Message.Trim(), MsgBoxStyle.Information, "错误提示")

        End Try
    End Function
    '将DB3中的数据导入到EXCEL中
    Public Function Exceldt(ByVal dt As DataTable)
        Dim newExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim workBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim workSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            newExcel = New Microsoft.Office.Interop.Excel.Application
            workBook = newExcel.Workbooks.Add(True)
            workSheet = workBook.Worksheets(1)
            '激活当前Sheet
            workSheet.Activate()
        Catch ex As Exception
            '判断用户时候已经安装了Excel
            Throw New NullReferenceException(ex.Message)
        End Try

        Dim dt2 As New DataTable("pizi")
        dt2 = dt

        '将DataTable的列名导入Excel表第一行
        For i As Integer = 0 To dt2.Columns.Count - 1
            newExcel.Cells(1, i + 1) = dt2.Columns(i).ColumnName
        Next
        '将DataTable中的数据导入Excel中
        For i As Integer = 0 To dt2.Rows.Count - 1
            For j As Integer = 0 To dt2.Rows(i).ItemArray.Length - 1
                newExcel.Cells(i + 2, j + 1) = dt2.Rows(i).ItemArray(j)
            Next
        Next
        For i As Integer = 1 To dt2.Rows.Count + 1
            If i = 1 Then
                newExcel.ActiveSheet.Rows(1).Font.Size = "10"
                newExcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                newExcel.ActiveSheet.Rows(i).Font.Size = "10"
            End If

            newExcel.ActiveSheet.Rows(i).RowHeight = 17.142857142857142

            If (i Mod 2 <> 0) Then
                newExcel.ActiveSheet.Rows(i).Interior.ColorIndex = "35"
            End If
        Next

        newExcel.Visible = True

    End Function

    ''' <summary>
    ''' Loads the rows once into dsTree, then builds nodes starting from rows whose parent field
    ''' equals 0. An empty result from a failed query leaves the tree unchanged.
    ''' </summary>
    Public Sub CreateTree(ByVal cmdtext As String, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)


        dsTree = myds(cmdtext)
        If dsTree.Tables.Count = 0 Then Exit Sub
        AddTree(0, Nothing, RowFilterField, NodeText, NodeID, NodeUrl, objtree)

    End Sub
    ''' <summary>
    ''' Filters dsTree to rows whose RowFilterField equals ParID and adds one node per row. Each
    ''' node is added to the TreeView when pNode is Nothing and under pNode otherwise. The function
    ''' then recurses with that row's NodeID as the next parent, so NodeID values must convert to
    ''' Integer. Node Name holds the id as text.
    ''' </summary>
    Private Sub AddTree(ByVal ParID As Integer, ByVal pNode As TreeNode, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)
        Dim dvy As New DataView()
        dvy = New DataView(dsTree.Tables(0))
        'Filter=FieldName + '=' + value;
        dvy.RowFilter = RowFilterField + " = " + ParID.ToString


        For Each dv As DataRowView In dvy
            Dim tnode As New TreeNode()
            If (pNode Is Nothing) Then ' 首节点

                tnode.Text = dv(NodeText).ToString()
                tnode.Name = dv(NodeID).ToString
                objtree.Nodes.Add(tnode)

                AddTree(dv(NodeID), tnode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            Else
                Dim node As New TreeNode()
                node.Text = dv(NodeText).ToString()
                node.Name = dv(NodeID).ToString()
                pNode.Nodes.Add(node)

                AddTree(dv(NodeID), node, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as an Integer, or 0 when there is no row or the
    ''' value is DBNull. A conversion error is swallowed by the empty Catch, and the function's
    ''' default 0 comes back.
    ''' </summary>
    Public Function ReturnMaxValueZero(ByVal str As String) As Integer
        Dim reader As OleDbDataReader = myrd(str)
        Try
            If str IsNot Nothing Then
                If reader.Read Then
                    If Not IsDBNull(reader.GetValue(0)) Then
                        Return reader.GetValue(0)
                    Else
                        Return "0"
                    End If
                Else
                    Return "0"
                End If
            End If
        Catch ex As Exception
        Finally
            reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the first column plus one, suited to taking the next number after a MAX query. A
    ''' value of 41 gives 42, and no row or DBNull gives 1.
    ''' </summary>
    Public Function ReturnMaxValue(ByVal str As String) As Integer
        Dim reader As OleDbDataReader = myrd(str)
        Try
            If str IsNot Nothing Then
                If reader.Read Then
                    If Not IsDBNull(reader.GetValue(0)) Then
                        Return CInt(reader.GetValue(0)) + 1
                    Else
                        Return "1"
                    End If
                Else
                    Return "1"
                End If
            End If
        Catch ex As Exception
        Finally
            reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' True when the query returns at least one row; any error, including a failed query, gives
    ''' False.
    ''' </summary>
    Public Function ReturnValueIsBeing(ByVal cmdtext As String) As Boolean
        Dim reader As OleDbDataReader
        Try
            reader = myrd(cmdtext)
            If reader.Read Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' First column of the first row as a string, with "" for no row or DBNull.
    ''' </summary>
    Public Function ReturnValue(ByVal str As String) As String
        Dim reader As OleDbDataReader = myrd(str)
        Try
            If str IsNot Nothing Then
                If reader.Read Then
                    If Not IsDBNull(reader.GetValue(0)) Then
                        Return reader.GetValue(0)
                    Else
                        Return ""
                    End If
                Else
                    Return ""
                End If
            End If
        Catch ex As Exception
        Finally
            reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as ReturnValue but with "0" for no row or DBNull.
    ''' </summary>
    Public Function ReturnValueZero(ByVal str As String) As String
        Dim reader As OleDbDataReader = myrd(str)
        Try
            If str IsNot Nothing Then
                If reader.Read Then
                    If Not IsDBNull(reader.GetValue(0)) Then
                        Return reader.GetValue(0)
                    Else
                        Return "0"
                    End If
                Else
                    Return "0"
                End If
            End If
        Catch ex As Exception
        Finally
            reader.Close()
        End Try
    End Function

    Public Function Register(ByVal receiver As String, ByVal username As String, ByVal subject As String, ByVal body As String) As Boolean
    End Function
    ''' <summary>
    ''' Builds an uppercase initial for each character. Errors are skipped by On Error Resume Next,
    ''' so a failing character just contributes nothing.
    ''' </summary>
    Public Shared Function PinYinGet(ByVal t1 As String) As String
        On Error Resume Next
        Dim i As Integer
        PinYinGet = ""
        Dim resStr As String
        Dim strTemp As String
        For i = 1 To Len(t1)
            strTemp = Mid(t1, i, 1)
            resStr = ""
            ' Characters with a positive Asc code take this branch: only letters A–Z of either
            ' case are kept and uppercased, and digits, spaces and punctuation are dropped.
            If (Asc(strTemp)) > 0 Then
                If UCase(strTemp) <= "Z" And UCase(strTemp) >= "A" Then
                    resStr = UCase(strTemp)
                Else
                    resStr = ""
                End If
            ElseIf Asc(strTemp) >= Asc("啊") And Asc(strTemp) < Asc("芭") Then
                resStr = "A"
            ElseIf Asc(strTemp) >= Asc("芭") And Asc(strTemp) < Asc("擦") Then
                resStr = "B"
            ElseIf Asc(strTemp) >= Asc("擦") And Asc(strTemp) < Asc("搭") Then
                resStr = "C"
            ElseIf Asc(strTemp) >= Asc("搭") And Asc(strTemp) < Asc("蛾") Then
                resStr = "D"
            ElseIf Asc(strTemp) >= Asc("蛾") And Asc(strTemp) < Asc("发") Then
                resStr = "E"
            ElseIf Asc(strTemp) >= Asc("发") And Asc(strTemp) < Asc("噶") Then
                resStr = "F"
            ElseIf Asc(strTemp) >= Asc("噶") And Asc(strTemp) < Asc("哈") Then
                resStr = "G"
            ElseIf Asc(strTemp) >= Asc("哈") And Asc(strTemp) < Asc("击") Then
                resStr = "H"
            ElseIf Asc(strTemp) >= Asc("击") And Asc(strTemp) < Asc("喀") Then
                resStr = "J"
            ElseIf Asc(strTemp) >= Asc("喀") And Asc(strTemp) < Asc("垃") Then
                resStr = "K"
            ElseIf Asc(strTemp) >= Asc("垃") And Asc(strTemp) < Asc("妈") Then
                resStr = "L"
            ElseIf Asc(strTemp) >= Asc("妈") And Asc(strTemp) < Asc("拿") Then
                resStr = "M"
            ElseIf Asc(strTemp) >= Asc("拿") And Asc(strTemp) < Asc("哦") Then
                resStr = "N"
            ElseIf Asc(strTemp) >= Asc("哦") And Asc(strTemp) < Asc("啪") Then
                resStr = "O"
            ElseIf Asc(strTemp) >= Asc("啪") And Asc(strTemp) < Asc("期") Then
                resStr = "P"
            ElseIf Asc(strTemp) >= Asc("期") And Asc(strTemp) < Asc("然") Then
                resStr = "Q"
            ElseIf Asc(strTemp) >= Asc("然") And Asc(strTemp) < Asc("撒") Then
                resStr = "R"
            ElseIf Asc(strTemp) >= Asc("撒") And Asc(strTemp) < Asc("塌") Then
                resStr = "S"
            ElseIf Asc(strTemp) >= Asc("塌") And Asc(strTemp) < Asc("挖") Then
                resStr = "T"
            ElseIf Asc(strTemp) >= Asc("挖") And Asc(strTemp) < Asc("昔") Then
                resStr = "W"
            ElseIf Asc(strTemp) >= Asc("昔") And Asc(strTemp) < Asc("压") Then
                resStr = "X"
            ElseIf Asc(strTemp) >= Asc("压") And Asc(strTemp) < Asc("匝") Then
                resStr = "Y"
            ElseIf Asc(strTemp) >= Asc("匝") Then
                resStr = "Z"
            End If
            PinYinGet = PinYinGet & resStr
        Next
    End Function
    
    ''' <summary>
    ''' Hashes the ASCII bytes of strSource, so non-ASCII characters are encoded as '?' before
    ''' hashing. Code 16 takes bytes 4–11 and any other value takes all 16 bytes. Each byte is
    ''' written by Hex without padding, so a byte below 16 adds one character. Stored hashes only
    ''' match if produced this same way.
    ''' </summary>
    Public Shared Function MD5(ByVal strSource As String, ByVal Code As Short) As String '加密代码
        Dim b As Byte() = ((New System.Text.ASCIIEncoding).GetBytes(strSource))

        Dim s As String '要返回的

        Dim r As Byte() = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm).ComputeHash(b)

        'MD5有两种加密方式

        '16位加密就是32位加密的提取（9-25）

        Dim i As Integer

        Select Case Code

            Case 16

                For i = 4 To 11

                    s &= Hex(r(i)).ToLower

                Next

            Case 32

                For i = 0 To 15

                    s &= Hex(r(i)).ToLower

                Next

            Case Else

                For i = 0 To r.Length - 1

                    s &= Hex(r(i)).ToLower

                Next

        End Select

        '得到加密结果

        Return s

    End Function


    ''' <summary>
    ''' Reads ProcessorId from the first Win32_Processor instance through WMI. Any failure,
    ''' including a missing value, returns "".
    ''' </summary>
    Public Function GetCpuID() As String '获取cpuid
        Try
            '获取CPU序列号代码

            Dim cimobject1 As New ManagementClass("Win32_Processor")

            Dim moc1 As ManagementObjectCollection = cimobject1.GetInstances()

            Dim objMO As ManagementObject

            Dim myCpu As String = ""

            For Each objMO In moc1

                myCpu = objMO.Properties("ProcessorId").Value.ToString

                Exit For

            Next

            '获取CPU序列号代码完毕,objMO.Properties("ProcessorId").Value.ToString()就是取得的CPU序列号(本例体现在myCpu中).

            GetCpuID = myCpu

        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Clears the toolbar combo box and adds one ComBOBoxItem per row from the text and value
    ''' columns. On error it returns Nothing, and items already added stay in the box.
    ''' </summary>
    Public Function CreatDrp2(ByVal objdrp As ToolStripComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ToolStripComboBox
        Dim reader As OleDbDataReader
        Try
            objdrp.Items.Clear()
            reader = myrd(cmdstr)
            Do While reader.Read
                objdrp.Items.Add(New PrintWin.ComBOBoxItem(reader(text), reader(value)))
            Loop
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Rows where either column is DBNull are skipped. If building an item throws, the raw text
    ''' value is added instead, so the box can mix item types.
    ''' </summary>
    Public Function CreatDrp(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim reader As OleDbDataReader
        Try
            objdrp.Items.Clear()
            reader = myrd(cmdstr)
            Do While reader.Read
                Try
                    If Not IsDBNull(reader(text)) And Not IsDBNull(reader(value)) Then
                        objdrp.Items.Add(New PrintWin.ComBOBoxItem(reader(text), reader(value)))
                    End If

                Catch ex As Exception
                    objdrp.Items.Add(reader(text))
                End Try

            Loop
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Fills like CreatDrp2, then appends a blank item and selects it, so the box starts with no
    ''' real choice.
    ''' </summary>
    Public Function CreatDrpSelectBlankItem(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim reader As OleDbDataReader
        Try
            objdrp.Items.Clear()
            reader = myrd(cmdstr)
            Do While reader.Read
                objdrp.Items.Add(New PrintWin.ComBOBoxItem(reader(text), reader(value)))
            Loop
            objdrp.Items.Add(New PrintWin.ComBOBoxItem("", ""))
            objdrp.SelectedIndex = objdrp.Items.Count - 1
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Appends a blank item whose value is "0" but does not select it.
    ''' </summary>
    Public Function CreatDrpSelectBlankItemZero(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim reader As OleDbDataReader
        Try
            objdrp.Items.Clear()
            reader = myrd(cmdstr)
            Do While reader.Read
                objdrp.Items.Add(New PrintWin.ComBOBoxItem(reader(text), reader(value)))
            Loop
            objdrp.Items.Add(New PrintWin.ComBOBoxItem("", "0"))
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' The current DataStr.username "admin" passes every check without a query; other users pass
    ''' when any row matches the user and permission name. A missing permission shows a message,
    ''' while a query error returns False silently.
    ''' </summary>
    Public Function CheckPopedom(ByVal 用户 As String, ByVal 权限名称 As String) As Boolean
        Dim mydr As OleDbDataReader
        If DataStr.username = "admin" Then
            Return True
        Else
            Try
                Dim myconn As New OleDbConnection(objstr)
                ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue
                ' calls must stay in this order.
                Dim querycmd As New OleDbCommand("SELECT 权限序号, 用户, 部门, 权限名称 FROM 权限清单 WHERE 用户=? AND  权限名称=?", myconn)
                querycmd.Parameters.AddWithValue("@用户", If(用户, ""))
                querycmd.Parameters.AddWithValue("@权限名称", If(权限名称, ""))
                myconn.Open()
                ' CloseConnection lets the reader's Close in Finally also close the connection.
                mydr = querycmd.ExecuteReader(CommandBehavior.CloseConnection)
                If mydr.Read Then
                    Return True
                Else
                    MsgBox("您没有 " & 权限名称 & " 的权限！", MsgBoxStyle.Information, "重要提示")
                    Return False

                End If
            Catch ex As Exception
                Return False
            Finally
                If mydr IsNot Nothing Then mydr.Close()
            End Try
        End If
    End Function
    ''' <summary>
    ''' Despite the name, this reads the first sheet of an .xls workbook with NPOI. Column names
    ''' come from row 0, and every row is copied as text. Any error, such as a row wider than the
    ''' header, returns Nothing.
    ''' </summary>
    Function CSVToDataTable(ByVal FilePath As String) As DataTable
        Try

            Dim filestream As New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            Dim hssfworkbook As HSSFWorkbook
            ' The workbook is loaded fully in the constructor, so the stream can be disposed
            ' before the sheet is read.
            Using file As FileStream = filestream
                hssfworkbook = New HSSFWorkbook(filestream)
            End Using
            Dim Sheet As HSSFSheet = hssfworkbook.GetSheetAt(0)
            Dim rows As System.Collections.IEnumerator = Sheet.GetRowEnumerator()
            Dim dtTable As New DataTable()
            For j = 0 To Sheet.GetRow(0).LastCellNum - 1
                Dim headCell As HSSFCell = CType(Sheet.GetRow(0), HSSFRow).GetCell(j)
                ' A missing header cell gives an empty name, which DataTable replaces with a
                ' default Column name.
                dtTable.Columns.Add(If(headCell Is Nothing, "", headCell.ToString()))
            Next
            ' The enumerator yields only rows that exist in the sheet, so fully empty rows are
            ' skipped, and the header row is yielded too.
            While rows.MoveNext()
                Dim row As HSSFRow = rows.Current
                Dim dr As DataRow = dtTable.NewRow()

                For l = 0 To row.LastCellNum - 1
                    Dim cell As HSSFCell = row.GetCell(l)
                    If cell Is Nothing Then
                        dr(l) = ""
                    Else
                        dr(l) = cell.ToString()
                    End If
                Next
                dtTable.Rows.Add(dr)

            End While
            ' Removes the header row, which the enumerator added as the first data row.
            dtTable.Rows.RemoveAt(0)

            Return dtTable
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Class
