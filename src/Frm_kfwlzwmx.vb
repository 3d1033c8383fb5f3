' Lists customer account transactions in a grid and lets the user search, filter by period,
' select, print, delete, export and relabel the rows. The form loads the ledger table 客户往来帐务明细 on
' start, while the search, period, refresh and delete actions requery 应收款明细表. Every query goes
' through the databaseOle instance in objdbole, and each reload of the grid is followed by
' rowcount so the count and total labels stay current. SearchField and SearchNumber build the
' WHERE clauses of the search and period handlers, checking the chosen column against the combo
' box and parsing numbers.
Imports System.IO

Public Class Frm_kfwlzwmx
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared query helper for every handler here; each grid reload, command and reader comes from
    ''' this one instance.
    ''' </summary>
    Private objdbole As New databaseOle

    Private Sub Frm_selectSKbill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objsql As String
        objsql = "SELECT 编号	,客户编号,客户名称,单据日期,单据号码,发生类型,发生方式,操作员,上次金额,发生金额,结余金额,备注  FROM 客户往来帐务明细  "
        ' The grid is bound to the DataTable's DefaultView, so the column names read back later
        ' (编号, 发生金额) are the SELECT's column names.
        DataGridView5.DataSource = objdbole.myds(objsql).Tables(0).DefaultView
        rowcount()

        ' Column headers become the searchable field list, which SearchField later uses as its
        ' whitelist, so this must run after the grid is bound.
        ToolStripComboBox4.Items.Clear()
        '加载可查找的字段
        For i = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim())
        Next

        ' Defaults the search field to the customer name column.
        ToolStripComboBox4.Text = "客户名称"

    End Sub


    Private Sub showbillitem()
        Dim objdbole As New databaseOle

        Dim sthead As String = objdbole.ReturnValue("select 项值 from 系统配置 where 编号=10")
        If sthead = "1" Then


        ElseIf sthead = "2" Then
            Return
        ElseIf sthead = "3" Then
            Return
        ElseIf sthead = "4" Then


        End If

    End Sub


    ''' <summary>
    ''' Renames grid headers from 自定义字段对应表 rows for the given table, with field name in column 0 and
    ''' display name in column 1. A field name that is not a grid column throws inside the loop,
    ''' which stops the renaming and shows the ErrorInfo dialog.
    ''' </summary>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim rd As OleDb.OleDbDataReader
        rd = objdbole.myrd("select 字段名,转换后列名 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "'")
        Try
            While rd.Read()
                objdatagridview.Columns(rd.GetValue(0).ToString()).HeaderText = rd.GetValue(1)
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' Closing in Finally releases the reader whether the loop ends normally or through the
            ' error dialog.
            rd.Close()
        End Try
    End Function


    Public Sub rowcount()
        Try

            ' Subtracts one for the grid's blank new-row line, so a grid showing 10 data rows plus
            ' the new row reports 10.
            ToolStripLabel8.Text = DataGridView5.Rows.Count - 1

            Dim cc As Integer = 0
            ' The total restarts at "0" on each call, and each row's 发生金额 cell is applied with +=
            ' only when that column exists. On the 应收款明细表 views it may not, and the label stays
            ' "0".
            ToolStripLabel5.Text = CStr(0)
            For i As Integer = 0 To DataGridView5.Rows.Count - 1
                If DataGridView5.Columns.Contains("发生金额") Then ToolStripLabel5.Text += DataGridView5.Rows(i).Cells("发生金额").Value
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Receives the chosen row's 编号 when the form is used as a picker, for the caller to read after
    ''' the dialog closes with OK.
    ''' </summary>
    Public objbill As String
    ''' <summary>
    ''' Shared flag set by a caller before opening this form; it switches the open button between
    ''' returning a choice and opening a receipt.
    ''' </summary>
    Public Shared isfromsksj As Boolean
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' In picker mode the flag is cleared after use, so the next opening of the form
            ' behaves as a browser unless the caller sets it again. Errors such as having no
            ' current row are swallowed silently.
            If isfromsksj = True Then
                objbill = DataGridView5.CurrentRow.Cells("编号").Value.ToString()
                DialogResult = System.Windows.Forms.DialogResult.OK
                isfromsksj = False
            Else
                Dim objfrm As New Frm_sksj
                objfrm.objtobillnum = DataGridView5.CurrentRow.Cells("编号").Value.ToString()
                objfrm.ShowDialog()
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Like ChangeColumn, but each mapping row also sets the column's visibility (column 2) and
    ''' display position (column 3). The values are assigned as read, so they must convert to
    ''' Boolean and Integer.
    ''' </summary>
    Public Function ChangeColumn2(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim rd As OleDb.OleDbDataReader
        rd = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "'")
        Try
            While rd.Read()
                objdatagridview.Columns(rd.GetValue(0).ToString()).HeaderText = rd.GetValue(1)
                objdatagridview.Columns(rd.GetValue(0).ToString()).Visible = rd.GetValue(2)
                objdatagridview.Columns(rd.GetValue(0).ToString()).DisplayIndex = rd.GetValue(3)
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            rd.Close()
        End Try
    End Function


    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Try

            ' Prints only when the current row has a 编号. The print time and user are stamped
            ' before the print form opens, and the number is passed through DataStr.收款收据单号, which
            ' Frm_printsksj reads.
            If Not IsNothing(DataGridView5.CurrentRow.Cells("编号").Value) Then
                objdbole.mycmd("update   应收款明细表 set 打印时间='" + Now.ToString() + "',打印人='" + DataStr.username + "'  where 编号=" + DataGridView5.CurrentRow.Cells("编号").Value.ToString())
                DataStr.收款收据单号 = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                Frm_printsksj.Show()

            End If


        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' Selects every row whose first cell has a value, which leaves out the blank new-row
            ' line.
            For i = 0 To DataGridView5.RowCount - 1
                If DataGridView5.Rows(i).Cells(0).Value <> Nothing Then
                    DataGridView5.Rows(i).Selected = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The presence of 发生金额 marks the ledger view loaded at start, and deletion is refused
        ' there.
        If DataGridView5.Columns.Contains("发生金额") Then
            MsgBox("当前显示的是往来帐务明细，不能删除！")
            Exit Sub
        End If
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = MsgBoxResult.Yes Then
            Try
                Try
                    Dim objarr As New ArrayList
                    ' Walks the selection from last to first and queues two deletes per row: the
                    ' 应收款明细表 record and its 收据明细 lines. Both are keyed by the grid's first column,
                    ' taken as 编号.
                    For i = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                        objarr.Add("delete from 应收款明细表 where 编号=" + DataGridView5(0, DataGridView5.SelectedRows(i).Index).Value.ToString())

                        objarr.Add("delete from 收据明细 where 单据编号=" + DataGridView5(0, DataGridView5.SelectedRows(i).Index).Value.ToString())

                    Next
                    ' The whole batch goes to backTrans2 at once, and the grid is reloaded only
                    ' when it returns True.
                    If objdbole.backTrans2(objarr) = True Then
                        MsgBox("删除成功！")
                        ' After a delete the full table is shown newest first, which drops any
                        ' active search filter.
                        Dim myStr As String = "SELECT *  FROM 应收款明细表 order by 编号 desc"
                        DataGridView5.DataSource = objdbole.myds(myStr).Tables(0).DefaultView
                        rowcount()

                    Else
                        MsgBox("删除失败！")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")
                Finally

                End Try
            Catch ex As Exception
                MsgBox("删除出错，请检查数据！" + vbCr + ex.ToString)
            End Try

        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            If ToolStripComboBox4.Text.Trim() = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim() = "" Then
                MsgBox("没有输入要查找的内容！")
                Exit Sub
            End If
            Dim str As String
            Dim str1 As String
            ' With the date box ticked, the text search is combined with a date condition on 单据日期.
            If CheckBox1.Checked = True Then
                If DateTimePicker1.Value.ToString = "" Then
                    MsgBox("没有输入启始日期！")
                    Exit Sub
                End If
                If DateTimePicker2.Value.ToString = "" Then
                    MsgBox("没有输入结束日期！")
                    Exit Sub
                End If

                ' The dates are compared without time, so a start and end on the same day pass
                ' this check.
                If DateTimePicker2.Value.Date < DateTimePicker1.Value.Date Then
                    MsgBox("输入启始日期应当小于结束日期！")
                    Exit Sub
                End If

                str1 = " SELECT *  FROM 应收款明细表"
                ' The 编号 column is matched exactly as a number; any other column is matched as a
                ' substring with quotes doubled.
                If Not ToolStripComboBox4.Text.Trim().ToString() = "编号" Then
                    ' Same day on both pickers matches that single day through format(); otherwise
                    ' the range is half-open. An end on day 5 becomes < day 6, so all of day 5 is
                    ' kept even when times are stored.
                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        str = " where " + SearchField() + " like '%" + ToolStripTextBox1.Text.Trim().Replace("'", "''") + "%' and " + "  format(单据日期,'yyyy-mm-dd')=#" + DateTimePicker1.Value.ToShortDateString + "#"
                    Else
                        str = " where " + SearchField() + " like '%" + ToolStripTextBox1.Text.Trim().Replace("'", "''") + "%' and " + "单据日期 >=#" + DateTimePicker1.Value.ToString("yyyy-MM-dd") + "# and 单据日期<#" + DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") + "#"
                    End If
                Else
                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        str = " where " + SearchField() + " = " + SearchNumber() + " and " + " format(单据日期,'yyyy-mm-dd')=#" + DateTimePicker1.Value.ToShortDateString + "#"
                    Else
                        str = " where " + SearchField() + " = " + SearchNumber() + " and " + "单据日期 >=#" + DateTimePicker1.Value.ToString("yyyy-MM-dd") + "# and 单据日期<#" + DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") + "#"
                    End If


                End If
                str1 = str1 + str

                DataGridView5.DataSource = objdbole.myds(str1).Tables(0).DefaultView
            Else
                Dim s As String
                Dim Str2 As String = " SELECT *  FROM 应收款明细表"
                If Not ToolStripComboBox4.Text.Trim().ToString() = "编号" Then
                    s = " where " + SearchField() + " like '%" + ToolStripTextBox1.Text.Trim().Replace("'", "''") + "%'"
                Else
                    s = " where " + SearchField() + " = " + SearchNumber() + ""
                End If
                Str2 += s
                DataGridView5.DataSource = objdbole.myds(Str2).Tables(0).DefaultView
            End If
            ' Recounts after either branch. Errors from SearchField, SearchNumber or the query all
            ' land in the catch below as a message box.
            rowcount()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every filter by reloading all of 应收款明细表.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Try
            Dim str As String
            Dim str1 As String = " SELECT *  FROM 应收款明细表"
            str = ""
            str1 += str
            DataGridView5.DataSource = objdbole.myds(str1).Tables(0).DefaultView
            rowcount()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        objdbole.DatagridViewToExcel(DataGridView5)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Dim fileurl As String
        ' A fixed temp file name, so each export overwrites the previous one. The delete failure
        ' is ignored, for example when the old file is still open.
        fileurl = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            File.Delete(fileurl)
        Catch ex As Exception

        End Try
        Try
            Dim obj As New DataSet
            ' Converts the grid's contents to a DataTable, writes it as a sheet named URL and
            ' opens the file with the system's handler for .xls.
            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), fileurl, "URL")
            Process.Start(fileurl)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub DataGridView5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellContentClick

    End Sub

    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Dim str As String
            Dim searchitem As String
            Dim str0 As String

            str0 = " SELECT *  FROM 应收款明细表 "
            searchitem = ""
            str = ""
            ' The text search is pre-built as an " and ..." suffix so each dated period can append
            ' it. 全部 builds its own " where ..." instead, because it has no date condition.
            If Not ToolStripTextBox1.Text.Trim() = "" Then
                If Not ToolStripComboBox4.Text.Trim() = "" Then
                    If ToolStripComboBox4.Text.Trim().ToString() = "编号" Then
                        searchitem = " and " + SearchField() + " = " + SearchNumber() + ""
                    Else
                        searchitem = " and " + SearchField() + " like '%" + ToolStripTextBox1.Text.Trim().Replace("'", "''") + "%'"
                    End If
                End If
            End If

            ' Any text not listed leaves str empty, so the whole table is shown.
            Select Case ComboBox1.Text.Trim()
                Case "全部"
                    If Not ToolStripComboBox4.Text.Trim() = "" Then
                        If Not ToolStripTextBox1.Text.Trim() = "" Then
                            If ToolStripComboBox4.Text.Trim().ToString() = "编号" Then
                                str = " where " + SearchField() + " = " + SearchNumber() + ""

                            Else
                                str = " where  " + SearchField() + " like '%" + ToolStripTextBox1.Text.Trim().Replace("'", "''") + "%'"

                            End If


                        End If
                    End If
                Case "今日"
                    str = " where year(单据日期) =" + Now.Year.ToString() + " and month(单据日期) =" + Now.Month.ToString() + " and day(单据日期) =" + Now.Day.ToString() + searchitem
                Case "上月"
                    ' AddMonths handles the year boundary: run in January, lastMonth is December
                    ' of the previous year, and both year and month come from it.
                    Dim lastMonth As Date = Now.AddMonths(-1)
                    str = " where year(单据日期) =" + lastMonth.Year.ToString() + " and month(单据日期) =" + lastMonth.Month.ToString() + searchitem
                Case "本月"
                    str = " where year(单据日期) =" + Now.Year.ToString() + " and month(单据日期) =" + (Now.Month).ToString() + searchitem
                Case "上年"
                    str = " where year(单据日期) =" + (Now.Year - 1).ToString() + searchitem
                Case "本年"
                    str = " where year(单据日期)  =" + Now.Year.ToString() + searchitem

            End Select
            Try
                str0 = str0 + str

                DataGridView5.DataSource = objdbole.myds(str0).Tables(0).DefaultView
                rowcount()
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the selected search column in square brackets. A name that is not one of the grid's
    ''' headers, or that contains a bracket, throws ArgumentException, so only listed columns reach
    ''' the SQL.
    ''' </summary>
    Private Function SearchField() As String
        Dim name As String = ToolStripComboBox4.Text.Trim()
        If Not ToolStripComboBox4.Items.Contains(name) OrElse name.IndexOfAny(New Char() {"["c, "]"c}) >= 0 Then
            Throw New ArgumentException(name)
        End If
        Return "[" & name & "]"
    End Function

    Private Function SearchNumber() As String
        ' Parses the search text as a whole Long in invariant culture and writes it back the same
        ' way, so "007" becomes "7". Decimals or letters throw FormatException, and values beyond
        ' Long throw OverflowException.
        Return Long.Parse(ToolStripTextBox1.Text.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Opens the column-customising dialog for the ledger table with this grid. Only when it
    ''' returns OK are headers, visibility and order reapplied from the saved mapping.
    ''' </summary>
    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "客户往来帐务明细"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn2("客户往来帐务明细", DataGridView5)
        End If
    End Sub
End Class
