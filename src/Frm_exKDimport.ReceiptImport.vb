' Turns rows of a spreadsheet into receipt records and saves them to the 收款收据 table. Each field
' has a mapping combo box whose text picks the value's source: a spreadsheet column written as
' "[name]", a generated number, the current time, or literal text. Button4 (or ToolStripButton6)
' must fill DataGridView5 before ToolStripButton7 saves it. Saving builds one INSERT per grid row,
' using the column header texts as table column names, and hands the whole list to
' objdb.backTrans2. The grid can also be trimmed, bulk-selected or exported to a temporary .xls
' file.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class Frm_exKDimport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out one field for row i from the combo's text, checking in order: "[系统自动生成]",
    ''' "[当前日期]", empty, bracketed column name, then literal text. On any exception it returns
    ''' objstr unchanged. Button4 passes in the previous row's value, so that value is carried
    ''' forward.
    ''' </summary>
    Public Function setvalue(ByVal objcom As System.Windows.Forms.ComboBox, ByVal objstr As String, ByVal i As Integer, ByVal dt As DataTable) As String
        Try
            Dim strvalue As String = objcom.Text.Trim
            If strvalue = "[系统自动生成]" Then
                If objcom.Name = "Com_djhm" Then
                    ' Bill numbers ignore objcom and always use Com_djhm's own settings through
                    ' getbillNum.
                    objstr = getbillNum(Com_djhm, i, "")
                Else
                    ' Nothing is inserted during the import loop, so the table maximum stays fixed
                    ' and adding the row index keeps values distinct within one import: a maximum
                    ' of 120 gives 121, 122, 123 for rows 0 to 2 (ReturnMaxValue adds the 1).
                    objstr = (objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString()
                End If
            ElseIf strvalue = "[当前日期]" Then
                ' Uses the current culture's date and time format, so the stored text depends on
                ' the machine's regional settings.
                objstr = Now.ToString()
            ElseIf strvalue = "" Then
                objstr = ""
            ElseIf (objcom.Text.Trim.Contains("[") And objcom.Text.Trim.Contains("]")) Then
                If dt.Rows(i)(objcom.Text.Trim.Replace("[", "").Replace("]", "")) Is Nothing Then
                    objstr = "5"
                Else
                    ' A column name that is not in dt makes the indexer throw, so the catch
                    ' returns the incoming objstr.
                    objstr = dt.Rows(i)(objcom.Text.Trim.Replace("[", "").Replace("]", "")).ToString()
                End If

            Else
                objstr = objcom.Text.Trim
            End If
            Return objstr
        Catch ex As Exception
            Return objstr
        End Try
    End Function
    ''' <summary>
    ''' Fills DataGridView5 with one row per spreadsheet row. The field variables live outside the
    ''' loop, so a value that fails to resolve keeps the previous row's content.
    ''' </summary>
    Private Sub Button4_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim b_billnumber As String = ""
        Dim dzb_billnumber As String = ""
        Dim b_billdate As String = ""
        Dim b_billtype As String = ""
        Dim b_paytype As String = ""
        Dim b_paycustomername As String = ""
        Dim b_relationman As String = ""
        Dim b_relationtel As String = ""
        Dim b_relationaddress As String = ""
        Dim b_remarks As String = ""
        Dim b_summary As String = ""
        Dim b_accountcode As String = ""
        Dim b_currency As String = ""
        Dim b_orderman As String = ""
        Dim b_unionman As String = ""
        Dim b_countman As String = ""
        Dim b_cashmanname As String = ""
        Dim b_cash As String = ""
        Dim b_mh3 As String = ""
        Dim b_mh4 As String = ""
        Dim b_mh5 As String = ""
        Dim b_mh1 As String = ""
        Dim b_mh2 As String = ""
        Dim b_realtotal As String = ""
        Dim b_freetotal As String = ""
        Dim b_list As String = ""
        Dim b_prindate As String = ""
        Dim b_printman As String = ""
        Dim b_auditingdate As String = ""
        Dim b_auditingman As String = ""
        Dim b_paydate As String = ""
        Dim b_paystate As String = ""
        Dim b_departname As String = ""
        Dim b_sfdate As String = ""
        Dim moban As String = ""
        Dim dt_skd As DataTable = New DataTable
        ' The empty table created above is replaced by whatever getxlsDt returns. A sheet with
        ' zero rows adds nothing to the grid.
        dt_skd = getxlsDt()

        For i As Integer = 0 To dt_skd.Rows.Count - 1
            Try
                ' The order of these calls does not matter to each other, because each reads only
                ' its own combo and row i of dt_skd.
                dzb_billnumber = setvalue(Com_djbh, dzb_billnumber, i, dt_skd)
                b_billnumber = setvalue(Com_djhm, b_billnumber, i, dt_skd)
                b_billdate = setvalue(Com_date, b_billdate, i, dt_skd)
                b_paytype = setvalue(Com_sffs, b_paytype, i, dt_skd)
                b_billtype = setvalue(Com_fklx, b_billtype, i, dt_skd)
                b_paycustomername = setvalue(Com_fkrmc, b_paycustomername, i, dt_skd)
                b_relationman = setvalue(Com_lxr, b_relationman, i, dt_skd)
                b_relationtel = setvalue(Com_lxdh, b_relationtel, i, dt_skd)
                b_relationaddress = setvalue(Com_address, b_relationaddress, i, dt_skd)
                b_remarks = setvalue(Com_bz, b_remarks, i, dt_skd)
                b_summary = setvalue(Com_zy, b_summary, i, dt_skd)
                b_accountcode = setvalue(Com_kj, b_accountcode, i, dt_skd)
                b_currency = setvalue(Com_cn, b_currency, i, dt_skd)
                b_orderman = setvalue(Com_skr, b_orderman, i, dt_skd)
                b_unionman = setvalue(Com_jsr, b_unionman, i, dt_skd)
                b_countman = setvalue(Com_fhr, b_countman, i, dt_skd)
                b_cashmanname = setvalue(Com_jzr, b_cashmanname, i, dt_skd)
                b_cash = setvalue(Com_je, b_cash, i, dt_skd)
                b_mh1 = setvalue(Com_zdy1, b_mh1, i, dt_skd)
                b_mh2 = setvalue(Com_zdy2, b_mh2, i, dt_skd)
                b_mh3 = setvalue(Com_zdy3, b_mh3, i, dt_skd)
                b_mh4 = setvalue(Com_zdy4, b_mh4, i, dt_skd)
                b_mh5 = setvalue(Com_zdy5, b_mh5, i, dt_skd)
                b_realtotal = setvalue(Com_ysje, b_realtotal, i, dt_skd)
                b_freetotal = setvalue(Com_ssje, b_freetotal, i, dt_skd)
                b_list = setvalue(Com_zlje, b_list, i, dt_skd)
                b_prindate = setvalue(Com_dysj, b_prindate, i, dt_skd)
                b_printman = setvalue(Com_dyr, b_printman, i, dt_skd)
                b_auditingman = setvalue(Com_shr, b_auditingman, i, dt_skd)
                b_auditingdate = setvalue(Com_shsj, b_auditingdate, i, dt_skd)
                b_paydate = setvalue(Com_sksj, b_paydate, i, dt_skd)
                b_paystate = setvalue(Com_skzt, b_paystate, i, dt_skd)
                b_departname = setvalue(Com_ywy, b_departname, i, dt_skd)
                b_sfdate = setvalue(Com_sfrq, b_sfdate, i, dt_skd)
                ' The template is copied as plain combo text and never passed through setvalue, so
                ' placeholders and brackets are not interpreted here.
                moban = Com_djmb.Text
            Catch ex As Exception
            End Try

            ' This passes 35 values by position, so their order must match DataGridView5's column
            ' order. Saving later turns each column's header text into a database column name.
            Me.DataGridView5.Rows.Add(dzb_billnumber, b_billnumber, b_billdate, b_paytype, b_billtype, b_paycustomername, b_relationman, b_relationtel, b_relationaddress, b_remarks, b_summary, b_accountcode, b_currency, b_orderman, b_unionman, b_countman, b_cashmanname, b_cash, b_mh1, b_mh2, b_mh3, b_mh4, b_mh5, b_realtotal, b_freetotal, b_list, b_prindate, b_printman, b_auditingman, b_auditingdate, b_paydate, b_paystate, b_departname, b_sfdate, moban)
        Next
    End Sub
    ''' <summary>
    ''' Left-pads num with zeros to formatLen characters. For example, formatNum("7", 3) gives
    ''' "007", while "1234" with length 3 comes back unchanged. Both parameters are untyped Objects
    ''' and are converted late-bound.
    ''' </summary>
    Public Function formatNum(ByVal num, ByVal formatLen)
        Dim temStr As String = ""
        Dim temLen As Integer = Len(num)
        If (formatLen < temLen) Then
            Return num
        End If
        Dim addZerosLen As Integer = formatLen - temLen
        For i As Integer = 1 To addZerosLen
            temStr = temStr & "0"
        Next
        Return temStr & num
    End Function
    ''' <summary>
    ''' Builds a bill number from the format code stored in 系统配置 row 1. The sequence part is the
    ''' table maximum from ReturnMaxValue plus the row index i. The fkrmc argument is not read.
    ''' </summary>
    Public Function getbillNum(ByVal combox As ComboBox, ByVal i As Integer, ByVal fkrmc As String) As Object
        Try
            Dim rtstr As String = ""
            ' This default is the same as format "1" and only survives when the config value
            ' matches none of the cases below.
            rtstr = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 3)
            Dim issysflow As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
            If issysflow = "1" Then
                ' Format "1" is the short date with "-" and "/" removed, then a 3-digit sequence.
                ' The date's digit order follows the current culture.
                rtstr = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 3)
            ElseIf issysflow = "2" Then
                rtstr = (Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 6))
            ElseIf issysflow = "3" Then
                ' Format "3" is the year, the two-digit month, then a 4-digit sequence.
                rtstr = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 4)
            ElseIf issysflow = "4" Then '序号：10位
                rtstr = formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 10)
            ElseIf issysflow = "5" Then
                ' Format "5": if ReturnMaxValue yields 42 and i is 0, the result is "SH00000042".
                rtstr = ("SH" + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 8))
            ElseIf issysflow = "6" Then
                rtstr = ("SH" + Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), 6))
            ElseIf issysflow = "7" Then
                ' Format "7" pads to the length of whatever 单据号码 the "top 1" query returns, and it
                ' takes the maximum from 单据号码 instead of 编号.
                Dim billlen As Integer = objdb.ReturnValue("select top 1 单据号码 " & "   from 收款收据").Length
                rtstr = formatNum((objdb.ReturnMaxValue("select MAX(单据号码) " & "  from 收款收据") + i).ToString(), billlen)
            Else
                ' Any other config value is treated as a pattern. When it ends in a digit n, every
                ' occurrence of its last two characters becomes the sequence padded to n digits.
                ' For example, "SKYYYYMMX4" becomes "SKYYYYMM0042" before the date tokens are
                ' filled in.
                Dim codeyg As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                If IsNumeric(Strings.Right(codeyg, 1)) Then
                    codeyg = codeyg.Replace(Strings.Right(codeyg, 2), formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString(), Strings.Right(codeyg, 1)))
                End If
                ' Tokens are replaced after the sequence, so YYYY, MM and DD become the current
                ' year, two-digit month and two-digit day.
                If codeyg.Contains("YYYY") Then
                    codeyg = codeyg.Replace("YYYY", Now.Year.ToString().Replace("-", "").Replace("/", ""))
                End If
                If codeyg.Contains("MM") Then
                    codeyg = codeyg.Replace("MM", formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2))
                End If
                If codeyg.Contains("DD") Then
                    codeyg = codeyg.Replace("DD", formatNum(Now.Day().ToString().Replace("-", "").Replace("/", ""), 2))
                End If
                rtstr = codeyg
            End If
            Return rtstr
        Catch ex As Exception


        End Try
        ' Any failure returns an empty string instead of a bill number.
        Return ""
    End Function

    ''' <summary>
    ''' Walks the selection from last to first, because removing a row renumbers the remaining
    ''' SelectedRows entries. The new-row placeholder is skipped. The success message appears even
    ''' when nothing was selected.
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        Try
            Dim row_num = New Collections.ArrayList()
            For i As Integer = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                If Not DataGridView5.SelectedRows(i).IsNewRow Then
                    DataGridView5.Rows.RemoveAt(DataGridView5.SelectedRows(i).Index)
                End If
            Next
            MsgBox(" 删除成功！")
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Adds to the existing selection every row whose first cell holds a value. In VB, an empty
    ''' string compares equal to Nothing, so rows whose first cell is null or "" stay unselected.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            For j As Integer = 0 To DataGridView5.RowCount - 1
                If DataGridView5.Rows(j).Cells(0).Value <> Nothing Then
                    DataGridView5.Rows(j).Selected = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Try
            Dim sqlList = New Collections.ArrayList()
            ' Stopping at Count - 2 leaves out the grid's trailing new-row placeholder.
            For i As Integer = 0 To DataGridView5.Rows.Count - 2
                ' A null value in any of these four cells throws on ToString. The catch then shows
                ' the message and nothing is saved.
                If DataGridView5.Rows(i).Cells("编号").Value.ToString().Trim() <> "" And DataGridView5.Rows(i).Cells("单据号码").Value.ToString().Trim() <> "" And DataGridView5.Rows(i).Cells("单据日期").Value.ToString().Trim() <> "" And DataGridView5.Rows(i).Cells("付款人名称").Value.ToString().Trim() <> "" Then
                    Dim sql_field As String = "insert into 收款收据 ("
                    Dim sql_value As String = " values ("
                    For j As Integer = 0 To DataGridView5.Columns.Count - 1
                        If j <> DataGridView5.Columns.Count - 1 Then
                            sql_field = (sql_field + DataGridView5.Columns(j).HeaderText.Trim() + ",")
                            ' Every value is stored as a quoted string, with single quotes
                            ' doubled, so O'Neil is written as 'O''Neil'.
                            sql_value = (sql_value + "'" + DataGridView5.Rows(i).Cells(j).Value.ToString().Trim().Replace("'", "''") + "',")
                        Else
                            sql_field = (sql_field + DataGridView5.Columns(j).HeaderText.Trim() + ") ")
                            sql_value = (sql_value + "'" + DataGridView5.Rows(i).Cells(j).Value.ToString().Trim().Replace("'", "''") + "')")
                        End If
                    Next
                    sqlList.Add(sql_field + sql_value)
                    Continue For
                Else
                    ' The first invalid row stops the whole save before backTrans2 runs, so no row
                    ' is inserted. That row is turned red, selected and scrolled into view.
                    MsgBox("第 " + (i + 1).ToString() + " 行数据填写不正确,请检查编号，单据号码，单据日期,付款人名称是否填写！")
                    DataGridView5.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                    DataGridView5.Rows(i).Selected = True
                    DataGridView5.FirstDisplayedScrollingRowIndex = i
                    Return
                End If
            Next
            If objdb.backTrans2(sqlList) Then
                MsgBox("追加数据成功!")
                ' Hiding and reshowing the grid forces it to repaint after the save.
                DataGridView5.Visible = False
                DataGridView5.Visible = True
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Rebuilds rows from the spreadsheet by reusing the import handler. Existing grid rows are
        ' kept and the new ones are appended.
        Button4_Click(sender, e)
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Opens the form without a modal dialog, so this form stays usable while it is open.
        Dim Frm As Frm_selectSKbill = New Frm_selectSKbill()
        Frm.Show()
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim xlsFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            ' Removes a leftover export first. Failures here, such as a missing or open file, are
            ' ignored, and any real problem shows up in the export below.
            System.IO.File.Delete(xlsFile)
        Catch
        End Try
        Try
            Dim dt As DataSet = New DataSet
            ' Converts the grid to a DataTable and writes it to the temp file, then opens the file
            ' with whatever program is associated with .xls.
            ExprotXLS.ExportDataTableToExcel(objdb.DatagridViewToDataTable(DataGridView5), xlsFile, "URL")
            System.Diagnostics.Process.Start(xlsFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try
    End Sub
End Class
