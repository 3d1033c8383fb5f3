' Copies the records of one table from a picked Jet database file into the destination through
' objdbole. The user picks a file and chooses one of seven table names, and myds loads that table
' into the grid. Rows can then be selected or deleted and columns removed by hand. The append
' button may queue a delete of the destination table in clearstr, then calls the routine for that
' table. The routine turns each kept grid row into a quoted INSERT whose column names are the
' header texts in brackets, and saves the whole list with backTrans2. The grid is then reloaded
' from the picked file.
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Server

Public Class Frm_dataupdate
    ''' <summary>
    ''' Database helper that every append routine saves through; its backTrans2 takes the list of
    ''' SQL strings and returns a Boolean that picks the success or failure message.
    ''' </summary>
    Dim objdbole As New databaseOle
    ' Holds the clear-and-append delete when that mode is chosen. Each routine starts its statement
    ' list with it, so the delete is saved in one transaction with the inserts.
    Dim clearstr As New ArrayList
#Region "窗体自身事件"
    Private Sub Frm_dataupdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#End Region

#Region "打开excel表格"
   
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub

    ''' <summary>
    ''' Builds one INSERT into 商品清单 for each grid row, naming every column still in the grid, and
    ''' saves them with any queued delete in a single backTrans2 call. Unlike the other routines, a
    ''' row missing 货号 or 品名 stops the whole append instead of being skipped. Only those two cells
    ''' are tested, though the message names more fields.
    ''' </summary>
    Private Sub addproduct()
        Try
            ' Copying clearstr puts the delete, when queued, ahead of every insert in the list.
            Dim Arraystr As New ArrayList(clearstr)
            ' Every row of the grid (it has no new-row line).
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Value.ToString turns a DBNull cell into an empty string, so an empty database
                ' field counts as missing here. A missing 货号 or 品名 column throws instead and lands
                ' in the Catch below.
                If DataGridView1.Rows(i).Cells("货号").Value.ToString.Trim <> "" And DataGridView1.Rows(i).Cells("品名").Value.ToString.Trim <> "" Then
                    Dim sqlstr1 As String = "insert into 商品清单 ("
                    Dim sqlstr2 As String = " values ("
                    ' Every column but the last ends in a comma, and the last closes both lists
                    ' with a parenthesis, so names and values always pair up. Example: headers 货号,
                    ' 品名, 税率 with values A1, Tea and empty give insert into 商品清单 ([货号],[品名],[税率])
                    ' values ('A1','Tea',''). 税率 is last here, so the '0' default below does not
                    ' apply.
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            ' Every value is sent as a quoted string with single quotes doubled,
                            ' and the database converts it to the column's type. These cases only
                            ' replace an empty cell with a default.
                            Select Case DataGridView1.Columns(j).HeaderText.Trim
                                Case "是否赠品"
                                    ' Only the text true, in any case, gives '1'. Anything else,
                                    ' including empty, 1 or yes, gives '0'.
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "true" Then
                                        sqlstr2 += ("'1',")
                                    Else
                                        sqlstr2 += ("'0',")
                                    End If
                                Case "上货时间"
                                    ' An empty shelving time becomes the current local time, in
                                    ' the format Now.ToString gives under the current culture.
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "" Then
                                        sqlstr2 += ("'" & Now.ToString & "',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "税率"
                                    ' From here down to 会员价, an empty numeric field becomes '0' so
                                    ' the insert carries a number rather than an empty string.
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "库存数量"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "进货价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "销售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "最低售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "最高售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "含税售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                Case "会员价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'0',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                
                                ' An empty discount becomes '100', not '0' like the price fields.
                                Case "折扣"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sqlstr2 += ("'100',")
                                    Else
                                        sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                    End If
                                ' Other headers, 货号 and 品名 among them, are copied trimmed and
                                ' quoted with no default.
                                Case Else
                                    sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End Select
                        Else
                            ' The last column gets a default only when it is 期初库存, with '0' for
                            ' empty. Any other last column is copied as it is, even one of the
                            ' headers given defaults above.
                            If DataGridView1.Columns(j).HeaderText.Trim = "期初库存" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                    sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                                    sqlstr2 += ("'" & "0" & "')")
                                Else
                                    sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                                    sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                                End If
                            Else
                                sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                                sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                            End If

                        End If
                    Next
                    Arraystr.Add(sqlstr1 + sqlstr2) ',CommandType.Text
                Else
                    ' Exit Sub leaves before backTrans2, so neither the queued delete nor any
                    ' insert built for earlier rows is saved. The row stays red until the grid is
                    ' reloaded.
                    MsgBox("第 " & (i + 1).ToString & " 行数据填写不正确,请检查货号，品名，单位,是否赠品是否填写！")
                    With Me.DataGridView1
                        .Rows(i).DefaultCellStyle.BackColor = Color.Red
                        .Rows(i).Selected = True
                        .FirstDisplayedScrollingRowIndex = i
                    End With
                    Exit Sub
                End If
            Next
            ' All statements go to backTrans2 in one call, and its Boolean result alone decides
            ' which message shows.
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
                ' Hiding and then showing the grid makes it redraw.
                Me.DataGridView1.Visible = False
                Me.DataGridView1.Visible = True
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            ' Reached when a cell value is Nothing, a named column is missing, or ColumnName
            ' rejects a header. No statement list has been saved at that point.
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
    End Sub
    ''' <summary>
    ''' Runs a query against the file picked in OpenFileDialog1 through the Jet 4.0 OLE DB provider
    ''' and returns the filled DataSet. Both grid loads in this form go through it.
    ''' </summary>
    Function myds(ByVal cmdText As String) As DataSet

        ' The data source is the dialog's current FileName, so the query always reads the last
        ' file accepted.
        Dim objcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)
        Dim Mycmd As New OleDb.OleDbDataAdapter(cmdText, objcon)
        Dim ds As New DataSet
        Try
            ' Fill opens and closes the connection itself. On failure the error is shown and an
            ' empty DataSet is returned, which has no Tables.Item(0).
            Mycmd.Fill(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            ' Closing and disposing in Finally releases the file whether Fill worked or not.
            objcon.Close()
            objcon.Dispose()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns an open reader on the picked file. CommandBehavior.CloseConnection makes closing the
    ''' reader also close the connection, so the caller owns the reader and must close it. If
    ''' opening or executing fails, mydr is still Nothing, the connection is closed, and the
    ''' function returns Nothing.
    ''' </summary>
    Function myrd(ByVal cmdtext As String) As OleDb.OleDbDataReader
        Dim objconn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)

        Dim objcmd As New OleDb.OleDbCommand
        objcmd.Connection = objconn
        objcmd.CommandText = cmdtext
        Dim mydr As OleDb.OleDbDataReader
        Try
            objconn.Open()
            mydr = objcmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return mydr
        Catch ex As Exception
            If mydr IsNot Nothing Then
                mydr.Close()
            End If
            objconn.Close()
            Exit Function
        End Try


    End Function
