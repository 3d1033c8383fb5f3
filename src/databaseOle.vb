Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms

Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.IO
Imports System.Net.Mail
Imports PrintWin.SoftInfo
Imports System.Security.Cryptography
Imports System.Management

Imports Microsoft.Office.Interop
Imports Microsoft.Win32

Public Class databaseOle
    Public pathStr As String = "d:\WebSite3\sha"
    ''' <summary>
    ''' Set once when the instance is created, so a later change to Softdatabase reaches only new
    ''' instances.
    ''' </summary>
    Public objstr As String = databaseconStr()
    Private dsTree As New DataSet

    ''' <summary>
    ''' 化零为整
    ''' </summary>
    ''' <remarks></remarks>
    Public Function sqlconStr() As String
        Dim backstr As String
        Return backstr
    End Function
    ''' <summary>
    ''' Builds the connection string from Softdatabase. A value containing "Catalog=printwin;" is
    ''' taken as a whole connection string. The exact text "\data\printwin.dll" resolves against the
    ''' program folder. Any other value is used as a Jet file path.
    ''' </summary>
    Public Function databaseconStr() As String
        Try
            If Softdatabase.ToString.Trim.Contains("Catalog=printwin;") Then  ''部署

                Return Softdatabase.ToString.Trim
            ElseIf Softdatabase.ToString.Trim.Contains("\\") Then

                ' The untrimmed value is appended here, while the tests above use the trimmed one.
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Softdatabase.ToString
            Else
                If Softdatabase.ToString.Trim = "\data\printwin.dll" Then ''本地调试用的数据库地址
                    Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\data\printwin.dll"
                Else
                    Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Softdatabase.ToString
                End If

            End If

        Catch ex As Exception
            ' Any error while reading Softdatabase falls back to the database in the program
            ' folder.
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\data\printwin.dll"
        End Try

    End Function

    ''' <summary>
    ''' 执行数据库命令
    ''' </summary>
    ''' <param name="cmdtext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function mycmd(ByVal cmdtext As String, ByVal ParamArray values() As Object) As Boolean
        Dim objConn As OleDbConnection = New OleDbConnection(objstr)
        Dim objCmd As OleDbCommand = New OleDbCommand
        objCmd.Connection = objConn
        objCmd.CommandText = cmdtext
        AddValues(objCmd, values)
        Try
            objConn.Open()
            objCmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objConn.Close()
            objConn.Dispose()
        End Try
    End Function

    ''' <summary>Binds the values to the command's ? placeholders, in order.</summary>
    Private Shared Sub AddValues(ByVal cmd As OleDbCommand, ByVal values As IEnumerable(Of Object))
        For Each v As Object In values
            cmd.Parameters.AddWithValue("?", v)
        Next
    End Sub

    ''' <summary>
    ''' 返回DataReader
    ''' </summary>
    ''' <param name="cmdtext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function myrd(ByVal cmdtext As String, ByVal ParamArray values() As Object) As OleDbDataReader
        Dim objConn As OleDbConnection = New OleDbConnection(objstr)
        Dim objCmd As New OleDbCommand
        Dim datardr As OleDbDataReader
        objCmd.Connection = objConn
        objCmd.CommandText = cmdtext
        AddValues(objCmd, values)
        Try
            objConn.Open()
            ' CloseConnection ties the connection to the reader. Every caller must close the
            ' reader, or the connection stays open.
            datardr = objCmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return datardr
        Catch myerror As Exception
            If datardr IsNot Nothing Then datardr.Close()
            objConn.Close()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 返回DataSet
    ''' </summary>
    ''' <param name="cmdText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function myds(ByVal cmdText As String) As DataSet
        Dim objConn As OleDbConnection = New OleDbConnection(objstr)
        Dim Adp As OleDbDataAdapter = New OleDbDataAdapter(cmdText, objConn)
        Dim dst As DataSet = New DataSet
        Try
            ' Fill opens the closed connection itself and closes it again afterwards.
            Adp.Fill(dst)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            objConn.Close()
            objConn.Dispose()
        End Try
        Return dst
    End Function

    ''' <summary>
    ''' 返回连接对象
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function myconnect() As OleDbConnection
        Dim constr As String
        constr = objstr
        Dim objConn As OleDbConnection = New OleDbConnection(constr)
        Return objConn
    End Function

    '----------------------------------------------------- 
    '输入=0,1,2,3,4,5,6,7,8,9 
    '返回=零，壹，贰，叁，肆，伍，陆，柒，捌，玖 
    Function CCh(ByVal N1) As String '单数字转换 
        Select Case N1
            Case 0 : CCh = "零"
            Case 1 : CCh = "壹"
            Case 2 : CCh = "贰"
            Case 3 : CCh = "叁"
            Case 4 : CCh = "肆"
            Case 5 : CCh = "伍"
            Case 6 : CCh = "陆"
            Case 7 : CCh = "柒"
            Case 8 : CCh = "捌"
            Case 9 : CCh = "玖"
        End Select
    End Function '数字转大写分结束 

    '转换成大写的字符串
    Function CCh1(ByVal m As String) As String '全数字转换 
        Dim rMoney As String = ""
        Dim i As Integer

        For i = 0 To m.ToString.Length - 1
            rMoney += CCh(Val(m(i)))
        Next


        ' One digit gets a leading 零, so "7" gives "零柒".
        If rMoney.Length = 1 Then '一位数 
            Return "零" & rMoney
        ElseIf rMoney.Length = 2 Then '二位数 
            ' In a two-character string this is the tens digit. Only tens of 1 to 3 get 拾, so "25"
            ' gives "贰拾伍" while "45" stays "肆伍".
            Dim c As String = rMoney.Substring(rMoney.ToString.Length - 2, 1)
            If c = "壹" Then
                rMoney = "壹拾" & Right(rMoney, 1)
            ElseIf c = "贰" Then
                rMoney = "贰拾" & Right(rMoney, 1)
            ElseIf c = "叁" Then
                rMoney = "叁拾" & Right(rMoney, 1)
            End If
            ' A trailing 零 moves to the front: "20" becomes "贰拾零" and then "零贰拾", and "40" gives
            ' "零肆". Three or more digits come back with no units, so "105" gives "壹零伍".
            If Right(rMoney, 1) = "零" Then
                rMoney = "零" & rMoney.Remove(rMoney.Length - 1, 1)
            End If
        End If
        Return rMoney
    End Function


