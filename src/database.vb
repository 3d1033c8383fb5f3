' Wraps SQL Server access for a Windows Forms application. The query methods each build a fresh
' connection from objconn, run caller-supplied SQL text and close the connection before returning.
' The exception is myrd, whose reader closes its connection only when the caller closes the
' reader. Higher helpers are layered on the basic ones: mydv on myds, the combo-box fillers and
' ReturnValueIsBeing on myrd, and the lookups on ReturnValue and ReturnValueZero. Failures are
' mostly turned into return values such as False, "", "0" or Nothing. The tree builders share the
' ds field, which must be loaded before their recursive helpers read it.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Public Class database
    Private dr As SqlDataReader
    ''' <summary>
    ''' Connection string read from the application settings; every query method reads this field,
    ''' so changing it on an instance redirects all later calls of that instance.
    ''' </summary>
    Public objconn As String = My.Settings.billPrintConnectionString


#Region "ExcuteQuery得到表和视图"
    ''' <summary>
    ''' Result set for the tree builders: CreateTree and CreateNoUrlTree replace it, and AddTree and
    ''' AddTreeNoUrl read its first table on every recursion level.
    ''' </summary>
    Private ds As New DataSet
    '设置执行字符串返回一个连接
    Public Function myconnect() As SqlConnection
        Dim text As String = objconn
        myconnect = New SqlConnection(text)
    End Function


    ''' <summary>
    ''' The connection is opened here but closed only through CommandBehavior.CloseConnection, so
    ''' every caller must close the returned reader, as ReturnValueIsBeing and the combo-box fillers
    ''' do in their Finally blocks.
    ''' </summary>
    Public Function myrd(ByVal cmdtext As String) As SqlDataReader
        Dim cn As New SqlConnection(objconn)
        Dim mycmd As New SqlCommand(cmdtext, cn)
        Try
            cn.Open()
            myrd = mycmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function myds(ByVal cmdText As String) As DataSet
        Dim mycn As New SqlConnection(objconn)
        Dim mycmdp As New SqlDataAdapter(cmdText, mycn)
        Dim resultDs As New DataSet()
        Try
            ' Fill opens the still-closed connection itself and closes it again, so the Close in
            ' Finally only matters if that sequence is interrupted.
            mycmdp.Fill(resultDs)
        Catch ex As Exception
            Throw ex
        Finally
            mycn.Close()
        End Try
        Return resultDs
    End Function


    Public Function mydv(ByVal cmdText As String) As DataView
        Dim dv As New DataView
        ' Takes the first result table; a command that returns no result set leaves Tables empty
        ' and Tables(0) throws.
        dv = myds(cmdText).Tables(0).DefaultView
        Return dv
    End Function

    ''' <summary>
    ''' Returns True when the statement ran and False on any exception, discarding the error text;
    ''' use cmdError when the message is needed.
    ''' </summary>
    Public Function cmd(ByVal cmdtext As String) As Boolean
        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand(cmdtext, cn)
        Try
            cn.Open()
            mycmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            cn.Close()
        End Try
    End Function


    '返回执行是的错误信息
    Public Function cmdError(ByVal cmdtext As String) As String
        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand(cmdtext, cn)
        Try
            cn.Open()
            mycmd.ExecuteNonQuery()
            ' An empty string means success, so callers test for "" rather than for a flag.
            Return ""
        Catch ex As Exception
            Return ex.Message.ToString()
        Finally
            cn.Close()
        End Try
    End Function

    Public Function backTrans(ByVal objarray As ArrayList) As Boolean

        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand
        Dim objtrans As SqlTransaction

        mycmd.Connection = cn
        ' The connection is opened outside the Try, so a failure to connect propagates to the
        ' caller instead of returning False.
        cn.Open()
        ' All statements share one ReadCommitted transaction, so either every statement in the
        ' list is committed or, after a failure, none are.
        objtrans = cn.BeginTransaction(IsolationLevel.ReadCommitted, "objTransaction")
        mycmd.Transaction = objtrans
        Try
            Dim i As Integer
            ' Statements run in list order; an empty list commits an empty transaction and returns
            ' True.
            For i = 0 To objarray.Count - 1
                mycmd.CommandText = objarray(i).ToString
                mycmd.ExecuteNonQuery()
            Next
            objtrans.Commit()
            Return True
        Catch ex As Exception
            '如果以上有错就执行回滚
            Dim ex1 As SqlException
            Try
                ' Rollback uses the same transaction name given to BeginTransaction; only a
                ' SqlException raised here is rethrown.
                objtrans.Rollback("objTransaction")
            Catch ex1

                Throw ex1
            End Try
            ' Nothing converts to False for a Boolean function, so a rolled-back batch reports
            ' False.
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function


    '第二种方法
    Public Function backTrans2(ByVal objarray As ArrayList) As Boolean

        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand
        Dim objtrans As SqlTransaction

        mycmd.Connection = cn
        cn.Open()
        objtrans = cn.BeginTransaction("SampleTransaction")
        mycmd.Transaction = objtrans
        ' Declared outside the Try so the Catch can still see which statement failed.
        Dim i As Integer
        Try
            For i = 0 To objarray.Count - 1
                mycmd.CommandText = objarray(i).ToString
                mycmd.ExecuteNonQuery()
            Next
            objtrans.Commit()
            Return True
        Catch ex As Exception
            Dim ex1 As SqlException
            Try
                ' Reports the failing statement 1-based: if the third entry fails, i is 2 and the
                ' message names row 3 followed by that statement's SQL text.
                MsgBox("此操作失败！" & Chr(13) & ex.Message.ToString & Chr(13) & "请检查数据第 " & i + 1 & " 行,sql语句为:" & Chr(13) & objarray(i).ToString, vbInformation, "错误提示")
                Return Nothing
            Catch ex1

                Throw ex1
            End Try

        Finally
            cn.Close()
        End Try
    End Function

    Public Function backTrans3(ByVal objarray As ArrayList, ByVal objdatagridview As DataGridView) As Boolean

        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand
        Dim objtrans As SqlTransaction

        mycmd.Connection = cn
        cn.Open()
        objtrans = cn.BeginTransaction("SampleTransaction")
        mycmd.Transaction = objtrans
        ' Same batch behaviour as backTrans2 but without a message box: any failing statement
        ' makes the function return False.
        Try
            Dim i As Integer
            For i = 0 To objarray.Count - 1
                mycmd.CommandText = objarray(i).ToString
                mycmd.ExecuteNonQuery()
            Next
            objtrans.Commit()
            Return True
        Catch ex As Exception
            Dim ex1 As SqlException
            Try
                Return False
            Catch ex1

            End Try
            Exit Function
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs one caller-built command, for example one carrying parameters, inside its own
    ''' ReadCommitted transaction.
    ''' </summary>
    Public Function backTrans1(ByVal mycmd As SqlCommand) As Boolean

        Dim objcmd As SqlCommand
        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        objcmd = mycmd

        Dim objtrans As SqlTransaction

        ' Overwrites the caller's Connection and Transaction; after the call the command still
        ' refers to this connection, which is closed in Finally.
        objcmd.Connection = cn
        cn.Open()
        objtrans = cn.BeginTransaction(IsolationLevel.ReadCommitted, "objTransaction")
        objcmd.Transaction = objtrans
        Try

            objcmd.ExecuteNonQuery()
            objtrans.Commit()
            Return True
        Catch ex As Exception
            '如果以上有错就执行回滚
            Dim ex1 As SqlException
            Try
                objtrans.Rollback("objTransaction")
            Catch ex1

                Throw ex1
            End Try
            ' Nothing converts to False, the result after a successful rollback.
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function




    '创建事务代码
    Public Function CreateBackTrans(ByVal objarray As ArrayList) As Boolean


    End Function
    '创建事务
    Public Function CreateTransactionScope(ByVal connectString1 As String, ByVal connectString2 As String, ByVal commandText1 As String, ByVal commandText2 As String) As Integer

    End Function

#End Region

#Region "MD5"
    ''' <summary>
    ''' Hashes the ASCII bytes of strSource, so characters outside ASCII become '?' before hashing.
    ''' Code 16 keeps the middle bytes 4 to 11. Code 32 and any other value keep all 16 bytes. Hex
    ''' gives no leading zero, so each byte adds one or two lowercase digits: byte 10 adds "a" and
    ''' byte 171 adds "ab".
    ''' </summary>
    Public Shared Function MD5(ByVal strSource As String, ByVal Code As Short) As String
        Dim Result As String
        Dim Asc As New System.Text.ASCIIEncoding
        Dim Temp() As Byte
        Dim Index As Integer
        Temp = CType(System.Security.Cryptography.CryptoConfig.CreateFromName("MD5"), System.Security.Cryptography.HashAlgorithm).ComputeHash(Asc.GetBytes(strSource))
        Select Case Code
            Case 16
                For Index = 4 To 11
                    Result = Result + Hex(Temp(Index)).ToLower()
                Next
            Case 32
                For Index = 0 To 15
                    Result = Result + Hex(Temp(Index)).ToLower()
                Next
            Case Else
                For Index = 0 To Temp.Length - 1
                    Result += Hex(Temp(Index)).ToLower()
                Next
        End Select
        Return Result
    End Function
#End Region

#Region "返回值"
    '返回查询的值,一般用于返回查询到的数量等
    Public Function ReturnValue(ByVal cmdtext As String) As String
        ' Returns the first column of the first row, trimmed, or "" on any failure.
        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand(cmdtext, cn)
        Try
            cn.Open()
            ' A query with no rows makes ExecuteScalar return Nothing, so ToString throws and the
            ' Catch returns "". A NULL value comes back as DBNull, whose ToString is already "".
            Dim cmdvalue As String = mycmd.ExecuteScalar().ToString().Trim
            Return cmdvalue
        Catch ex As Exception
            Return ""
        Finally
            cn.Close()
        End Try
    End Function

    '用来判断是否需要某个信息
    Public Function ReturnValueIsBeing(ByVal cmdtext As String) As Boolean
        Dim dr As SqlDataReader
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

    Public Function ReturnValueZero(ByVal cmdtext As String) As String
        Dim text As String = objconn
        Dim cn As New SqlConnection(text)
        Dim mycmd As New SqlCommand(cmdtext, cn)
        Try
            cn.Open()
            ' Same lookup as ReturnValue, but an empty, NULL, missing or failing result becomes
            ' "0"; for example, a SUM over no rows yields NULL and returns "0".
            Dim cmdvalue As String = mycmd.ExecuteScalar().ToString().Trim
            If Not (cmdvalue.Trim.ToString() = "") Then
                Return cmdvalue
            Else
                Return "0"
            End If
        Catch ex As Exception
            Return "0"
        Finally
            cn.Close()
        End Try
    End Function
#End Region


#Region "树型菜单"
    ''' <summary>
    ''' Loads the whole hierarchy in one query, then builds the tree from the rows whose
    ''' RowFilterField equals 0, which are taken as the roots.
    ''' </summary>
    Public Sub CreateTree(ByVal cmdtext As String, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)
        Dim db As New database
        ds = db.myds(cmdtext)
        AddTree(0, Nothing, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
    End Sub

    ''' <summary>
    ''' Each call filters the cached table for rows whose parent column equals ParID and recurses
    ''' with each row's NodeID. For example, a root with ID 5 pulls in the rows where the parent
    ''' column is 5. IDs must convert to Integer for the recursive call.
    ''' </summary>
    Private Sub AddTree(ByVal ParID As Integer, ByVal pNode As TreeNode, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)
        Dim myDV As New DataView
        myDV = New DataView(ds.Tables(0))
        ' The filter is built as text, so RowFilterField must be a valid DataView column
        ' expression.
        myDV.RowFilter = RowFilterField & " = " & ParID.ToString
        For Each MyDataRow As DataRowView In myDV
            Dim myNode As New TreeNode
            If pNode Is Nothing Then
                myNode.Text = MyDataRow.Item(NodeText).ToString
                myNode.Name = MyDataRow.Item(NodeID).ToString
                objtree.Nodes.Add(myNode)
                AddTree(MyDataRow.Item(NodeID), myNode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            Else
                Dim cNode As New TreeNode
                cNode.Text = MyDataRow.Item(NodeText).ToString
                cNode.Name = MyDataRow.Item(NodeID).ToString
                If Not NodeUrl = "" Then
                End If
                ' Node Name holds the row ID, so nodes can later be found by ID through the Nodes
                ' key lookup.
                pNode.Nodes.Add(cNode)
                AddTree(MyDataRow.Item(NodeID), cNode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Same recursive build as CreateTree without the URL column.
    ''' </summary>
    Public Sub CreateNoUrlTree(ByVal cmdtext As String, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal objtree As TreeView)
        Dim db As New database
        ds = db.myds(cmdtext)
        AddTreeNoUrl(0, Nothing, RowFilterField, NodeText, NodeID, objtree)
    End Sub

    Private Sub AddTreeNoUrl(ByVal ParID As Integer, ByVal pNode As TreeNode, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal objtree As TreeView)
        Dim myDV As New DataView
        myDV = New DataView(ds.Tables(0))
        myDV.RowFilter = RowFilterField & " = " & ParID.ToString
        For Each MyDataRow As DataRowView In myDV
            Dim myNode As New TreeNode
            If pNode Is Nothing Then
                myNode.Text = MyDataRow.Item(NodeText).ToString
                myNode.Name = MyDataRow.Item(NodeID).ToString
                objtree.Nodes.Add(myNode)
                AddTreeNoUrl(MyDataRow.Item(NodeID), myNode, RowFilterField, NodeText, NodeID, objtree)
            Else
                Dim cNode As New TreeNode
                cNode.Text = MyDataRow.Item(NodeText).ToString
                cNode.Name = MyDataRow.Item(NodeID).ToString
                pNode.Nodes.Add(cNode)
                AddTreeNoUrl(MyDataRow.Item(NodeID), cNode, RowFilterField, NodeText, NodeID, objtree)
            End If
        Next
    End Sub
#End Region

#Region "生成下拉表"
    ''' <summary>
    ''' Clears the list first, then adds one item per row built from the text and value columns. On
    ''' any error it returns Nothing, and the list may already be partly filled.
    ''' </summary>
    Public Function CreatDrp(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim dr As SqlDataReader
        Try
            objdrp.Items.Clear()
            dr = myrd(cmdstr)
            While dr.Read
                objdrp.Items.Add(New ComBOBoxItem(dr.Item(text), dr.Item(value)))
            End While
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            ' Closing the reader also closes the connection opened in myrd.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function CreatDrpSelectBlankItem(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim dr As SqlDataReader
        Try

            objdrp.Items.Clear()
            dr = myrd(cmdstr)
            While dr.Read
                objdrp.Items.Add(New ComBOBoxItem(dr.Item(text), dr.Item(value)))
            End While
            ' Appends a blank entry after the data rows, with "" as both text and value.
            objdrp.Items.Add(New ComBOBoxItem("", ""))
            objdrp.SelectedValue = ""
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

    End Function


    Public Function CreatDrpSelectBlankItemZero(ByVal objdrp As ComboBox, ByVal cmdstr As String, ByVal text As String, ByVal value As String) As ComboBox
        Dim dr As SqlDataReader
        Try

            objdrp.Items.Clear()
            dr = myrd(cmdstr)
            While dr.Read
                objdrp.Items.Add(New ComBOBoxItem(dr.Item(text), dr.Item(value)))
            End While
            ' Appends a blank entry whose value is "0" instead of "", for callers that expect a
            ' numeric key.
            objdrp.Items.Add(New ComBOBoxItem("", "0"))
            Return objdrp
        Catch ex As Exception
            Return Nothing
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

    End Function
#End Region


#Region "得到最大的id值"

    Public Function GetCount(ByVal tbname As String) As String
        ' The name is resolved against the database catalog first; a name that matches no object
        ' gives "" and the count query is never run.
        Dim quotedName As String = QuotedTableName(tbname)
        If quotedName = "" Then Return ""
        Return ReturnValue("select count(*) from " & quotedName)
    End Function

    '按数据库中实际存在的对象得到带方括号的表名,不存在时返回空
    Private Function QuotedTableName(ByVal tbname As String) As String
        Try
            Using cn As New SqlConnection(objconn)
                ' When OBJECT_ID finds nothing, QUOTENAME of NULL is NULL and the concatenation is
                ' NULL, so the result comes back as DBNull. An existing table comes back as
                ' "[schema].[name]".
                Using mycmd As New SqlCommand("SELECT QUOTENAME(OBJECT_SCHEMA_NAME(OBJECT_ID(@name))) + '.' + QUOTENAME(OBJECT_NAME(OBJECT_ID(@name)))", cn)
                    mycmd.Parameters.AddWithValue("@name", If(tbname, ""))
                    cn.Open()
                    Dim result As Object = mycmd.ExecuteScalar()
                    If result Is Nothing OrElse result Is DBNull.Value Then Return ""
                    Return result.ToString()
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the next identity value, the current identity plus its increment; with a current
    ''' value of 41 and an increment of 1 it returns 42.
    ''' </summary>
    Function GetTableMaxInt(ByVal table As String)
        Dim safeTable As String = Replace(table, "'", "''")
        ' A table without an identity gives NULL, which ReturnValueZero turns into "0"; the string
        ' is then converted implicitly to Integer.
        Dim getmax As Integer = ReturnValueZero("SELECT IDENT_CURRENT('" & safeTable & "') + IDENT_INCR('" & safeTable & "') AS Expr1")
        ' Maps the "0" case to 1, so an unresolved table starts numbering at 1.
        If getmax = 0 Then getmax = 1
        Return getmax
    End Function

#End Region

#Region "根据产品id获取产品名字，根据仓库ID获取仓库名字"
    Public Function GetProductName(ByVal pid As String) As String
        Dim productName As String = ""
        ' Returns "" when no product matches the ID.
        productName = ReturnValue("select productName from T_product where productID = '" & Replace(pid, "'", "''") & "'")
        Return productName
    End Function

    Public Function GetStockName(ByVal sid As String) As String
        Dim StockName As String = ""
        StockName = ReturnValue("select StockName from T_StockInfo where Stockid = '" & Replace(sid, "'", "''") & "'")
        Return StockName
    End Function
#End Region

    ''' <summary>
    ''' Returns a two-element ArrayList. Element 0 holds column names and element 1 holds the
    ''' visibility values in the same order, so index n in both lists describes the same column.
    ''' </summary>
    Public Function GetT_ColumnsVisableName(ByVal uid As String, ByVal TableId As String) As ArrayList
        Dim myvisableList As New ArrayList
        Dim arr1 As New ArrayList
        Dim arr2 As New ArrayList
        Dim dr As SqlDataReader
        dr = myrd("SELECT T_columns.col_name, T_ColumnsVisable.columnsVisable FROM T_columns INNER JOIN T_ColumnsVisable ON T_columns.col_id = T_ColumnsVisable.col_id where col_billID = '" & Replace(TableId, "'", "''") & "' and ownerID = '" & Replace(uid, "'", "''") & "'")
        While dr.Read
            arr1.Add(dr.Item("col_name"))
            arr2.Add(dr.Item("columnsVisable"))
        End While
        ' Closing the reader releases the connection opened by myrd.
        dr.Close()
        myvisableList.Add(arr1)
        myvisableList.Add(arr2)
        Return myvisableList
    End Function

    Public Function ReturnColId(ByVal cname As String, ByVal bid As String) As String
        Dim safeName As String = Replace(cname, "'", "''")
        Dim safeBid As String = Replace(bid, "'", "''")
        ' IIf evaluates both branches, so the lookup query runs even when the existence check is
        ' False. When no row exists, ReturnValue also returns "", which gives the same result.
        Dim getBid As String = IIf(ReturnValueIsBeing("SELECT [col_id] FROM [T_columns] where [col_name] = '" & safeName & "' and col_billID ='" & safeBid & "'"), ReturnValue("SELECT [col_id] FROM [T_columns] where [col_name] = '" & safeName & "' and col_billID = '" & safeBid & "'"), "")
        Return getBid
    End Function

#Region "把以前存储过程的地方替换成冲这里来，自定义存储过程"
    ''' <summary>
    ''' Runs a stored procedure by name with no parameters. Exceptions are not caught here; the
    ''' connection is closed and the exception reaches the caller.
    ''' </summary>
    Public Function MyPro(ByVal proname As String) As Boolean
        Dim objComm As SqlCommand
        Dim sqlConn As SqlConnection
        Dim IsOk As Boolean = False
        sqlConn = New SqlConnection(objconn)

        objComm = New SqlCommand(proname, sqlConn)
        objComm.CommandType = CommandType.StoredProcedure

        Try
            sqlConn.Open()
            ' ExecuteNonQuery returns the affected row count, converted to Boolean: 0 gives False
            ' and any other value, including -1 when the procedure reports no count, gives True.
            IsOk = objComm.ExecuteNonQuery
        Finally
            sqlConn.Close()
        End Try
        Return IsOk
    End Function
#End Region

End Class
