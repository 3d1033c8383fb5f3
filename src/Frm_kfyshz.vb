' A Windows Forms screen that shows rows from 应收款汇总 in DataGridView5 and lets the user search,
' filter by period, select, delete, print, export and relabel columns. Each query path builds SQL
' text, binds the first table returned by objdbole.myds to the grid, and then calls rowcount to
' refresh the two total labels, so rowcount must follow every rebind. The shared isfromsksj flag
' decides whether the pick button returns a 编号 to the caller through objbill or opens Frm_sksj
' itself. Column names pass through SqlName and text values pass through SqlText before they are
' joined into SQL.
Imports System.Data.OleDb

Public Class Frm_kfyshz
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Shared, so a caller sets it on the class before showing the form, and the value persists
    ''' across instances until ToolStripButton1_Click resets it.
    ''' </summary>
    Public Shared isfromsksj As Boolean
    ''' <summary>
    ''' Holds the 编号 of the chosen row after the form closes with OK in pick mode.
    ''' </summary>
    Public objbill As String
    Private Sub Frm_selectSKbill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first load reads 应收款汇总, while search, reset, period and delete later rebind to
        ' 应收款明细表, so the grid's columns can differ after the first query.
        Dim sqlstr As String = "SELECT *  FROM 应收款汇总  "

        DataGridView5.DataSource = objdbole.myds(sqlstr).Tables(0).DefaultView

        rowcount()
        Dim i As Integer
        ' The search-field list is rebuilt from the grid's header texts, so its choices match the
        ' columns the load query returned. 客户名称 is then set as the default text.
        ToolStripComboBox4.Items.Clear()

        For i = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next
        ToolStripComboBox4.Text = "客户名称"
    End Sub
    Private Sub showbillitem()
        Dim objDataBase As New databaseOle
        Select Case objDataBase.ReturnValue("select 项值 from 系统配置 where 编号=10")
            Case "1"
            Case "2"
            Case "3"
            Case "4"
        End Select
    End Sub
    ''' <summary>
    ''' 根据表名转换数据表头
    ''' </summary>
    ''' <param name="Table">从"自定义字段对应表"中取值</param>
    ''' <param name="objdatagridview"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        ' Each 自定义字段对应表 row for the table maps a 字段名 to a header text. If a 字段名 has no matching
        ' grid column, the lookup throws. That ends the loop at that row, and ErrorInfo is shown
        ' with the earlier headers already changed.
        Dim objreader As OleDb.OleDbDataReader = objdbole.myrd("select 字段名,转换后列名 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            While objreader.Read
                objdatagridview.Columns(objreader.GetValue(0).ToString).HeaderText = objreader.GetValue(1)
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' Closing in Finally releases the reader on both the normal path and the error path.
            objreader.Close()

        End Try

    End Function
    Public Sub rowcount()
        Try
            ' When the grid allows adding rows, Rows.Count includes the blank new-row placeholder,
            ' hence the minus one. For example, 5 data rows plus the placeholder give 6 - 1 = 5.
            ToolStripLabel8.Text = DataGridView5.Rows.Count - 1

            Dim i As Integer = 0
            ' The label starts at 0, and each 来往金额 is added with +=. VB's late-bound + turns the
            ' label text back into a number on each pass, so the values accumulate (0 + 12.5 + 7
            ' gives 19.5). If the 来往金额 column is missing, the cell lookup throws and the Catch
            ' shows the message.
            ToolStripLabel5.Text = 0
            For i = 0 To DataGridView5.Rows.Count - 1
                ToolStripLabel5.Text += DataGridView5.Rows(i).Cells("来往金额").Value
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' In pick mode, the current row's 编号 is returned through objbill, and setting DialogResult to
    ''' OK closes the modal form. Otherwise the 编号 is handed to a new Frm_sksj shown modally. With
    ''' no current row the access throws, the empty Catch absorbs it, and nothing happens.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            If isfromsksj = True Then
                objbill = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' Cleared so that a later ordinary opening of the form takes the open-Frm_sksj
                ' path.
                isfromsksj = False

            Else


                Dim frm As New Frm_sksj

                frm.objtobillnum = DataGridView5.CurrentRow.Cells("编号").Value.ToString

                frm.ShowDialog()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 根据表名转换数据表头
    ''' </summary>
    ''' <param name="Table">从"自定义字段对应表"中取值</param>
    ''' <param name="objdatagridview"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeColumn2(ByVal Table As String, ByVal objdatagridview As DataGridView)
        ' Works like ChangeColumn but also applies 是否显示 as Visible and 字段顺序 as DisplayIndex. These
        ' are assigned by implicit conversion, so a value that does not convert, or an order
        ' outside the column range, throws into ErrorInfo and stops at that row.
        Dim objreader As OleDb.OleDbDataReader = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            While objreader.Read
                objdatagridview.Columns(objreader.GetValue(0).ToString).HeaderText = objreader.GetValue(1)
                objdatagridview.Columns(objreader.GetValue(0).ToString).Visible = objreader.GetValue(2)
                objdatagridview.Columns(objreader.GetValue(0).ToString).DisplayIndex = objreader.GetValue(3)
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objreader.Close()

        End Try

    End Function

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Try
            ' The 应收款明细表 row is stamped with 打印时间 as the current time and 打印人 as DataStr.username
            ' before the print form opens. The stamp is therefore written whether or not printing
            ' follows.
            If Not IsNothing(DataGridView5.CurrentRow.Cells("编号").Value) Then
                objdbole.mycmd("update   应收款明细表 set 打印时间='" & Now.ToString & "',打印人='" & SqlText(DataStr.username) & "'  where 编号=" & DataGridView5.CurrentRow.Cells("编号").Value.ToString)
                ' The 编号 is passed to the print step through the shared DataStr.收款收据单号, set before
                ' Frm_printsksj is shown.
                DataStr.收款收据单号 = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                Frm_printsksj.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds to the selection each row whose first cell compares unequal to Nothing. Nothing is
    ''' deselected, so earlier selections remain.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim i As Integer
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
        Dim i As Integer
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = MsgBoxResult.Yes Then
            Try
                Try
                    Dim b As New ArrayList
                    ' Walks the selected rows from last to first and queues two deletes per row,
                    ' both keyed on the first column's value: the 应收款明细表 row, and the 收据明细 lines
                    ' whose 单据编号 matches. With no selection the list stays empty.
                    For i = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                        b.Add("delete from 应收款明细表 where 编号=" & DataGridView5.Item(0, DataGridView5.SelectedRows(i).Index).Value.ToString)
                        b.Add("delete from 收据明细 where 单据编号=" & DataGridView5.Item(0, DataGridView5.SelectedRows(i).Index).Value.ToString)

                    Next
                    ' backTrans2 runs the queued list and reports a Boolean. On True, the grid is
                    ' reloaded from 应收款明细表 with the highest 编号 first, and the totals are
                    ' recomputed.
                    If objdbole.backTrans2(b) = True Then
                        MsgBox("删除成功！")
                        Dim sqlstr As String = "SELECT *  FROM 应收款明细表 order by 编号 desc"
                        DataGridView5.DataSource = objdbole.myds(sqlstr).Tables(0).DefaultView

                        rowcount()
                    Else
                        MsgBox("删除失败！")

                    End If
                Catch ex As Exception
                    Dim s As String = ex.Message.ToString
                    MsgBox(s, MsgBoxStyle.Information, "错误提示！")
                End Try
            Catch ex As Exception
                MsgBox("删除出错，请检查数据！" & vbCr & ex.ToString, _
                MsgBoxStyle.OkOnly, Nothing)

            Finally


            End Try
        End If
    End Sub

    ''' <summary>
    ''' Requires both a field and a search text. When CheckBox1 is checked, the field condition is
    ''' combined with a 单据日期 range taken from DateTimePicker1 and DateTimePicker2, and the start
    ''' must not be after the end.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            If ToolStripComboBox4.Text.Trim = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim = "" Then
                MsgBox("没有输入要查找的内容！")
                Exit Sub
            End If
            Dim sqlstr, str1, sqlstr2 As String


            If CheckBox1.Checked = True Then
                If DateTimePicker1.Value.ToString = "" Then
                    MsgBox("没有输入启始日期！")
                    Exit Sub
                End If
                If DateTimePicker2.Value.ToString = "" Then
                    MsgBox("没有输入结束日期！")
                    Exit Sub
                End If
                If DateTimePicker2.Value.Date < DateTimePicker1.Value.Date Then
                    MsgBox("输入启始日期应当小于结束日期！")
                    Exit Sub
                End If


                sqlstr = " SELECT *  FROM 应收款明细表"
                ' 编号 is compared as a number. CLng throws on non-numeric text, and the Catch
                ' then reports it and leaves the grid as it was.
                If ToolStripComboBox4.Text.Trim.ToString = "编号" Then
                    ' When both pickers fall on the same day, format(单据日期,'yyyy-mm-dd') is
                    ' compared to that one date. Otherwise the range runs from the start date up
                    ' to, but not including, the day after the end date, so the whole end day
                    ' counts. For example, days 1 to 5 of a month give >= day 1 and < day 6.
                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        str1 = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " = " & CLng(ToolStripTextBox1.Text.Trim) & " and  format(单据日期,'yyyy-mm-dd')=#" & DateTimePicker1.Value.ToShortDateString & "#"
                    Else


                        str1 = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " = " & CLng(ToolStripTextBox1.Text.Trim) & " and 单据日期 >=#" & DateTimePicker1.Value.ToString("yyyy-MM-dd") & "# and 单据日期<#" & DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") & "#"
                    End If

                Else
                    If DateTimePicker2.Value.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
                        ' Fields other than 编号 match by substring with like '%text%', with the
                        ' text's quotes doubled by SqlText.
                        str1 = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " like '%" & SqlText(ToolStripTextBox1.Text.Trim) & "%' and   format(单据日期,'yyyy-mm-dd')=#" & DateTimePicker1.Value.ToShortDateString & "#"
                    Else
                        str1 = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " like '%" & SqlText(ToolStripTextBox1.Text.Trim) & "%' and 单据日期 >=#" & DateTimePicker1.Value.ToString("yyyy-MM-dd") & "# and 单据日期<#" & DateTimePicker2.Value.Date.AddDays(1).ToString("yyyy-MM-dd") & "#"
                    End If

                End If

                sqlstr &= str1
                DataGridView5.DataSource = objdbole.myds(sqlstr).Tables(0).DefaultView

            Else
                ' Without the date range, only the field condition is applied.
                sqlstr2 = " SELECT *  FROM 应收款明细表"
                If ToolStripComboBox4.Text.Trim.ToString = "编号" Then
                    sqlstr = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " = " & CLng(ToolStripTextBox1.Text.Trim) & ""
                Else
                    sqlstr = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " like '%" & SqlText(ToolStripTextBox1.Text.Trim) & "%'"
                End If
                sqlstr2 &= sqlstr
                DataGridView5.DataSource = objdbole.myds(sqlstr2).Tables(0).DefaultView
            End If

            rowcount()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads all of 应收款明细表 with no condition, discarding any search or period filter. Errors are
    ''' absorbed silently.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Try
            Dim sqlstr, str1 As String
            sqlstr = " SELECT *  FROM 应收款明细表"
            str1 = ""
            sqlstr &= str1

            DataGridView5.DataSource = objdbole.myds(sqlstr).Tables(0).DefaultView

            rowcount()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' The whole grid is handed to objdbole.DatagridViewToExcel.
        objdbole.DatagridViewToExcel(DataGridView5)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' A fixed file name in the temp folder is reused on every export. Any earlier copy is
        ' deleted first, and a failed delete is ignored.
        Dim fileUrl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            System.IO.File.Delete(fileUrl)
        Catch

        End Try
        Try
            Dim ds As DataSet = New DataSet()
            ' The grid is converted to a DataTable, written as a sheet named URL, and then opened
            ' with the system's default handler for .xls through Process.Start.
            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), _
                fileUrl, "URL")
            System.Diagnostics.Process.Start(fileUrl)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub DataGridView5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellContentClick

    End Sub

    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Combines a period chosen in ComboBox1 with the optional field search. sqlstr1 holds the
    ''' field condition with a leading "and", so it can follow a period's where clause. 全部 instead
    ''' builds its own where clause from the same search, or no condition at all.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Try


            Dim str As String
            Dim sqlstr As String
            Dim sqlstr1 As String
            Dim str1 As String
            Dim sqlstr2 As String

            str = " SELECT *  FROM 应收款明细表 "

            sqlstr = ""
            sqlstr1 = ""

            If ToolStripTextBox1.Text.Trim <> "" Then
                If ToolStripComboBox4.Text.Trim <> "" Then
                    If ToolStripComboBox4.Text.Trim.ToString = "编号" Then
                        sqlstr1 = " and " & SqlName(ToolStripComboBox4.Text.Trim) & " = " & CLng(ToolStripTextBox1.Text.Trim) & ""
                    Else
                        sqlstr1 = " and " & SqlName(ToolStripComboBox4.Text.Trim) & " like '%" & SqlText(ToolStripTextBox1.Text.Trim) & "%'"
                    End If

                End If
            End If

            Select Case ComboBox1.Text.Trim
                Case "全部"
                    If ToolStripComboBox4.Text.Trim <> "" Then
                        If ToolStripTextBox1.Text.Trim <> "" Then
                            If ToolStripComboBox4.Text.Trim.ToString = "编号" Then
                                sqlstr = " where " & SqlName(ToolStripComboBox4.Text.Trim) & " = " & CLng(ToolStripTextBox1.Text.Trim) & ""
                            Else
                                sqlstr = " where  " & SqlName(ToolStripComboBox4.Text.Trim) & " like '%" & SqlText(ToolStripTextBox1.Text.Trim) & "%'"
                            End If
                        End If
                    End If


                Case "今日"
                    ' 今日 matches the year, month and day of Now separately against 单据日期.
                    sqlstr = " where year(单据日期) =" & Now.Year.ToString & " and month(单据日期) =" & Now.Month.ToString & " and day(单据日期) =" & Now.Day.ToString & sqlstr1
                Case "上月"
                    ' AddMonths(-1) carries the year back as well, so in January this selects
                    ' month 12 of the previous year.
                    sqlstr = " where year(单据日期) =" & Now.AddMonths(-1).Year.ToString & " and month(单据日期) =" & Now.AddMonths(-1).Month.ToString & sqlstr1
                Case "本月"
                    sqlstr = " where year(单据日期) =" & Now.Year.ToString & " and month(单据日期) =" & Now.Month.ToString & sqlstr1
                Case "上年"
                    sqlstr = " where year(单据日期) =" & (Now.Year - 1).ToString & sqlstr1
                Case "本年"
                    sqlstr = " where year(单据日期)  =" & (Now.Year).ToString & sqlstr1
            End Select
            ' Any ComboBox1 text not listed leaves sqlstr empty and loads every row. Errors,
            ' including a 编号 search that is not numeric, are absorbed, and the grid is left as it
            ' was.
            Try
                str &= sqlstr
                DataGridView5.DataSource = objdbole.myds(str).Tables(0).DefaultView

                rowcount()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Wraps a column name in brackets after removing every ], so a]b becomes [ab].
    ''' </summary>
    Private Function SqlName(ByVal name As String) As String
        Return "[" & Replace(name, "]", "") & "]"
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. it's
    ''' becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Opens Frm_zdy for the 客户应收汇总 settings of this grid. On OK, ChangeColumn2 reapplies the
    ''' stored headers, visibility and order.
    ''' </summary>
    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "客户应收汇总"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn2("客户应收汇总", DataGridView5)
        End If
    End Sub
End Class