#Region "处理数据库代码"

    ''' <summary>
    ''' 对数据的转换修改操作（事务：当修改出现异常时，所有数据进行回滚）
    ''' </summary>
    ''' <param name="objarray">将修改的数据放置到ArrayList数组容器中</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function backTrans2(ByVal objarray As ArrayList) As Boolean
        Dim i As Integer
        Dim objConn As OleDbConnection = New OleDbConnection(objstr)
        Dim objCmd As OleDbCommand = New OleDbCommand

        objCmd.Connection = objConn
        ' Opening sits outside the Try, so a failed open reaches the caller as an exception
        ' instead of False.
        objConn.Open()
        Dim objTran As OleDbTransaction = objConn.BeginTransaction
        objCmd.Transaction = objTran
        Try
            Try
                For i = 0 To objarray.Count - 1 Step 1
                    ' An entry is the SQL text, or an array of the SQL text and the values of its ? in order.
                    Dim entry() As Object = If(TypeOf objarray(i) Is Object(), objarray(i), New Object() {objarray(i)})
                    objCmd.CommandText = CStr(entry(0).ToString)
                    objCmd.Parameters.Clear()
                    AddValues(objCmd, entry.Skip(1))
                    objCmd.ExecuteNonQuery()
                Next
                objTran.Commit()
                Return True

            Catch myex As Exception
                ' i + 1 is the 1-based position of the failing statement in the list.
                MessageBox.Show("第 " & (i + 1).ToString & " 行数据报错！" & objCmd.CommandText & myex.Message.ToString)
                Try
                    objTran.Rollback() 'ROLLBACK事务
                Catch sx As SqlException
                    Throw sx
                End Try
                Return False
            End Try
        Finally
            objConn.Close()
            objConn.Dispose()
        End Try

    End Function