#End Region

    ''' <summary>
    ''' Runs once a file is accepted in the dialog and fills the table combo with the seven names
    ''' that ToolStripButton1 dispatches on. Picking one changes the combo's text, and the
    ''' TextChanged handler loads that table.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ToolStripComboBox4.Items.Add("商品清单")
            ToolStripComboBox4.Items.Add("系统用户")
            ToolStripComboBox4.Items.Add("寄件人")
            ToolStripComboBox4.Items.Add("客户资料")
            ToolStripComboBox4.Items.Add("企业资料")
            ToolStripComboBox4.Items.Add("收款收据")
            ToolStripComboBox4.Items.Add("收据明细")
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The filter accepts .dll, .mdb and .db names alike. myds opens any of them with the Jet
    ''' provider, whatever the extension.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        With Me.OpenFileDialog1
            .DefaultExt = "dll"
            .Multiselect = False
            .Filter = "所有数库据文件(*.dll,*.mdb,*.db)|*.dll;*.mdb;*.db"
        End With
        ' The dialog's result is not checked here. The combo is filled only through FileOk, which
        ' runs when a file is accepted.
        OpenFileDialog1.ShowDialog()

    End Sub
    ''' <summary>
    ''' Append button: queues the optional delete, runs the routine for the chosen table, then
    ''' reloads the grid from the source.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Emptied first so that a delete queued on an earlier click is never carried into this
        ' run.
        clearstr.Clear()
        If ToolStripComboBox1.Text = "清除表中原有记录再追加" And ToolStripComboBox4.Text.Trim <> "" And ToolStripComboBox4.Items.Contains(ToolStripComboBox4.Text.Trim) Then
            ' The delete goes first into the chosen routine's own save, in the same transaction as
            ' its inserts. If that routine stops on a bad row, finds a missing column, or its save
            ' returns False, the table keeps its records.
            ' The delete only runs when the text is one of the combo's own items, so typed text
            ' never reaches this statement.
            clearstr.Add("delete from " & ToolStripComboBox4.Text.Trim)
        End If
        ' Text that is none of the seven names matches no case, so nothing is saved, but the
        ' reload below still runs.
        Select Case ToolStripComboBox4.Text.Trim
            Case "商品清单"
                addproduct()
            Case "系统用户"
                addUser()
            Case "寄件人"
                addjUser()
            Case "客户资料"
                addClient()
            Case "企业资料"
                addCompany()
            Case "收据明细"
                addsjitems()
            Case "收款收据"
                addsjmain()
        End Select
        ' myds reads the picked source file, not the destination. After a save, the grid shows the
        ' source table again, and rows or columns removed by hand come back. When no table or no
        ' such table is chosen, myds has shown the error and the grid is left as it is.
        Dim ds As DataSet = myds("select * from " & ToolStripComboBox4.Text.Trim)
        If ds.Tables.Count > 0 Then Me.DataGridView1.DataSource = ds.Tables.Item(0).DefaultView
    End Sub

    ''' <summary>
    ''' Reloads the grid from the picked file each time the combo's text changes, typing included,
    ''' and shows the resulting row count in the label.
    ''' </summary>
    Private Sub ToolStripComboBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.TextChanged
        Try
            ' A FileName equal to the text OpenFileDialog1 is treated as no file picked yet, and
            ' no query runs.
            If Me.OpenFileDialog1.FileName.ToString.Trim <> "OpenFileDialog1" Then
                Dim sqlstr As String = "SELECT *  FROM " & Me.ToolStripComboBox4.Text.Trim
                ' If the named table is not in the file, myds shows its error and returns an empty
                ' DataSet. Tables.Item(0) then throws, the empty Catch swallows it, and the grid
                ' keeps its previous data.
                Me.DataGridView1.DataSource = myds(sqlstr).Tables.Item(0).DefaultView
                Me.ToolStripLabel8.Text = Me.DataGridView1.RowCount
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the DataView behind the grid only. Neither the picked file
    ''' nor the destination changes, but those rows are left out of the next append.
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        Try
            Dim Arraystr As New ArrayList()
            ' DataBoundItem is a DataRowView because the grid is bound to a DefaultView. Going
            ' from the last selected row to the first keeps the lower indices valid while deleted
            ' rows drop out of the view.
            For i As Integer = Me.DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                CType(DataGridView1.SelectedRows.Item(i).DataBoundItem, DataRowView).Delete()
            Next
            ' The message shows only when every delete went through, because any error skips it
            ' and is swallowed silently.
            MsgBox(" 删除成功！")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds to the selection each row whose first cell value compares unequal to Nothing, keeping
    ''' rows already selected. ToolStripButton43 then deletes whatever is selected.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                If Me.DataGridView1.Rows(i).Cells(0).Value <> Nothing Then
                    Me.DataGridView1.Rows(i).Selected = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        
        ' Removes the current cell's column; without a current cell nothing is removed. Later
        ' inserts leave the removed column out, so the destination fills it with its own default.
        If Me.DataGridView1.CurrentCell IsNot Nothing Then Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.CurrentCell.ColumnIndex)
       
    End Sub
    '收据明细表
    Private Sub addsjitems()

        ' Appends to 收据明细 after removing the 编号 column from the grid, so the inserts leave that
        ' column out. If the grid has no 编号 column, Item throws and the Catch reports it before
        ' any statement is built.
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns.Item("编号").Index)
            Dim Arraystr As New ArrayList(clearstr)
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Rows with an empty 货号 are skipped without notice. addproduct stops on such a row
                ' instead.
                If DataGridView1.Rows(i).Cells("货号").Value.ToString.Trim <> "" Then
                    Dim sqlstr1 As String = "insert into 收据明细 ("
                    Dim sqlstr2 As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            ' Only an exactly empty 是否默认 becomes '0', because the test uses
                            ' ToString without Trim. A value of two spaces fails the test, is then
                            ' trimmed, and is sent as ''.
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    sqlstr2 += ("'0',")
                                Else
                                    sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            ' The last column gets no default, even when it is 是否默认.
                            sqlstr1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            sqlstr2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(sqlstr1 + sqlstr2) ',CommandType.Text
                End If
            Next
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
       
    End Sub
    ''' <summary>
    ''' Appends to 收款收据 in the same way as addsjitems, but removes no column first, so every grid
    ''' column goes into the insert. Rows with an empty 付款人名称 are skipped.
    ''' </summary>
    Private Sub addsjmain()

        Try
            Dim Arraystr As New ArrayList(clearstr)
            Dim str1 As String
            Dim str2 As String
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("付款人名称").Value.ToString.Trim <> "" Then
                    str1 = "insert into 收款收据 ("
                    str2 = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        ' The same comma and parenthesis pattern as addproduct keeps the name list
                        ' and the value list the same length.
                        If j <> DataGridView1.Columns.Count - 1 Then
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    str2 += ("'0',")
                                Else
                                    str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(str1 + str2) ',CommandType.Text
                End If
            Next
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
        
    End Sub
    ''' <summary>
    ''' Appends to 客户资料 after removing the 客户编号 column. Rows need a 单位名称, and an exactly empty 是否默认
    ''' becomes '0'.
    ''' </summary>
    Private Sub addClient()
        Try
            ' The removal stays in the grid until ToolStripButton1 reloads it, so it also holds
            ' when the save fails.
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns.Item("客户编号").Index)
            Dim Arraystr As New ArrayList(clearstr)
            Dim str1 As String
            Dim str2 As String
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("单位名称").Value.ToString.Trim <> "" Then
                    str1 = "insert into 客户资料 ("
                    str2 = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    str2 += ("'0',")
                                Else
                                    str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(str1 + str2) ',CommandType.Text
                End If
            Next
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends to 企业资料 after removing the logo column, which is then left out of every insert. Rows
    ''' need a 公司名称, and here 是否注册报表 is the column that defaults to '0' when exactly empty.
    ''' </summary>
    Private Sub addCompany()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns.Item("logo").Index)
            Dim Arraystr As New ArrayList(clearstr)
            Dim str1 As String
            Dim str2 As String
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("公司名称").Value.ToString.Trim <> "" Then
                    str1 = "insert into 企业资料 ("
                    str2 = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否注册报表" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    str2 += ("'0',")
                                Else
                                    str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(str1 + str2) ',CommandType.Text
                End If
            Next
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends to 寄件人 after removing the 用户编号 column. Like addClient, it tests rows on 单位名称 and
    ''' gives 是否默认 a '0' default.
    ''' </summary>
    Private Sub addjUser()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns.Item("用户编号").Index)
            Dim Arraystr As New ArrayList(clearstr)
            Dim str1 As String
            Dim str2 As String
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("单位名称").Value.ToString.Trim <> "" Then
                    str1 = "insert into 寄件人 ("
                    str2 = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    str2 += ("'0',")
                                Else
                                    str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(str1 + str2) ',CommandType.Text
                End If
            Next
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends to 系统用户 after removing the 用户编号 column. Rows with an empty 用户名 are skipped.
    ''' </summary>
    Private Sub addUser()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns.Item("用户编号").Index)
            Dim Arraystr As New ArrayList(clearstr)
            Dim str1 As String
            Dim str2 As String
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("用户名").Value.ToString.Trim <> "" Then
                    str1 = "insert into 系统用户 ("
                    str2 = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ",")
                            If DataGridView1.Columns(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    str2 += ("'0',")
                                Else
                                    str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Else
                                str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "',")
                            End If
                        Else
                            str1 += (ColumnName(DataGridView1.Columns(j).HeaderText.Trim) & ") ")
                            str2 += ("'" & DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.Replace("'", "''") & "')")
                        End If
                    Next
                    Arraystr.Add(str1 + str2) ',CommandType.Text
                End If
            Next
            ' The queued delete, if any, runs in the same backTrans2 call, so a False result here
            ' leaves the table's old records in place as well.
            If objdbole.backTrans2(Arraystr) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Brackets a header so that it can be used as a column name even with spaces or reserved
    ''' words: 单价 becomes [单价]. A name containing [ or ] could end the bracket early, so it throws
    ''' ArgumentException, and the calling routine's Catch shows the message before anything is
    ''' saved.
    ''' </summary>
    Private Function ColumnName(ByVal name As String) As String
        If name.IndexOfAny(New Char() {"["c, "]"c}) >= 0 Then
            Throw New ArgumentException(name)
        End If
        Return "[" & name & "]"
    End Function
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

    End Sub
    ''' <summary>
    ''' Draws each row's number, counted from 1, in its row header after the row is painted: index 0
    ''' shows 1 and index 9 shows 10.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            Dim rowIdx As String = (e.RowIndex + 1).ToString()
            ' The header width less 4 keeps the right-aligned number 4 pixels clear of the first
            ' cell.
            Dim headerBounds As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            System.Windows.Forms.TextRenderer.DrawText(e.Graphics, rowIdx, DataGridView1.RowHeadersDefaultCellStyle.Font, headerBounds, DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToolStripComboBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.Click

    End Sub
End Class
