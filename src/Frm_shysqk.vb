' Lists receivable detail rows from 应收款明细表, newest 编号 first, and lets the user filter them by a
' chosen column, a date range or a period preset, with the row count and summed 应收金额 shown in
' toolbar labels. Each load, search, reset, preset change or successful delete rebinds
' DataGridView5 to a fresh query through objdbole and then calls rowcount to refresh the totals.
' The shared isfromsksj flag decides whether the open button hands the chosen 编号 back to a caller
' through objbill or opens Frm_sksj on it. Delete, print, export and column customisation act on
' the current or selected grid rows. Typed search values pass through SqlText, SqlName or
' SqlNumber before they are spliced into SQL text.
Imports System.Data.OleDb

Public Class Frm_shysqk
    ''' <summary>
    ''' Single database helper used by every query, command and export in this form.
    ''' </summary>
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Shared rather than per instance, so a caller sets it on the class before showing the form;
    ''' ToolStripButton1 clears it after one hand-back.
    ''' </summary>
    Public Shared isfromsksj As Boolean
    ''' <summary>
    ''' Holds the chosen 编号 as text once the form has closed with OK.
    ''' </summary>
    Public objbill As String
    Private Sub Frm_selectSKbill_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sql As String = "SELECT *  FROM 应收款明细表 order by 编号 desc"

        DataGridView5.DataSource = objdbole.myds(sql).Tables(0).DefaultView
        rowcount()
        ' The search column list is built from the grid's header texts, and those texts later
        ' become SQL column names through SqlName; 客户名称 is the default choice.
        ToolStripComboBox4.Items.Clear()
        For i As Integer = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim())
        Next
        ToolStripComboBox4.Text = "客户名称"

    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Brackets the name and doubles any closing bracket inside it, so a]b becomes [a]]b].
    ''' </summary>
    Private Function SqlName(ByVal value As String) As String
        Return "[" & Replace(value, "]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Numeric text passes through unchanged and anything else becomes NULL, so "12" gives 编号 = 12
    ''' while "abc" gives 编号 = NULL, which matches no rows.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        If IsNumeric(value) Then
            Return value
        End If
        Return "NULL"
    End Function
    Private Sub showbillitem()
        Dim objdb As New databaseOle
        Dim flag As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=10")
        If flag = "1" Then
        ElseIf flag = "2" Then

        ElseIf flag = "3" Then

        ElseIf flag = "4" Then

        End If
    End Sub
    ''' <summary>
    ''' Reads the header mappings stored for the table in 自定义字段对应表 and renames each listed grid
    ''' column to its 转换后列名. If a mapping names a column the grid lacks, an exception ends the loop
    ''' and ErrorInfo is shown; the reader is closed in either case.
    ''' </summary>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim objrd As OleDbDataReader = objdbole.myrd("select 字段名,转换后列名 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            Do While objrd.Read
                objdatagridview.Columns(objrd.GetValue(0).ToString()).HeaderText = objrd.GetValue(1)
            Loop
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objrd.Close()
        End Try

    End Function
    ''' <summary>
    ''' Label8 shows one less than Rows.Count. Label5 starts at 0 and adds each row's 应收金额, relying
    ''' on late-bound + to turn the label text and the cell value into numbers. A value that cannot
    ''' be converted raises an error, which is shown in a message box and leaves the sum gathered so
    ''' far in the label.
    ''' </summary>
    Public Sub rowcount()
        Try
            ToolStripLabel8.Text = DataGridView5.Rows.Count - 1
            Dim i As Integer
            ToolStripLabel5.Text = 0
            For i = 0 To DataGridView5.Rows.Count - 1
                ToolStripLabel5.Text = ToolStripLabel5.Text + DataGridView5.Rows(i).Cells("应收金额").Value
            Next


        Catch ex As Exception

            MessageBox.Show(ex.Message.ToString)

        End Try
    End Sub
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click



        Try
            ' When opened for Frm_sksj, the form returns the chosen 编号 through objbill, set
            ' before DialogResult closes the modal form. The shared flag is cleared so the next
            ' opening goes to the editor. A missing CurrentRow is swallowed.
            If isfromsksj Then
                objbill = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                DialogResult = Windows.Forms.DialogResult.OK
                isfromsksj = False
            Else
                Dim fm As New Frm_sksj
                fm.objtobillnum = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                fm.ShowDialog()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Like ChangeColumn, but also applies 是否显示 to Visible and 字段顺序 to DisplayIndex, relying on
    ''' implicit conversion of the reader values. A failed conversion or an unknown column stops the
    ''' remaining mappings from being applied.
    ''' </summary>
    Public Function ChangeColumn2(ByVal Table As String, ByVal objdatagridview As DataGridView)

        Dim objrd As OleDbDataReader = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            Do While objrd.Read
                objdatagridview.Columns(objrd.GetValue(0).ToString()).HeaderText = objrd.GetValue(1)
                objdatagridview.Columns(objrd.GetValue(0).ToString()).Visible = objrd.GetValue(2)
                objdatagridview.Columns(objrd.GetValue(0).ToString()).DisplayIndex = objrd.GetValue(3)
            Loop
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objrd.Close()
        End Try


    End Function

    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        Try
            ' The print time and user are written to the row first. The 编号 then reaches
            ' Frm_printsksj only through the shared DataStr.收款收据单号, so it must be set before Show.
            ' 编号 goes into the SQL unquoted, as a number.
            If Not IsNothing(DataGridView5.CurrentRow.Cells("编号").Value) Then

                objdbole.mycmd("update   应收款明细表 set 打印时间='" & Now.ToString & "',打印人='" & SqlText(DataStr.username) & "'  where 编号=" & DataGridView5.CurrentRow.Cells("编号").Value.ToString)

                DataStr.收款收据单号 = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                Frm_printsksj.Show()

            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click

        Try
            Dim i As Integer
            For i = 0 To DataGridView5.RowCount - 1
                ' Selects each row whose first cell holds a value, so rows with an empty first
                ' cell stay unselected.
                If DataGridView5.Rows(i).Cells(0).Value <> Nothing Then
                    DataGridView5.Rows(i).Selected = True
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message.ToString)

        End Try
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = vbYes Then

            Try
                Try
                    ' Two commands are built for each selected row: one deletes the 应收款明细表 row and
                    ' the other deletes its 收据明细 lines by 单据编号. Both read the id from column 0, so
                    ' that column must hold 编号.
                    Dim objcmd As New ArrayList
                    Dim i As Integer
                    For i = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                        objcmd.Add("delete from 应收款明细表 where 编号=" & DataGridView5(0, DataGridView5.SelectedRows(i).Index).Value.ToString)
                        objcmd.Add("delete from 收据明细 where 单据编号=" & DataGridView5(0, DataGridView5.SelectedRows(i).Index).Value.ToString)
                    Next


                    ' The whole command list goes to backTrans2 in one call. On success the grid
                    ' is reloaded with the unfiltered, newest-first query, so any active search is
                    ' dropped.
                    If objdbole.backTrans2(objcmd) Then
                        MsgBox("删除成功！")


                        Dim sql As String = "SELECT *  FROM 应收款明细表 order by 编号 desc"
                        DataGridView5.DataSource = objdbole.myds(sql).Tables(0).DefaultView
                        rowcount()
                    Else
                        MsgBox("删除失败！")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")

                End Try

            Catch ex As Exception
                MsgBox("删除出错，请检查数据！" & vbCr & ex.ToString)
            Finally
            End Try
        End If
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            Dim objstr As String
            Dim objstr2 As String
            Dim objstr3 As String
            Dim objstr4 As String

            If ToolStripComboBox4.Text.Trim() = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim() = "" Then
                MsgBox("没有输入要查找的内容！")
                Exit Sub

            End If

            ' The date limits apply only when CheckBox1 is ticked; otherwise only the column and
            ' text filter is used.
            If CheckBox1.Checked Then
                If DateTimePicker1.Value.ToString = "" Then
                    MsgBox("没有输入启始日期！")
                    Exit Sub
                End If
                If DateTimePicker2.Value.ToString = "" Then
                    MsgBox("没有输入结束日期！")
                    Exit Sub
                End If
                ' An end date earlier than the start date is rejected, while equal dates are
                ' accepted and take the single-day branch below.
                If DateTimePicker2.Value.Date < DateTimePicker1.Value.Date Then
                    MsgBox("输入启始日期应当小于结束日期！")
                    Exit Sub
                End If

                objstr3 = " SELECT *  FROM 应收款明细表"


                ' 编号 is matched exactly through SqlNumber. Other columns use LIKE '%text%', e.g. 张
                ' on 客户名称 gives [客户名称] like '%张%'.
                If ToolStripComboBox4.Text.Trim().ToString = "编号" Then

                    ' When both pickers show the same day, the formatted 单据日期 is compared with the
                    ' picker's short date string. Otherwise the range runs from the start day to
                    ' midnight after the end day, so start day 2 and end day 5 give >= day 2 and <
                    ' day 6, which includes all of day 5.
                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        objstr = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " = " + SqlNumber(ToolStripTextBox1.Text.Trim()) + " and  format(单据日期,'yyyy-mm-dd')=#" + DateTimePicker1.Value.ToShortDateString() + "#"
                    Else
                        objstr = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " = " + SqlNumber(ToolStripTextBox1.Text.Trim()) + " and 单据日期 >=#" + DateTimePicker1.Value.ToString("yyyy-MM-dd") + "# and 单据日期<#" + DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") + "#"
                    End If
                Else

                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        objstr = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " like '%" + SqlText(ToolStripTextBox1.Text.Trim()) + "%' and   format(单据日期,'yyyy-mm-dd')=#" + DateTimePicker1.Value.ToShortDateString() + "#"
                    Else
                        objstr = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " like '%" + SqlText(ToolStripTextBox1.Text.Trim()) + "%' and 单据日期 >=#" + DateTimePicker1.Value.ToString("yyyy-MM-dd") + "# and 单据日期<#" + DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") + "#"
                    End If
                End If
                objstr3 = objstr3 + objstr
                DataGridView5.DataSource = objdbole.myds(objstr3).Tables(0).DefaultView
            Else
                objstr4 = " SELECT *  FROM 应收款明细表"

                If ToolStripComboBox4.Text.Trim().ToString = "编号" Then
                    objstr2 = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " = " + SqlNumber(ToolStripTextBox1.Text.Trim()) + ""
                Else
                    objstr2 = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " like '%" + SqlText(ToolStripTextBox1.Text.Trim()) + "%'"
                End If
                objstr4 = objstr4 + objstr2
                DataGridView5.DataSource = objdbole.myds(objstr4).Tables(0).DefaultView
            End If
            rowcount()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every row with no ORDER BY, unlike the newest-first query used on load and after a
    ''' delete.
    ''' </summary>
    Private Sub ToolStripButton13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton13.Click
        Try
            Dim objstr As String
            Dim objstr5 As String = " SELECT *  FROM 应收款明细表"
            objstr = ""
            objstr5 = objstr5 + objstr
            DataGridView5.DataSource = objdbole.myds(objstr5).Tables(0).DefaultView
            rowcount()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton11.Click
        objdbole.DatagridViewToExcel(DataGridView5)
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click


        ' The export always targets the same temp file, so an earlier copy is deleted first. A
        ' failed delete, such as when the file is still open, is ignored and the export then
        ' reports its own error. Process.Start opens the result with the program associated with
        ' .xls.
        Dim pathurl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")

        Try

            System.IO.File.Delete(pathurl)

        Catch
        End Try

        Try
            Dim ds As New DataSet

            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), pathurl, "URL")
            Process.Start(pathurl)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    Private Sub DataGridView5_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellContentClick

    End Sub

    Private Sub ToolStripButton5_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a 单据日期 condition for the chosen period. A search condition is appended with "and"
    ''' only when both a column and search text are present. 全部 uses the search alone as the WHERE
    ''' clause. A preset matching no case leaves the clause empty, so every row is listed.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Dim objstr As String
            Dim objstr3 As String
            Dim objstr4 As String

            objstr3 = " SELECT *  FROM 应收款明细表 "
            objstr4 = ""
            objstr = ""
            If ToolStripTextBox1.Text.Trim() <> "" Then
                If ToolStripComboBox4.Text.Trim() <> "" Then
                    If ToolStripComboBox4.Text.Trim().ToString = "编号" Then
                        objstr = " and " + SqlName(ToolStripComboBox4.Text.Trim()) + " = " + SqlNumber(ToolStripTextBox1.Text.Trim()) + ""
                    Else
                        objstr = " and " + SqlName(ToolStripComboBox4.Text.Trim()) + " like '%" + SqlText(ToolStripTextBox1.Text.Trim()) + "%'"
                    End If

                End If
            End If
            Select Case ComboBox1.Text.Trim()
                Case "全部"
                    If ToolStripComboBox4.Text.Trim() <> "" Then
                        If ToolStripTextBox1.Text.Trim() <> "" Then
                            If ToolStripComboBox4.Text.Trim().ToString = "编号" Then
                                objstr4 = " where " + SqlName(ToolStripComboBox4.Text.Trim()) + " = " + SqlNumber(ToolStripTextBox1.Text.Trim()) + ""
                            Else
                                objstr4 = " where  " + SqlName(ToolStripComboBox4.Text.Trim()) + " like '%" + SqlText(ToolStripTextBox1.Text.Trim()) + "%'"
                            End If
                        End If
                    End If

                Case "今日"

                    ' Compares the year, month and day parts of 单据日期 with the current date's
                    ' parts, so the time of day is ignored.
                    objstr4 = " where year(单据日期) =" & Now.Year.ToString & " and month(单据日期) =" & Now.Month.ToString & " and day(单据日期) =" & Now.Day.ToString & objstr


                Case "上月"
                    ' AddMonths(-1) handles the year boundary, so in month 1 of year Y the filter
                    ' becomes year Y-1 and month 12.
                    Dim lastMonth As Date = Now.AddMonths(-1)
                    objstr4 = " where year(单据日期) =" & lastMonth.Year.ToString & " and month(单据日期) =" & lastMonth.Month.ToString & objstr
                Case "本月"
                    objstr4 = " where year(单据日期) =" & Now.Year.ToString & " and month(单据日期) =" & Now.Month.ToString & objstr
                Case "上年"
                    objstr4 = " where year(单据日期) =" & (Now.Year - 1).ToString & objstr
                Case "本年"
                    objstr4 = " where year(单据日期)  =" & Now.Year.ToString & objstr
            End Select

            Try

                objstr3 = objstr3 + objstr4

                DataGridView5.DataSource = objdbole.myds(objstr3).Tables(0).DefaultView
                rowcount()
            Catch ex As Exception
            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Frm_zdy receives the table key 送货应收情况 and the grid. After it closes with OK, ChangeColumn2
    ''' reapplies that key's rows from 自定义字段对应表 to the grid.
    ''' </summary>
    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "送货应收情况"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn2("送货应收情况", DataGridView5)
        End If
    End Sub
End Class