#End Region

    ''' <summary>
    ''' 导出excel
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="savePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Excel(ByVal ds As DataSet, Optional ByVal savePath As String = "") As Object
        '1.首先定义要导出的表格
        Dim objexcel As Excel.Application = Nothing
        Dim objbook As Excel.Workbook = Nothing
        Dim objsheet As Excel.Worksheet = Nothing
        Try
            '2.进行的初始化
            objexcel = New Excel.Application()
            objbook = objexcel.Workbooks.Add(True)
            objsheet = CType(objbook.Worksheets(1), Excel.Worksheet)
            objsheet.Activate()
        Catch mye As Exception
            ' An Excel start-up failure is rethrown with its message, and no workbook is left to
            ' clean up.
            Throw New NullReferenceException(mye.Message)
        End Try
        '3.开始定义表格
        Dim dt As DataTable
        dt = New DataTable("pizi")
        '4.开始绘制表格
        dt = ds.Tables(0)

        '设定标题栏

        For n As Integer = 0 To dt.Columns.Count - 1
            objexcel.Cells(1, n + 1) = dt.Columns(n).ColumnName '标题栏
        Next

        For y As Integer = 0 To dt.Rows.Count - 1 '遍历行
            For k As Integer = 0 To dt.Rows(y).ItemArray.Length - 1
                objexcel.Cells(y + 2, k + 1) = dt.Rows(y).ItemArray(k)
            Next
        Next


        ' The loop covers the header row plus one row per record. Odd rows, starting with the
        ' header, get the fill colour.
        For n As Integer = 1 To dt.Rows.Count + 1 Step 1


            If n = 1 Then
                objexcel.ActiveSheet.Rows(1).Font.Size = "10"
                objexcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                objexcel.ActiveSheet.Rows(n).Font.Size = "10"
            End If

            objexcel.ActiveSheet.Rows(n).RowHeight = 17.142857142857142
            If Not n Mod 2 = 0 Then
                objexcel.ActiveSheet.Rows(n).Interior.ColorIndex = "35"
            End If
        Next


        ' With no path the workbook is shown to the user. With a path it is saved and Excel quits.
        If savePath = "" Then
            objexcel.Visible = True
        Else
            objexcel.Workbooks(1).SaveAs(savePath)
            objexcel.Quit()
            MsgBox(savePath & ",保存成功!")
        End If


        '5.保存一下

    End Function


    ''' <summary>
    ''' DataGridView数据导出Excel
    ''' </summary>
    ''' <param name="objdv"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DatagridViewToExcel(ByVal objdv As DataGridView) As Object
        Try
            Dim excelTable As DataTable = New DataTable
            Dim ExcelDC As DataColumn
            Dim ExcelDR As DataRow

            For i As Integer = 0 To objdv.ColumnCount - 1

                ExcelDC = New DataColumn
                ExcelDC.ColumnName = objdv.Columns(i).HeaderText
                excelTable.Columns.Add(ExcelDC)

            Next

            For m As Integer = 0 To objdv.Rows.Count - 1

                ExcelDR = excelTable.NewRow
                For l As Integer = 0 To objdv.ColumnCount - 1
                    ExcelDR(l) = objdv.Rows(m).Cells(l).Value


                Next
                excelTable.Rows.Add(ExcelDR)

            Next

            ' Removal runs from the last column down, so the earlier indices still line up with
            ' the grid columns.
            For i As Integer = objdv.ColumnCount - 1 To 0 Step -1
                If Not objdv.Columns(i).Visible Then
                    excelTable.Columns.RemoveAt(i)
                End If
            Next
            Exceldt(excelTable)
        Catch ex As Exception
            MsgBox(ex.Message.Trim, MsgBoxStyle.Information, "错误提示")
        End Try

    End Function

    ''' <summary>
    ''' 按照DataGridView的索引执行导出操作（导出Excel功能）
    ''' </summary>
    ''' <param name="objdv"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DatagridViewToExcelOrderDisp(ByVal objdv As DataGridView) As Object
        Try
            Dim excelTable As DataTable = New DataTable
            Dim ExcelDC As DataColumn
            Dim ExcelDR As DataRow

            For i As Integer = 0 To objdv.ColumnCount - 1

                For j As Integer = 0 To objdv.ColumnCount - 1
                    If i = objdv.Columns(j).DisplayIndex Then
                        ExcelDC = New DataColumn
                        ExcelDC.ColumnName = objdv.Columns(j).HeaderText
                        excelTable.Columns.Add(ExcelDC)
                    End If
                Next

            Next

            For m As Integer = 0 To objdv.Rows.Count - 1
                ExcelDR = excelTable.NewRow
                For l As Integer = 0 To objdv.ColumnCount - 1
                    For p As Integer = 0 To objdv.ColumnCount - 1
                        Try
                            If l = objdv.Columns(p).DisplayIndex Then
                                ' Each cell is placed by display position, so the values stay
                                ' under their own headers.
                                ExcelDR(l) = objdv.Rows(m).Cells(p).Value
                            End If
                        Catch ex As Exception

                        End Try

                    Next
                Next
                excelTable.Rows.Add(ExcelDR)
            Next

            Dim newarray As New ArrayList

            For p As Integer = objdv.ColumnCount - 1 To 0 Step -1
                If Not objdv.Columns(p).Visible Then
                    For t As Integer = 0 To excelTable.Columns.Count - 1
                        Try
                            ' Hidden columns are matched by trimmed header text, because the table
                            ' columns are no longer in grid order.
                            If objdv.Columns(p).HeaderText.ToString.Trim = excelTable.Columns(t).ColumnName.ToString.Trim Then
                                excelTable.Columns.RemoveAt(t)
                            End If
                        Catch ex As Exception

                        End Try

                    Next

                End If
            Next

            Exceldt(excelTable)
        Catch ex As Exception
            MsgBox(ex.Message.Trim, MsgBoxStyle.Information, "错误提示")
        End Try

    End Function

    ''' <summary>
    ''' DataGridView装载到DataTable
    ''' </summary>
    ''' <param name="objdv"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DatagridViewToDataTable(ByVal objdv As DataGridView) As DataTable
        Try
            Dim excelTable As DataTable = New DataTable
            Dim ExcelDC As DataColumn
            Dim ExcelDR As DataRow

            For i As Integer = 0 To objdv.ColumnCount - 1

                ExcelDC = New DataColumn
                ExcelDC.ColumnName = objdv.Columns(i).HeaderText
                excelTable.Columns.Add(ExcelDC)

            Next

            For m As Integer = 0 To objdv.Rows.Count - 1

                ExcelDR = excelTable.NewRow
                For l As Integer = 0 To objdv.ColumnCount - 1
                    ExcelDR(l) = objdv.Rows(m).Cells(l).Value


                Next
                excelTable.Rows.Add(ExcelDR)

            Next

            For i As Integer = objdv.ColumnCount - 1 To 0 Step -1
                If Not objdv.Columns(i).Visible Then
                    excelTable.Columns.RemoveAt(i)
                End If
            Next
            Return excelTable
        Catch ex As Exception
            MsgBox(ex.Message.Trim, MsgBoxStyle.Information, "错误提示")
        End Try

    End Function

    ''' <summary>
    ''' 导出excel
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Exceldt(ByVal dt As DataTable) As Object
        '1.首先定义要导出的表格
        Dim objexcel As Excel.Application = Nothing
        Dim objbook As Excel.Workbook = Nothing
        Dim objsheet As Excel.Worksheet = Nothing
        Try
            '2.进行的初始化
            objexcel = New Excel.Application()
            objbook = objexcel.Workbooks.Add(True)
            objsheet = CType(objbook.Worksheets(1), Excel.Worksheet)
            objsheet.Activate()
        Catch mye As Exception
            Throw New NullReferenceException(mye.Message)
        End Try
        '3.开始定义表格
        Dim excelTable As DataTable
        excelTable = New DataTable("pizi")
        '4.开始绘制表格
        excelTable = dt

        '设定标题栏

        For n As Integer = 0 To excelTable.Columns.Count - 1
            objexcel.Cells(1, n + 1) = excelTable.Columns(n).ColumnName '标题栏
        Next

        For y As Integer = 0 To excelTable.Rows.Count - 1 '遍历行
            For k As Integer = 0 To excelTable.Rows(y).ItemArray.Length - 1
                objexcel.Cells(y + 2, k + 1) = excelTable.Rows(y).ItemArray(k)
            Next
        Next
        For n As Integer = 1 To excelTable.Rows.Count + 1 Step 1

            If n = 1 Then
                objexcel.ActiveSheet.Rows(1).Font.Size = "10"
                objexcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                objexcel.ActiveSheet.Rows(n).Font.Size = "10"
            End If
            objexcel.ActiveSheet.Rows(n).RowHeight = 17.142857142857142
            If Not n Mod 2 = 0 Then
                objexcel.ActiveSheet.Rows(n).Interior.ColorIndex = "35"
            End If
        Next


        objexcel.Visible = True

        '5.保存一下

    End Function


