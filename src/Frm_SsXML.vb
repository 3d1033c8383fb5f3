Imports System.Data.OleDb

''' <summary>
''' Form that loads tabular data into DataGridView1 from a file (a fixed path under the application
''' folder on load, a chosen .xls or a chosen .xml), lets the user check, select and delete rows,
''' and either hands the grid back to its caller or turns the rows into insert statements sent
''' together through objdbole.backTrans2.
''' </summary>
Public Class Frm_SsXML
    ''' <summary>
    ''' Helper used across the form: CSVToDataTable takes a file path and its result becomes the
    ''' grid's DataSource, and backTrans2 takes an ArrayList of SQL strings and reports the outcome
    ''' as a Boolean.
    ''' </summary>
    Dim objdbole As New databaseOle
    Public objdataarray As New ArrayList
    ''' <summary>
    ''' Starts as a fresh empty grid; ToolStripButton7_Click_1 replaces it with a reference to
    ''' DataGridView1 itself just before closing with OK, so a caller should read it only after
    ''' ShowDialog returns OK.
    ''' </summary>
    Public objdatagv As New DataGridView
    ''' <summary>
    ''' Fills the grid as soon as the form loads, before the user can press any toolbar button.
    ''' </summary>
    Private Sub Frm_dataupdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        getspbm()

    End Sub
    ''' <summary>
    ''' Loads the file spbm from the data folder into the grid; no extension is appended, so the
    ''' file must exist under exactly that name.
    ''' </summary>
    Private Sub getspbm()
        Dim dt As New DataTable
        Dim dtre As New DataTable
        Dim tempp As String = ""
        Try
            Dim str1 As String
            Dim accconnection As New OleDb.OleDbConnection
            ' My.Application.Info.DirectoryPath is the folder of the running executable, so the
            ' data folder is looked up next to the program, not in the current directory.
            str1 = My.Application.Info.DirectoryPath & "\data\spbm"
            tempp = str1

            Me.DataGridView1.DataSource = objdbole.CSVToDataTable(tempp)
        Catch ex As Exception
            ' On an exception the load is tried once more with the same path; if that second
            ' attempt also throws, the exception is not handled in this method.
            Me.DataGridView1.DataSource = objdbole.CSVToDataTable(tempp)

            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Builds one insert into 商品清单 per grid row, using each column's trimmed header text as the
    ''' field name and every value as a quoted string, then sends all statements at once through
    ''' backTrans2; nothing is sent if any row fails the 货号/品名 check.
    ''' </summary>
    Private Sub addproduct()

        Try
            Dim objarray As New ArrayList


            ' Stops one row short of the end: with 5 grid rows, rows 0 to 3 are read and the last
            ' row never becomes an insert.
            For row As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                ' A row needs non-blank 货号 and 品名; a cell whose Value is Nothing makes ToString
                ' throw, which lands in the outer Catch and ends the whole batch.
                If Me.DataGridView1.Rows(row).Cells("货号").Value.ToString.Trim <> "" And Me.DataGridView1.Rows(row).Cells("品名").Value.ToString.Trim <> "" Then
                    Dim str, valuetext As String
                    str = "insert into 商品清单 ("
                    valuetext = " values ("
                    ' Every column but the last adds "name," and "'value',"; the last closes both
                    ' lists, so columns A, B, C holding x, y, z give: insert into 商品清单 (A,B,C)
                    ' values ('x','y','z').
                    For column As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                        If column <> Me.DataGridView1.Columns.Count - 1 Then
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ","
                            ' Blank cells get column-specific defaults instead of an empty
                            ' literal; headers not listed here are copied as typed.
                            Select Case Me.DataGridView1.Columns(column).HeaderText.Trim
                                Case "是否赠品"
                                    ' Only the text true, ignoring case and surrounding spaces,
                                    ' becomes '1'; anything else, including a blank cell, becomes
                                    ' '0'.
                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.ToLower = "true" Then
                                        valuetext &= "'1',"
                                    Else
                                        valuetext &= "'0',"
                                    End If
                                Case "上货时间"
                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.ToLower = "" Then
                                        ' A blank 上货时间 is filled with the current date and time in
                                        ' the machine's default string format.
                                        valuetext &= "'" & Now.ToString & "',"
                                    Else
                                        ' Single quotes are doubled so the value stays one SQL
                                        ' literal: a'b is written as 'a''b'.
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                ' This and the following numeric fields write '0' when the cell is
                                ' blank.
                                Case "税率"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "库存数量"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "进货价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "销售价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "最低售价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "最高售价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "含税售价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "会员价"

                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'0',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case "折扣"

                                    ' 折扣 is the one field whose blank default is '100' instead of
                                    ' '0'.
                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        valuetext &= "'100',"
                                    Else
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                    End If
                                Case Else
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                            End Select
                        Else
                            ' The last column closes both lists; if it is 期初库存 a blank cell
                            ' becomes '0', any other last column is copied as typed.
                            Select Case Me.DataGridView1.Columns(column).HeaderText.Trim
                                Case "期初库存"
                                    If Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim = "" Then
                                        str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                                        valuetext &= "'0')"
                                    Else
                                        str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                                        valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                                    End If
                                Case Else
                                    str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                            End Select

                        End If

                    Next
                    ' The statement is only collected here; the database is not touched until
                    ' every row has passed the check.
                    objarray.Add(str & valuetext)
                Else
                    ' Reports the row 1-based (grid row 0 is shown as row 1), paints it red,
                    ' selects it and scrolls it to the top, then leaves without sending any of the
                    ' statements already built.
                    MsgBox("第 " & (row + 1).ToString & " 行数据填写不正确,请检查货号，品名，单位,是否赠品是否填写！")
                    Me.DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.Red

                    Me.DataGridView1.Rows(row).Selected = True
                    Me.DataGridView1.FirstDisplayedScrollingRowIndex = row

                    Exit Sub
                End If

            Next
            ' backTrans2 receives the whole list in one call and its Boolean decides which message
            ' appears.
            If objdbole.backTrans2(objarray) Then
                MsgBox("追加数据成功!")
                ' Hiding and reshowing the grid makes it redraw after the save.
                Me.DataGridView1.Visible = False
                Me.DataGridView1.Visible = True
            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Runs a query against the Jet database file named by OpenFileDialog1.FileName and returns a
    ''' DataSet; on failure the message is shown and an empty DataSet is returned, so the return
    ''' value alone does not tell a failure from an empty result.
    ''' </summary>
    Public Function myds(ByVal cmdText As String) As DataSet

        ' The connection string is rebuilt on each call from whatever FileName OpenFileDialog1
        ' holds at that moment.
        Dim accconnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)
        Dim myda As New OleDb.OleDbDataAdapter(cmdText, accconnection)
        Dim myds1 As New DataSet
        Try
            ' Fill opens a closed connection itself and closes it again, so no explicit Open is
            ' needed before it.
            myda.Fill(myds1)
        Catch ex As Exception

            MessageBox.Show(ex.Message.ToString)
        Finally
            accconnection.Close()
            accconnection.Dispose()
        End Try
        Return myds1
    End Function

    ''' <summary>
    ''' Returns an open OleDbDataReader on the same file; CloseConnection ties the connection to the
    ''' reader, so the caller must close the reader to release the connection.
    ''' </summary>
    Public Function myrd(ByVal cmdtext As String) As OleDbDataReader
        Dim accconnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)

        Dim mycommand As New OleDbCommand
        Dim myreader As OleDbDataReader = Nothing
        mycommand.Connection = accconnection
        mycommand.CommandText = cmdtext
        Try
            accconnection.Open()
            myreader = mycommand.ExecuteReader(CommandBehavior.CloseConnection)
            Return myreader
        Catch ex As Exception
            ' On failure anything opened is closed and the method falls through to Return Nothing
            ' without showing a message.
            If myreader IsNot Nothing Then myreader.Close()
            accconnection.Close()
        End Try
        Return Nothing
    End Function


    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an .xls file starting in My Documents and loads it through the same
    ''' CSVToDataTable helper used at startup.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As New DataTable
        Dim dtre As New DataTable
        Dim tempp As String = ""
        Try
            Dim accconnection As New OleDb.OleDbConnection
            Dim strfile As String = ""
            Dim myOpenfile As New OpenFileDialog
            myOpenfile.Title = "打开"
            myOpenfile.Filter = ".xls|*.xls"
            myOpenfile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Only an OK result sets strfile; Cancel keeps it empty and the next check leaves
            ' without touching the grid.
            If myOpenfile.ShowDialog = Windows.Forms.DialogResult.OK Then
                strfile = myOpenfile.FileName
            End If
            If strfile = "" Then
                Exit Sub
            End If
            tempp = strfile

            Me.DataGridView1.DataSource = objdbole.CSVToDataTable(tempp)
        Catch ex As Exception
            Me.DataGridView1.DataSource = objdbole.CSVToDataTable(tempp)

            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripComboBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Removes the selected rows straight from the grid's row collection; errors are swallowed, so
    ''' the success message appears only when every removal worked.
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim nowrow As Integer
            Dim objarray As New ArrayList

            ' Walks SelectedRows from its last entry down to 0, because each removal shrinks that
            ' collection and a forward loop would skip or overrun entries.
            For nowrow = Me.DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                Me.DataGridView1.Rows.RemoveAt(Me.DataGridView1.SelectedRows(nowrow).Index)
            Next
            MsgBox(" 删除成功！")

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Selects every row whose first cell holds a value.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim i As Integer
            For i = 0 To Me.DataGridView1.RowCount - 1
                ' Late-bound comparison with Nothing: in Visual Basic an empty string also equals
                ' Nothing, so rows whose first cell holds "" stay unselected.
                If Me.DataGridView1.Rows(i).Cells(0).Value <> Nothing Then
                    Me.DataGridView1.Rows(i).Selected = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Deletes the column holding the current cell; with no current cell, CurrentCell is
        ' Nothing and the call throws, with no Catch in this method.
        Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.CurrentCell.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Same insert-building scheme as addproduct, for 客户资料: the 客户编号 column is removed from the
    ''' grid first so it is not part of the insert, and rows with a blank 单位名称 are skipped silently
    ''' instead of stopping the batch.
    ''' </summary>
    Private Sub addClient()
        Try
            ' The removal changes the grid itself; a second call finds no 客户编号 column,
            ' Columns(...) gives Nothing and the resulting exception goes to the Catch below.
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns("客户编号").Index)
            Dim objarray As New ArrayList
            For row As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                If Me.DataGridView1.Rows(row).Cells("单位名称").Value.ToString.Trim <> "" Then
                    Dim str, valuetext As String
                    str = "insert into 客户资料 ("
                    valuetext = " values ("
                    For column As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                        If column <> Me.DataGridView1.Columns.Count - 1 Then
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ","
                            If Me.DataGridView1.Columns(column).HeaderText.Trim = "是否默认" Then
                                ' The blank test uses the untrimmed text: a cell holding only
                                ' spaces is not "", so it takes the Else branch and is written as
                                ' '' after Trim, not '0'.
                                If Me.DataGridView1.Rows(row).Cells(column).Value.ToString = "" Then
                                    valuetext &= "'0',"
                                Else
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                End If
                            Else
                                valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                            End If

                        Else
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                            valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                        End If
                    Next
                    objarray.Add(str & valuetext)
                End If

            Next
            ' Skipped rows add nothing to the list; if every row was skipped, backTrans2 gets an
            ' empty list.
            If objdbole.backTrans2(objarray) Then
                MsgBox("追加数据成功!")

            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Variant for 企业资料: drops the 编号 column and requires a non-blank 公司名称; values are handled as
    ''' in addClient, including '0' for a blank 是否默认.
    ''' </summary>
    Private Sub addCompany()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns("编号").Index)
            Dim objarray As New ArrayList
            For row As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                If Me.DataGridView1.Rows(row).Cells("公司名称").Value.ToString.Trim <> "" Then
                    Dim str, valuetext As String
                    str = "insert into 企业资料 ("
                    valuetext = " values ("
                    For column As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                        If column <> Me.DataGridView1.Columns.Count - 1 Then
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ","
                            If Me.DataGridView1.Columns(column).HeaderText.Trim = "是否默认" Then
                                If Me.DataGridView1.Rows(row).Cells(column).Value.ToString = "" Then
                                    valuetext &= "'0',"
                                Else
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                End If
                            Else
                                valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                            End If

                        Else
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                            valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                        End If
                    Next
                    objarray.Add(str & valuetext)
                End If

            Next
            If objdbole.backTrans2(objarray) Then
                MsgBox("追加数据成功!")

            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Variant for 寄件人: drops 用户编号 and, like addClient, keys the row check on 单位名称.
    ''' </summary>
    Private Sub addjUser()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns("用户编号").Index)
            Dim objarray As New ArrayList
            For row As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                If Me.DataGridView1.Rows(row).Cells("单位名称").Value.ToString.Trim <> "" Then
                    Dim str, valuetext As String
                    str = "insert into 寄件人 ("
                    valuetext = " values ("
                    For column As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                        If column <> Me.DataGridView1.Columns.Count - 1 Then
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ","
                            If Me.DataGridView1.Columns(column).HeaderText.Trim = "是否默认" Then
                                If Me.DataGridView1.Rows(row).Cells(column).Value.ToString = "" Then
                                    valuetext &= "'0',"
                                Else
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                End If
                            Else
                                valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"

                            End If


                        Else
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                            valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                        End If
                    Next
                    objarray.Add(str & valuetext)
                End If

            Next
            If objdbole.backTrans2(objarray) Then
                MsgBox("追加数据成功!")

            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Variant for 系统用户: drops 用户编号 and keeps only rows with a non-blank 用户名.
    ''' </summary>
    Private Sub addUser()
        Try
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.Columns("用户编号").Index)
            Dim objarray As New ArrayList
            For row As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                If Me.DataGridView1.Rows(row).Cells("用户名").Value.ToString.Trim <> "" Then
                    Dim str, valuetext As String
                    str = "insert into 系统用户 ("
                    valuetext = " values ("
                    For column As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                        If column <> Me.DataGridView1.Columns.Count - 1 Then
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ","
                            If Me.DataGridView1.Columns(column).HeaderText.Trim = "是否默认" Then
                                If Me.DataGridView1.Rows(row).Cells(column).Value.ToString = "" Then
                                    valuetext &= "'0',"
                                Else
                                    valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"
                                End If
                            Else
                                valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "',"

                            End If


                        Else
                            str &= Me.DataGridView1.Columns(column).HeaderText.Trim & ") "
                            valuetext &= "'" & Me.DataGridView1.Rows(row).Cells(column).Value.ToString.Trim.Replace("'", "''") & "')"
                        End If
                    Next
                    objarray.Add(str & valuetext)
                End If

            Next
            If objdbole.backTrans2(objarray) Then
                MsgBox("追加数据成功!")

            Else
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Draws the 1-based row number in each row header after the row is painted: row index 0 shows
    ''' 1, index 9 shows 10.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' The text box spans the header width minus 4 pixels, so right-aligned numbers keep a
            ' small gap from the first cell.
            Dim rectangle As New System.Drawing.Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            System.Windows.Forms.TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString, Me.DataGridView1.RowHeadersDefaultCellStyle.Font, rectangle, Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor, System.Windows.Forms.TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a user-chosen .xml file into a DataSet and shows its first table through a DataView,
    ''' which makes each row's DataBoundItem a DataRowView for ToolStripButton6_Click.
    ''' </summary>
    Private Sub ToolStripButton8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim dt As New DataTable
        Dim dtre As New DataTable
        Dim tempp As String = ""
        Try
            Dim accconnection As New OleDb.OleDbConnection
            Dim strfile As String = ""
            Dim myOpenfile As New OpenFileDialog
            myOpenfile.Title = "打开"
            myOpenfile.Filter = ".xml|*.xml"
            myOpenfile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If myOpenfile.ShowDialog = Windows.Forms.DialogResult.OK Then
                strfile = myOpenfile.FileName
            End If
            If strfile = "" Then
                Exit Sub
            End If
            tempp = strfile
            Dim ds As New DataSet

            Dim xmlsettings As New System.Xml.XmlReaderSettings
            ' DTD declarations are ignored and, with no XmlResolver, no external resources are
            ' fetched while the file is read.
            xmlsettings.DtdProcessing = System.Xml.DtdProcessing.Ignore
            xmlsettings.XmlResolver = Nothing
            Using xmlreader As System.Xml.XmlReader = System.Xml.XmlReader.Create(strfile, xmlsettings)
                ' Without an inline schema, ReadXml infers tables and columns from the element
                ' structure of the document.
                ds.ReadXml(xmlreader)
            End Using
            ' If the XML yields no table, Tables(0) throws; the empty Catch swallows it and the
            ' grid keeps its previous data.
            Dim dtt As DataTable = ds.Tables(0)
            Dim dv0 = New DataView(dtt)
            Me.DataGridView1.DataSource = dv0

        Catch ex As Exception

        End Try
    End Sub


    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Confirms the selection: at least one checked 选择 cell is required, then DataGridView1 is
    ''' handed to the caller through objdatagv and the form closes with OK.
    ''' </summary>
    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Moving focus off the grid ends any checkbox edit in progress, so the loop reads the
        ' value the user just clicked.
        ToolStripTextBox1.Focus()
        Dim btrue As Boolean = False
        Try
            For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                ' The grid must have a column named 选择; one checked row is enough to pass, even
                ' though the loop keeps scanning after a match.
                If Me.DataGridView1.Rows(i).Cells("选择").Value = True Then
                    btrue = True
                End If
            Next
            If btrue = False Then
                MsgBox("没有选择数据行！")
                Exit Sub
            End If
            objdatagv = Me.DataGridView1
            ' Setting DialogResult before Close makes the caller's ShowDialog return OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles column 0 of every row; the button text holds the state, so 全选 checks all and
    ''' switches the text to 不选, and the next click clears all and switches it back.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ToolStripTextBox1.Focus()
        If Me.ToolStripButton2.Text = "全选" Then
            For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                Me.DataGridView1.Rows(i).Cells(0).Value = True
            Next
            Me.ToolStripButton2.Text = "不选"
            Exit Sub
        Else
            For i As Integer = 0 To Me.DataGridView1.RowCount - 1
                Me.DataGridView1.Rows(i).Cells(0).Value = False
            Next
            Me.ToolStripButton2.Text = "全选"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected rows through their bound DataRowView, so the change goes into the
    ''' underlying DataTable and the DataView drops the row from the grid.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            Dim nowrow As Integer
            Dim objarray As New ArrayList

            ' Runs from the last selected entry down, as in ToolStripButton43_Click, since each
            ' deletion shrinks SelectedRows.
            For nowrow = Me.DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                ' Works only for a data-bound grid; for an unbound row DataBoundItem is Nothing,
                ' the call throws, the empty Catch hides it and no success message appears.
                CType(Me.DataGridView1.SelectedRows(nowrow).DataBoundItem, DataRowView).Delete()
            Next
            MsgBox(" 删除成功！")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid's current column layout under the key 导入开单明细 in 自定义字段对应表; the delete is
    ''' queued first, so the old layout for that key is replaced rather than added to.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Try
            Dim objadd As New ArrayList
            Try
                objadd.Add("delete from 自定义字段对应表 where 表名='导入开单明细'")

                For i As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                    ' Each column gives one row with its Name as both field and display name, 是否显示
                    ' '1', its width and its DisplayIndex; a column 货号 100 pixels wide shown first
                    ' yields ('货号','货号','1','100','导入开单明细','0').
                    objadd.Add("insert into 自定义字段对应表 (字段名,转换后列名,是否显示,宽度,表名,字段顺序)" & _
                                                "values( '" & Me.DataGridView1.Columns(i).Name.ToString.Replace("'", "''") & "','" & Me.DataGridView1.Columns.Item(i).Name.ToString.Replace("'", "''") & "','1','" & Me.DataGridView1.Columns.Item(i).Width.ToString & "','导入开单明细','" & Me.DataGridView1.Columns.Item(i).DisplayIndex & "')" _
                                    )
                Next
                ' The Boolean result is not checked here, so the success message follows whenever
                ' backTrans2 returns without an exception.
                objdbole.backTrans2(objadd)

                MsgBox("保存成功 ！")
                Exit Try
            Catch ex As Exception
                ' The exception is handed to ErrorInfo through objex before the dialog opens, so
                ' the dialog has it when shown.
                ErrorInfo.objex = ex
                ErrorInfo.ShowDialog()
            End Try
        Finally

        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Opens Frm_zdy modally with the same 导入开单明细 key used by ToolStripButton12_Click and a
    ''' reference to the live grid; its dialog result is not acted on here.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        Dim objfmzdy As New Frm_zdy
        objfmzdy.tableStr = "导入开单明细"
        objfmzdy.dgv = Me.DataGridView1
        If objfmzdy.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
End Class
