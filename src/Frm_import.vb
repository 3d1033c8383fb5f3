''' <summary>
''' Loads a spreadsheet file into DataGridView1 and lets the user edit, tick, select or delete rows.
''' It then either hands the grid back to the form that opened it or turns its rows into SQL insert
''' statements. Loading goes through objdbole.CSVToDataTable. Every write, whether row inserts or
''' the saved column layout, is a list of SQL strings passed in one call to objdbole.backTrans2. The
''' insert builders use each column's header text as a database column name and each cell's text as
''' a quoted value, so the grid's headers must match the target table's columns. A confirming click
''' stores the grid in objdatagv and closes the form with DialogResult.OK, for the opener to read.
''' </summary>
Public Class Frm_import
    ''' <summary>
    ''' Shared helper for all database work in this form: CSVToDataTable fills the grid, and
    ''' backTrans2 receives every batch of SQL statements built here.
    ''' </summary>
    Dim objdbole As New databaseOle
    Public objdataarray As New ArrayList
    ''' <summary>
    ''' Starts as a standalone empty grid; the confirm handler replaces it with a reference to
    ''' DataGridView1 itself, not a copy, so the caller sees the user's ticks and edits.
    ''' </summary>
    Public objdatagv As DataGridView = New DataGridView
    Private Sub Frm_dataupdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Builds one insert into 商品清单 per grid row, using column headers as field names, and runs the
    ''' whole batch only after every row has passed the 货号/品名 check.
    ''' </summary>
    Private Sub addproduct()
        Try
            Dim dicoffice As ArrayList = New ArrayList
            ' Stops one short of Rows.Count, leaving out the last grid row, which is the new-row
            ' placeholder when the grid allows adding rows.
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                ' Both key cells must be non-blank after trimming. A cell whose Value is Nothing
                ' makes ToString throw, which lands in the Catch and only shows the exception
                ' message.
                If ((DataGridView1.Rows(i).Cells("货号").Value.ToString.Trim <> "") And (DataGridView1.Rows(i).Cells("品名").Value.ToString.Trim <> "")) Then

                    ' For columns 货号, 品名, 期初库存 and the values A1, Pen and blank, the finished text
                    ' is: insert into 商品清单 ([货号],[品名],[期初库存])  values ('A1','Pen','0').
                    Dim strc As String = "insert into 商品清单 ("
                    Dim strv As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        ' Every column but the last adds a trailing comma. The last column closes
                        ' both parentheses instead, so the default values below apply only to
                        ' columns that are not last.
                        If j <> DataGridView1.Columns.Count - 1 Then
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ","

                            Select Case DataGridView1.Columns.Item(j).HeaderText.Trim
                                ' Only the text true, in any letter case, becomes '1'. Blank,
                                ' false or anything else becomes '0'.
                                Case "是否赠品"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "true" Then
                                        strv += "'1',"
                                    Else
                                        strv = strv + "'0',"
                                    End If

                                ' A blank arrival time is filled with the current local date and
                                ' time in the machine's culture format, quoted as text.
                                Case "上货时间"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "" Then
                                        strv += "'" + SqlValue(Now.ToString) + "',"
                                    Else
                                        strv += "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If

                                ' This and the price and stock columns below all turn a blank cell
                                ' into '0', so the insert never gets an empty string for a numeric
                                ' field. Non-blank text is passed through as typed.
                                Case "税率"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "库存数量"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "进货价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "销售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "最低售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "最高售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "含税售价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                Case "会员价"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'0',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If
                                ' A blank discount defaults to '100' rather than '0'.
                                Case "折扣"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strv = strv + "'100',"
                                    Else
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                                    End If

                                ' Any other header, including 货号 and 品名, passes its trimmed text
                                ' through with single quotes doubled.
                                Case Else
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                            End Select

                        Else

                            ' Only 期初库存 gets a default ('0') when it is the final column. Any
                            ' other final column passes its text through unchanged, even if blank.
                            Select Case DataGridView1.Columns.Item(j).HeaderText.Trim
                                Case "期初库存"
                                    If DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                                        strv = strv + "'0')"
                                    Else
                                        strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                                        strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "')"
                                    End If
                                Case Else
                                    strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim()) + "')"

                            End Select
                        End If
                    Next

                    ' Statements are only collected here; nothing reaches the database until the
                    ' loop has checked every row.
                    dicoffice.Add(strc + strv)
                Else
                    ' Processing stops at the first bad row. The row is painted red, selected and
                    ' scrolled into view, and none of the collected statements are run. The
                    ' message shows i + 1 so the number matches the row header drawn by
                    ' RowPostPaint.
                    MsgBox("第 " + (i + 1).ToString + " 行数据填写不正确,请检查货号，品名，单位,是否赠品是否填写！")
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DataGridView1.Rows(i).Selected = True
                    DataGridView1.FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
            ' The whole list goes to backTrans2 in one call, and the form reports success or
            ' failure from its Boolean result alone.
            If objdbole.backTrans2(dicoffice) = True Then
                MsgBox("追加数据成功!")
                DataGridView1.Visible = False
                DataGridView1.Visible = True
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Runs a query against the file chosen in OpenFileDialog1 through the Jet OLE DB provider. On
    ''' failure it shows the message and returns the empty DataSet.
    ''' </summary>
    Function myds(cmdText As String) As DataSet
        Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)

        Dim da As New OleDb.OleDbDataAdapter(cmdText, conn)
        Dim ds As New DataSet
        Try
            ' The adapter opens and closes the connection itself around Fill. The Finally block
            ' still disposes it.
            da.Fill(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            conn.Close()
            conn.Dispose()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns an open reader over the file chosen in OpenFileDialog1. The caller owns the reader
    ''' and must close it to release the connection.
    ''' </summary>
    Function myrd(cmdtext As String) As OleDb.OleDbDataReader
        Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName.ToString)
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = conn
        cmd.CommandText = cmdtext
        Dim dr As OleDb.OleDbDataReader = Nothing
        Try
            conn.Open()
            ' CloseConnection ties the connection's lifetime to the reader, so closing the reader
            ' also closes the connection.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return dr

        Catch ex As Exception
            ' On any failure the connection is closed and Exit Function returns Nothing, so
            ' callers must check for Nothing before reading.
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
            Exit Function
        End Try
    End Function

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for an .xls file and binds DataGridView1 to the table that objdbole.CSVToDataTable
    ''' returns for it.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dt As New DataTable
        Dim dtMin As New DataTable
        Dim strPath As String = ""
        Try
            Dim strCn As New OleDb.OleDbConnection
            Dim FilePath As String = ""
            Dim myopen As New OpenFileDialog
            myopen.Title = "打开"
            myopen.Filter = ".xls|*.xls"
            myopen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Cancelling the dialog leaves FilePath empty, which ends the handler before anything
            ' is loaded.
            If myopen.ShowDialog = DialogResult.OK Then
                FilePath = myopen.FileName
            End If
            If FilePath = "" Then
                Exit Sub
            End If
            strPath = FilePath
            DataGridView1.DataSource = objdbole.CSVToDataTable(strPath)
        Catch ex As Exception
            ' Any exception leads to one more load attempt with the same path. A second failure
            ' propagates out of the handler.
            DataGridView1.DataSource = objdbole.CSVToDataTable(strPath)
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ToolStripComboBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Removes the selected rows from the grid's row collection only. No database statement is
    ''' built.
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim arrList As New ArrayList
            ' Each removal shrinks SelectedRows, so the loop counts down and index i stays within
            ' range.
            For i As Integer = DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows.Item(i).Index)
            Next
            MsgBox(" 删除成功！")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects every row whose first cell holds a value. Rows already selected stay selected.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            For i As Integer = 0 To DataGridView1.RowCount - 1
                ' VB's late-bound comparison with Nothing treats Nothing as the empty value of the
                ' other operand's type, so cells holding an empty string are skipped as well.
                If DataGridView1.Rows(i).Cells(0).Value <> Nothing Then
                    DataGridView1.Rows(i).Selected = True
                Else

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Requires a current cell, because its column index picks which column is removed from the
        ' grid.
        DataGridView1.Columns.RemoveAt(DataGridView1.CurrentCell.ColumnIndex)

    End Sub


    ''' <summary>
    ''' Inserts each row with a non-blank 单位名称 into 客户资料. Rows with a blank name are skipped
    ''' silently instead of stopping the batch.
    ''' </summary>
    Private Sub addClient()
        Try
            ' The 客户编号 column is removed from the grid itself before building, so it never appears
            ' in the field or value lists. The grid keeps this change, and a second call finds no
            ' such column and ends in the Catch.
            DataGridView1.Columns.RemoveAt(DataGridView1.Columns.Item("客户编号").Index)
            Dim dicoffice As ArrayList = New ArrayList
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells("单位名称").Value.ToString.Trim <> "" Then

                    Dim strc As String = "insert into 客户资料 ("
                    Dim strv As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ","
                            ' The blank test here is untrimmed, so a cell holding only spaces
                            ' takes the Else branch and is written as ''.
                            If DataGridView1.Columns.Item(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    strv = strv + "'0',"
                                Else
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"

                                End If
                            Else
                                strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                            End If
                        Else
                            ' The final column closes both lists without the 是否默认 default, so a
                            ' blank final cell is inserted as ''.
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                            strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim()) + "')"
                        End If
                    Next

                    dicoffice.Add(strc + strv)
                End If
            Next
            If objdbole.backTrans2(dicoffice) = True Then
                MsgBox("追加数据成功!")
            Else

                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as addClient, targeting 企业资料. It drops the 编号 column from the grid and skips
    ''' rows whose 公司名称 is blank.
    ''' </summary>
    Private Sub addCompany()
        Try
            ' Like 客户编号 in addClient, this column is removed from the grid for good, so running
            ' this again raises an exception for the missing column.
            DataGridView1.Columns.RemoveAt(DataGridView1.Columns.Item("编号").Index)
            Dim dicoffice As ArrayList = New ArrayList
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells("公司名称").Value.ToString.Trim <> "" Then

                    Dim strc As String = "insert into 企业资料 ("
                    Dim strv As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ","
                            If DataGridView1.Columns.Item(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    strv = strv + "'0',"
                                Else
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"

                                End If
                            Else
                                strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                            End If
                        Else
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                            strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim()) + "')"
                        End If
                    Next
                    dicoffice.Add(strc + strv)

                End If
            Next
            If objdbole.backTrans2(dicoffice) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as addClient, targeting 寄件人. It drops 用户编号 and keys on 单位名称.
    ''' </summary>
    Private Sub addjUser()
        Try
            DataGridView1.Columns.RemoveAt(DataGridView1.Columns.Item("用户编号").Index)
            Dim dicoffice As ArrayList = New ArrayList
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells("单位名称").Value.ToString.Trim <> "" Then

                    Dim strc As String = "insert into 寄件人 ("
                    Dim strv As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ","
                            If DataGridView1.Columns.Item(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    strv = strv + "'0',"
                                Else
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"

                                End If
                            Else
                                strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                            End If
                        Else
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                            strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim()) + "')"
                        End If
                    Next

                    dicoffice.Add(strc + strv)
                End If
            Next
            If objdbole.backTrans2(dicoffice) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as addClient, targeting 系统用户. It drops 用户编号 and skips rows whose 用户名 is blank.
    ''' </summary>
    Private Sub addUser()
        Try
            DataGridView1.Columns.RemoveAt(DataGridView1.Columns.Item("用户编号").Index)
            Dim dicoffice As ArrayList = New ArrayList
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells("用户名").Value.ToString.Trim <> "" Then
                    Dim strc As String = "insert into 系统用户 ("
                    Dim strv As String = " values ("
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        If j <> DataGridView1.Columns.Count - 1 Then
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ","
                            If DataGridView1.Columns.Item(j).HeaderText.Trim = "是否默认" Then
                                If DataGridView1.Rows(i).Cells(j).Value.ToString = "" Then
                                    strv = strv + "'0',"
                                Else
                                    strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"

                                End If
                            Else
                                strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) + "',"
                            End If
                        Else
                            strc = strc + SqlName(DataGridView1.Columns.Item(j).HeaderText.Trim) + ") "
                            strv = strv + "'" + SqlValue(DataGridView1.Rows(i).Cells(j).Value.ToString.Trim()) + "')"
                        End If
                    Next
                    dicoffice.Add(strc + strv)
                End If
            Next
            If objdbole.backTrans2(dicoffice) = True Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text stays inside its quoted SQL literal. For example,
    ''' O'Brien becomes O''Brien. A Nothing argument throws.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a header in brackets, so 货号 becomes [货号]. A header containing [ or ] throws
    ''' ArgumentException; the insert builders' Catch then shows the message, and no statement from
    ''' that batch runs.
    ''' </summary>
    Private Shared Function SqlName(ByVal name As String) As String
        If name.Contains("[") OrElse name.Contains("]") Then
            Throw New ArgumentException("列名无效: " + name)
        End If
        Return "[" + name + "]"
    End Function

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Paints a 1-based row number into each row header after the row is drawn, so row index 0
    ''' shows 1.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' The rectangle spans the row's height and the header width minus 4 pixels, which
            ' keeps right-aligned digits off the header's edge.
            Dim rect As Rectangle = New Rectangle(e.RowBounds.Location.X,
                                                  e.RowBounds.Location.Y,
                                                  DataGridView1.RowHeadersWidth - 4,
                                                  e.RowBounds.Height)

            TextRenderer.DrawText(e.Graphics,
                                  (e.RowIndex + 1).ToString(),
                                  DataGridView1.RowHeadersDefaultCellStyle.Font,
                                  rect,
                                  DataGridView1.RowHeadersDefaultCellStyle.ForeColor,
                                  TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar handler that loads the data: it picks an .xls file and binds DataGridView1 to
    ''' objdbole.CSVToDataTable for that path.
    ''' </summary>
    Private Sub ToolStripButton8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim dt As New DataTable
        Dim dtMin As New DataTable
        Dim strPath As String = ""
        Try
            Dim strCn As New OleDb.OleDbConnection
            Dim FilePath As String = ""
            Dim myopen As New OpenFileDialog
            myopen.Title = "打开"
            ' Only files matching *.xls are offered in the dialog.
            myopen.Filter = ".xls|*.xls"
            myopen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If myopen.ShowDialog = DialogResult.OK Then
                FilePath = myopen.FileName
            End If
            If FilePath = "" Then
                Exit Sub
            End If
            strPath = FilePath
            DataGridView1.DataSource = objdbole.CSVToDataTable(strPath)
        Catch ex As Exception
            ' On failure the same path is loaded once more. If that call also throws, the
            ' exception propagates out of the handler.
            DataGridView1.DataSource = objdbole.CSVToDataTable(strPath)
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Confirms the selection: it requires at least one ticked 选择 cell, then returns the grid to
    ''' the opener through objdatagv and DialogResult.OK.
    ''' </summary>
    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Moving focus off the grid ends any cell edit in progress, so a checkbox that was just
        ' clicked is committed before the 选择 values are read.
        ToolStripTextBox1.Focus()
        Dim isxz As Boolean = False
        Try
            For i As Integer = 0 To DataGridView1.RowCount - 1
                ' A cell holding Nothing or False does not count. The loop scans every row rather
                ' than stopping at the first tick.
                If DataGridView1.Rows(i).Cells("选择").Value = True Then
                    isxz = True
                End If
            Next

            If (isxz = False) Then
                MsgBox("没有选择数据行！")
                Exit Sub
            End If
            ' This assigns a reference, so the caller works on the live grid and its bound data.
            objdatagv = DataGridView1
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The button's own text holds the toggle state. 全选 ticks column 0 in every row and switches
    ''' the text to 不选; the other branch clears the ticks and switches it back.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ToolStripTextBox1.Focus()
        If ToolStripButton2.Text = "全选" Then
            For i As Integer = 0 To DataGridView1.RowCount - 1
                DataGridView1.Rows(i).Cells(0).Value = True
            Next
            ToolStripButton2.Text = "不选"
        Else
            For i As Integer = 0 To DataGridView1.RowCount - 1
                DataGridView1.Rows(i).Cells(0).Value = False
            Next
            ToolStripButton2.Text = "全选"
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rows from the bound table rather than from the grid's row collection.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            Dim arrList As New ArrayList
            ' Removing rows shrinks SelectedRows, so walking from the end keeps index i valid.
            ' The new-row placeholder holds no row of the table, so selecting it deletes nothing.
            For i As Integer = DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                ' DataRowView.Delete marks the row Deleted in the bound DataTable, or removes it
                ' if it was newly added, and the grid drops it from view. Nothing is written to
                ' the database here.
                CType(DataGridView1.SelectedRows.Item(i).DataBoundItem, DataRowView).Delete()
            Next
            MsgBox(" 删除成功！")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid's current column layout under the table name 导入开单明细, replacing any layout
    ''' saved before.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Try

            Dim arrstr As New ArrayList
            Try


                ' Clearing the old rows first means repeated saves leave exactly one row per
                ' current column.
                arrstr.Add("delete from 自定义字段对应表 where 表名='导入开单明细'")

                For j As Integer = 0 To DataGridView1.Columns.Count - 1

                    ' For a column named 货号 with width 100 shown first, the values are
                    ' ('货号','货号','1','100','导入开单明细','0'). 字段顺序 comes from DisplayIndex, so columns
                    ' the user dragged are saved in their on-screen order.
                    arrstr.Add("insert into 自定义字段对应表 (字段名,转换后列名,是否显示,宽度,表名,字段顺序)values( '" + SqlValue(DataGridView1.Columns.Item(j).Name.ToString) + "','" + SqlValue(DataGridView1.Columns.Item(j).Name.ToString) + "','1','" + DataGridView1.Columns.Item(j).Width.ToString + "','导入开单明细','" & DataGridView1.Columns.Item(j).DisplayIndex & "')")



                Next


                ' The delete and all inserts go in one list, so backTrans2 receives them in this
                ' order. Its return value is not checked before the message.
                objdbole.backTrans2(arrstr)
                MsgBox("保存成功 ！")
            Catch ex As Exception
                ' ErrorInfo reads the exception from objex, so it has to be set before ShowDialog.
                ErrorInfo.objex = ex
                ErrorInfo.ShowDialog()
            End Try
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Opens Frm_zdy on the live grid and the same 表名 value that ToolStripButton12 writes, so that
    ''' form can work on this grid's columns directly.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Dim Frm As New Frm_zdy
        Frm.tableStr = "导入开单明细"
        Frm.dgv = DataGridView1
        If Frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
End Class