#Region "生成树状菜单"

    ''' <summary>
    ''' 生成Tree
    ''' </summary>
    ''' <param name="cmdtext"></param>
    ''' <param name="NodeText"></param>
    ''' <param name="NodeID"></param>
    ''' <param name="objtree"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateTree2(ByVal cmdtext As String, ByVal NodeText As String, ByVal NodeID As String, ByVal objtree As TreeView) As TreeView
        objtree.Nodes.Clear()
        Dim rd As OleDbDataReader = myrd(cmdtext)
        Do While rd.Read()
            objtree.Nodes.Add(rd(NodeText).ToString)
        Loop
        rd.Close()
        Return objtree
    End Function

    ''' <summary>
    ''' 填充TreeView控件（树状菜单）
    ''' </summary>
    ''' <param name="cmdtext">执行命令</param>
    ''' <param name="RowFilterField">RowFilter的过滤字段</param>
    ''' <param name="NodeText">节点文本</param>
    ''' <param name="NodeID">节点索引值</param>
    ''' <param name="NodeUrl">节点URL</param>
    ''' <param name="objtree">目标TreeView控件</param>
    ''' <remarks></remarks>
    Public Sub CreateTree(ByVal cmdtext As String, _
                                ByVal RowFilterField As String, _
                                ByVal NodeText As String, _
                                ByVal NodeID As String, _
                                ByVal NodeUrl As String, _
                                ByVal objtree As TreeView)
        dsTree = myds(cmdtext)
        AddTree(0, Nothing, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
    End Sub
    Private Sub AddTree(ByVal ParID As Integer, _
                              ByVal pNode As TreeNode, _
                              ByVal RowFilterField As String, _
                              ByVal NodeText As String, _
                              ByVal NodeID As String, _
                              ByVal NodeUrl As String, _
                              ByVal objtree As TreeView)
        Dim dv As New DataView
        dv = New DataView(dsTree.Tables(0))
        ' ParID is an Integer, so the IDs must convert to whole numbers. Parent links must form a
        ' tree, since a row that leads back to itself recurses without end.
        dv.RowFilter = RowFilterField & " = " & ParID.ToString

        For Each drv As DataRowView In dv
            Dim moNode As New TreeNode
            If pNode Is Nothing Then
                moNode.Text = drv(NodeText).ToString
                ' Name carries the row ID as text, and Text carries the caption.
                moNode.Name = drv(NodeID).ToString
                objtree.Nodes.Add(moNode)
                AddTree(drv(NodeID), moNode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            Else
                Dim newNode As New TreeNode
                newNode.Text = drv(NodeText).ToString
                newNode.Name = drv(NodeID).ToString
                pNode.Nodes.Add(newNode)
                AddTree(drv(NodeID), newNode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            End If
        Next
    End Sub

#End Region

#Region "返回最大值"

    ''' <summary>
    ''' 返回最大值(不存在时，返回0)
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReturnMaxValueZero(ByVal str As String) As Integer
        Dim objRd As OleDbDataReader = myrd(str)
        Try
            If Not str Is Nothing Then
                If objRd.Read Then
                    If Not IsDBNull(objRd.GetValue(0)) Then
                        Return objRd.GetValue(0)
                    Else
                        Return "0"
                    End If
                Else
                    Return "0"
                End If
            End If
        Catch myex As Exception

        Finally
            objRd.Close()
        End Try

    End Function

    ''' <summary>
    ''' 返回最大值
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReturnMaxValue(ByVal str As String) As Integer
        Dim objRd As OleDbDataReader = myrd(str)
        Try
            If Not str Is Nothing Then
                If objRd.Read Then
                    If Not IsDBNull(objRd.GetValue(0)) Then
                        Return CInt(objRd.GetValue(0)) + 1
                    Else
                        Return "1"
                    End If
                Else
                    Return "1"
                End If
            End If
        Catch myex As Exception

        Finally
            objRd.Close()
        End Try

    End Function

#End Region


#Region "判断是否存在记录"

    ''' <summary>
    ''' 判断是否存在记录
    ''' </summary>
    ''' <param name="cmdtext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReturnValueIsBeing(ByVal cmdtext As String) As Boolean
        Dim dr As OleDbDataReader
        Try
            dr = myrd(cmdtext)
            If dr.Read Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

    End Function

#End Region

#Region "返回值"

    ''' <summary>
    ''' 返回值
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReturnValue(ByVal str As String) As String
        Dim objRd As OleDbDataReader = myrd(str)
        Try
            If Not str Is Nothing Then
                If objRd.Read Then
                    If Not IsDBNull(objRd.GetValue(0)) Then
                        Return objRd.GetValue(0)
                    Else
                        Return ""
                    End If
                Else
                    Return ""
                End If
            End If
        Catch myex As Exception

        Finally
            objRd.Close()
        End Try

    End Function

    ''' <summary>
    ''' 返回值(不存在时返回0)
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReturnValueZero(ByVal str As String) As String
        Dim objRd As OleDbDataReader = myrd(str)
        Try
            If Not str Is Nothing Then
                If objRd.Read Then
                    If Not IsDBNull(objRd.GetValue(0)) Then
                        Return objRd.GetValue(0)
                    Else
                        Return "0"
                    End If
                Else
                    Return "0"
                End If
            End If
        Catch myex As Exception

        Finally
            objRd.Close()
        End Try

    End Function

#End Region


    Public Function Register(ByVal receiver As String, ByVal username As String, ByVal subject As String, ByVal body As String) As Boolean

    End Function

    ''' <summary>
    ''' 得到字符串汉语拼音的大写首字片段
    ''' </summary>
    ''' <param name="t1"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function PinYinGet(ByVal t1 As String) As String

        Dim i As Integer '当前操作的字符所在位置
        Dim O_Str As String
        Dim t As String '当前操作的字符
        Dim R_Str As String '返回值，操作的字符将累加起来
        ' A character whose test raises an error is passed over, and the loop goes on with the
        ' next one.
        On Error Resume Next '忽略错误

        For i = 1 To Len(t1) '枚举每一个字符
            t = Mid(t1, i, 1)
            O_Str = ""
            ' Asc reports a double-byte character of the system ANSI code page as a negative
            ' value, so this branch sees only ASCII. The split therefore holds only when that code
            ' page is a double-byte Chinese one.
            If Asc(t) > 0 Then '如果不是汉字，则判断是不是26个大小字母
                If UCase(t) <= "Z" And UCase(t) >= "A" Then
                    O_Str = UCase(t) '如果是则存起来
                Else
                    O_Str = ""
                End If
            Else '如果是汉字，就把缓冲里的字母添加到结果字符串里
                ' Each range runs from one boundary character up to the next, in GB2312 pinyin
                ' order. There is no I, U or V range because no standard pinyin syllable is
                ' written starting with those letters.
                If Asc(t) >= Asc("啊") And Asc(t) < Asc("芭") Then O_Str = "A"
                If Asc(t) >= Asc("芭") And Asc(t) < Asc("擦") Then O_Str = "B"
                If Asc(t) >= Asc("擦") And Asc(t) < Asc("搭") Then O_Str = "C"
                If Asc(t) >= Asc("搭") And Asc(t) < Asc("蛾") Then O_Str = "D"
                If Asc(t) >= Asc("蛾") And Asc(t) < Asc("发") Then O_Str = "E"
                If Asc(t) >= Asc("发") And Asc(t) < Asc("噶") Then O_Str = "F"
                If Asc(t) >= Asc("噶") And Asc(t) < Asc("哈") Then O_Str = "G"
                If Asc(t) >= Asc("哈") And Asc(t) < Asc("击") Then O_Str = "H"
                If Asc(t) >= Asc("击") And Asc(t) < Asc("喀") Then O_Str = "J"
                If Asc(t) >= Asc("喀") And Asc(t) < Asc("垃") Then O_Str = "K"
                If Asc(t) >= Asc("垃") And Asc(t) < Asc("妈") Then O_Str = "L"
                If Asc(t) >= Asc("妈") And Asc(t) < Asc("拿") Then O_Str = "M"
                If Asc(t) >= Asc("拿") And Asc(t) < Asc("哦") Then O_Str = "N"
                If Asc(t) >= Asc("哦") And Asc(t) < Asc("啪") Then O_Str = "O"
                If Asc(t) >= Asc("啪") And Asc(t) < Asc("期") Then O_Str = "P"
                If Asc(t) >= Asc("期") And Asc(t) < Asc("然") Then O_Str = "Q"
                If Asc(t) >= Asc("然") And Asc(t) < Asc("撒") Then O_Str = "R"
                If Asc(t) >= Asc("撒") And Asc(t) < Asc("塌") Then O_Str = "S"
                If Asc(t) >= Asc("塌") And Asc(t) < Asc("挖") Then O_Str = "T"
                If Asc(t) >= Asc("挖") And Asc(t) < Asc("昔") Then O_Str = "W"
                If Asc(t) >= Asc("昔") And Asc(t) < Asc("压") Then O_Str = "X"
                If Asc(t) >= Asc("压") And Asc(t) < Asc("匝") Then O_Str = "Y"
                ' Every double-byte character at or above 匝 yields Z. One below 啊 matches no range
                ' and adds nothing.
                If Asc(t) >= Asc("匝") Then O_Str = "Z"
            End If
            R_Str = R_Str & O_Str '累加
        Next
        Return R_Str
    End Function
    ''' <summary>
    ''' MD5 函数
    ''' </summary>
    ''' <param name="strSource">待加密字串</param>
    ''' <param name="Code">加密位数16/32</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function MD5(ByVal strSource As String, ByVal Code As Short) As String
        Dim key As String = "",
               bytSource() As Byte,
               bytHash As New ASCIIEncoding,
               bytResult() As Byte,
               i As Integer

        ' ASCIIEncoding turns every non-ASCII character into "?" before hashing, so any two
        ' strings that differ only in such characters give the same hash.
        bytSource = bytHash.GetBytes(strSource)
        bytResult = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm).ComputeHash(bytSource)

        Select Case Code
            Case 16
                'Encrypt Code 16
                For i = 4 To 11
                    ' Code 16 keeps the middle eight bytes, 4 through 11, of the 16-byte digest.
                    key &= Hex(bytResult(i)).ToLower
                Next i

            Case 32
                'Encrypt Code 32
                For i = 0 To 15
                    ' Hex does not pad, so a byte below 16 gives one character (0x0A gives "a").
                    ' The text can therefore be shorter than 16 or 32 characters.
                    key &= Hex(bytResult(i)).ToLower
                Next i
            ' Any other Code gives all 16 bytes, the same as 32.
            Case Else
                For i = 0 To bytResult.Length - 1
                    key &= Hex(bytResult(i)).ToLower
                Next i
        End Select

        Return (key)

    End Function

    '获得CPUID
    Function GetCpuID() As String
        Try
            Dim msc As ManagementClass = New ManagementClass("Win32_Processor")
            Dim cpus As ManagementObjectCollection = msc.GetInstances()
            Dim cpuInfo As String = ""
            For Each c As ManagementObject In cpus
                cpuInfo = c.Properties("ProcessorId").Value.ToString()
                Exit For
            Next
            Return cpuInfo
        Catch ex As Exception
            Return ""
        End Try
    End Function

#Region "初始化下拉复选框Select"

    ''' <summary>
    ''' 初始化控件(用于ToolStripComboBox)
    ''' </summary>
    ''' <param name="objdrp"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="text"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function CreatDrp2(ByVal objdrp As ToolStripComboBox, _
                              ByVal cmdstr As String, _
                              ByVal text As String, _
                              ByVal value As String) As ToolStripComboBox
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read
                objdrp.Items.Add(New ComBOBoxItem(rd(text), rd(value)))
            Loop
            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

#Region "初始化ComboBox"

    ''' <summary>
    ''' 初始化控件(用于ComboBox)
    ''' </summary>
    ''' <param name="objdrp"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="text"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function CreatDrp(ByVal objdrp As ComboBox, _
                              ByVal cmdstr As String, _
                              ByVal text As String, _
                              ByVal value As String) As ComboBox
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read

                Try
                    ' A row is skipped when either field is DBNull. If building the item throws,
                    ' the plain text is added instead.
                    If Not IsDBNull((rd(text))) And Not IsDBNull((rd(value))) Then

                        objdrp.Items.Add(New ComBOBoxItem(rd(text), rd(value)))
                    End If

                Catch ex As Exception

                    objdrp.Items.Add(rd(text))

                End Try

            Loop

            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function


#End Region
    ''' <summary>
    ''' 初始化控件(用于ListBox)
    ''' </summary>
    ''' <param name="objdrp"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="text"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function CreatLIST(ByVal objdrp As ListBox, _
                             ByVal cmdstr As String, _
                             ByVal text As String, _
                             ByVal value As String) As ListBox
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read
                Try
                    If Not IsDBNull((rd(text))) And Not IsDBNull((rd(value))) Then
                        ' Rows with an empty caption are left out of the list.
                        If rd(text) <> "" Then
                            objdrp.Items.Add(New ComBOBoxItem(rd(text), rd(value)))
                        End If
                    End If

                Catch ex As Exception

                    objdrp.Items.Add(rd(text))

                End Try

            Loop

            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

    Public Function CreatListView(ByVal objdrp As ListView, _
                            ByVal cmdstr As String, _
                            ByVal text As String, _
                            ByVal value As String) As ListView
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read
                Try
                    If Not IsDBNull((rd(text))) And Not IsDBNull((rd(value))) Then
                        If rd(text) <> "" Then
                            ' The value becomes the item key, and image index 0 is used.
                            objdrp.Items.Add(rd(value), rd(text), 0)
                        End If
                    End If

                Catch ex As Exception

                    objdrp.Items.Add(rd(text))

                End Try

            Loop

            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

    ''' <summary>
    ''' 初始化控件(用于ComboBox(左边为空))
    ''' </summary>
    ''' <param name="objdrp"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="text"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function CreatDrpSelectBlankItem(ByVal objdrp As ComboBox, _
                              ByVal cmdstr As String, _
                              ByVal text As String, _
                              ByVal value As String) As ComboBox
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read
                objdrp.Items.Add(New ComBOBoxItem(rd(text), rd(value)))
            Loop
            ' The blank entry goes last, not first.
            objdrp.Items.Add(New ComBOBoxItem("", ""))
            objdrp.SelectedValue = ""
            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

    ''' <summary>
    ''' 初始化控件(用于ComboBox(左边为0))
    ''' </summary>
    ''' <param name="objdrp"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="text"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function CreatDrpSelectBlankItemZero(ByVal objdrp As ComboBox, _
                              ByVal cmdstr As String, _
                              ByVal text As String, _
                              ByVal value As String) As ComboBox
        Dim rd As OleDbDataReader
        Try
            objdrp.Items.Clear()
            rd = myrd(cmdstr)
            Do While rd.Read
                objdrp.Items.Add(New ComBOBoxItem(rd(text), rd(value)))
            Loop
            ' The blank entry goes last and carries the value "0".
            objdrp.Items.Add(New ComBOBoxItem("", "0"))
            Return objdrp
        Catch objex As Exception
            Return Nothing
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

#End Region


#Region "权限清单控件"

    ''' <summary>
    ''' 权限清单控制
    ''' </summary>
    ''' <param name="用户"></param>
    ''' <param name="权限名称"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckPopedom(ByVal 用户 As String, ByVal 权限名称 As String) As Boolean
        If DataStr.username = "admin" Then
            Return True
        End If

        Dim rd As OleDbDataReader
        Try
            ' Quotes are doubled so that names containing ' stay inside the SQL literals.
            rd = Me.myrd("SELECT 权限序号, 用户, 部门, 权限名称 FROM 权限清单 WHERE 用户='" & Replace(用户, "'", "''") & "' AND  权限名称='" & Replace(权限名称, "'", "''") & "'")
            ' Any matching row grants the right. A query error returns False with no message.
            If rd.Read Then

                Return True
            Else
                MsgBox("您没有 " & 权限名称 & " 的权限！", MsgBoxStyle.Information, "重要提示")
                Return False
            End If

        Catch ex As Exception
            Return False
        Finally
            If rd IsNot Nothing Then rd.Close()
        End Try

    End Function

#End Region

    ''' <summary>
    ''' 将Excel文件导入至datatable
    ''' </summary>
    ''' <param name="FilePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CSVToDataTable(ByVal FilePath As String) As DataTable
        Try
            Dim hssfworkbook As NPOI.HSSF.UserModel.HSSFWorkbook
            ' The workbook is fully loaded in the constructor, so the stream can close before the
            ' sheet is read.
            Using fs = New System.IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read)
                hssfworkbook = New NPOI.HSSF.UserModel.HSSFWorkbook(fs)


            End Using

            Dim sheet As NPOI.HSSF.UserModel.HSSFSheet = hssfworkbook.GetSheetAt(0)
            Dim rows As System.Collections.IEnumerator = sheet.GetRowEnumerator()
            Dim dt As New System.Data.DataTable()

            ' The column count comes from the first row. A later row with more cells throws, and
            ' the method then returns Nothing, as it does for duplicate header names.
            For i As Integer = 0 To sheet.GetRow(0).LastCellNum - 1
                dt.Columns.Add(DirectCast(sheet.GetRow(0), NPOI.HSSF.UserModel.HSSFRow).Cells(i).ToString)
            Next
            ' Rows that hold no cells at all are absent from the enumerator, so blank lines are
            ' skipped rather than kept as empty rows.
            While rows.MoveNext()

                Dim rowCurr As NPOI.HSSF.UserModel.HSSFRow = DirectCast(rows.Current, NPOI.HSSF.UserModel.HSSFRow)
                Dim dr As DataRow = dt.NewRow()


                For i As Integer = 0 To rowCurr.LastCellNum - 1
                    Dim curr As NPOI.HSSF.UserModel.HSSFCell = DirectCast(rowCurr.GetCell(i), NPOI.HSSF.UserModel.HSSFCell)
                    ' A missing cell inside a row is stored as "", not DBNull.
                    If curr Is Nothing Then
                        dr(i) = ""
                    Else
                        dr(i) = curr.ToString()
                    End If
                Next
                dt.Rows.Add(dr)

            End While


            ' The enumerator also returned the header row, so it is dropped here after being added
            ' as data.
            dt.Rows.RemoveAt(0)
            Return dt


        Catch ex As Exception

        Return Nothing

        End Try


    End Function

    ''' <summary>
    ''' 通过一个关键字段使用getvisualindex控件定位行
    ''' </summary>
    ''' <param name="dv">datagridview控件</param>
    ''' <param name="columnName">列名称</param>
    ''' <param name="values">列的值</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gpsrow(ByVal dv As DataGridView, ByVal columnName As String, ByVal values As String)
        Try
            For i As Integer = 0 To dv.RowCount - 1
                dv.Rows(i).Selected = False
                If dv.Rows(i).Cells(columnName).Value.ToString.Trim = values Then
                    dv.Rows(i).Selected = True
                    dv.FirstDisplayedScrollingRowIndex = i
                Else
                    dv.Rows(i).Selected = False
                End If
            Next

        Catch ex As Exception

        End Try
    End Function


End Class
