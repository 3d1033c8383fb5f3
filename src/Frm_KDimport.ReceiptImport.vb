' Turns rows from a spreadsheet-derived table into receipt records in DataGridView5, lets the user
' delete or select rows, and saves them into 收款收据 as one batch of INSERT statements. Button4_Click
' (also run by ToolStripButton6) fills every field of each row through setvalue, which reads that
' field's mapping combo box. A bracketed column name copies that column's cell, two reserved
' tokens make a generated number or the current time, and other text is copied as typed. Generated
' bill numbers come from getbillNum, which picks a pattern from 系统配置 and pads the counter with
' formatNum. ToolStripButton7 checks required cells, builds SQL from the grid headers and passes
' the list to objdb.backTrans2, while ToolStripButton2 exports the grid to a temporary workbook.
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports System.Data
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class Frm_KDimport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two reserved tokens are tested before the generic bracket case, so they are never looked
    ''' up as column names. objstr is the caller's current value, and any exception returns it
    ''' unchanged.
    ''' </summary>
    Public Function setvalue(ByVal objcom As ComboBox, ByVal objstr As String, ByVal i As Integer, ByVal dt As DataTable) As String
        Try
            Dim cbxValue = objcom.Text.Trim
            If cbxValue = "[系统自动生成]" Then
                If objcom.Name = "Com_djhm" Then
                    objstr = getbillNum(Com_djhm, i, "")
                Else
                    ' Adds the row index to what ReturnMaxValue returns, so consecutive source
                    ' rows get consecutive numbers: a result of 120 gives rows 0, 1 and 2 the
                    ' values 120, 121 and 122.
                    objstr = (objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString
                End If

            ElseIf cbxValue = "[当前日期]" Then
                ' Uses the current culture's default date-time format, so the stored text varies
                ' with the machine's regional settings.
                objstr = Now.ToString
            ElseIf cbxValue = "" Then
                objstr = ""
            ElseIf objcom.Text.Trim.Contains("[") And objcom.Text.Trim.Contains("]") Then

                ' "[金额]" becomes the column name "金额". A name missing from dt makes Item throw,
                ' and the Catch then keeps the previous value. An empty cell comes back as DBNull,
                ' not Nothing, so it takes the ToString path and yields an empty string.
                If dt.Rows(i).Item(objcom.Text.Trim.Replace("[", "").Replace("]", "")) Is Nothing Then
                    objstr = "5"
                Else
                    objstr = dt.Rows(i).Item(objcom.Text.Trim.Replace("[", "").Replace("]", "")).ToString
                End If

            Else
                ' Any text without both brackets is used as a literal, the same value for every
                ' row.
                objstr = objcom.Text.Trim
            End If

            Return objstr
        Catch ex As Exception

            Return objstr
        End Try
    End Function
    '数字格式化补零
    Public Function formatNum(num, formatLen)
        '获得格式化后长度   
        Dim formatStr As String = ""

        ' Both parameters are untyped, so num is measured as text: formatNum("7", 3) pads two
        ' zeros and returns "007".
        Dim numLen As Integer = Len(num)
        '如果要格式化的长度大于或等于格式化长度
        If formatLen < numLen Then
            ' Longer input is returned whole, not truncated: formatNum("1234", 3) gives "1234".
            ' Equal lengths fall through with zero loop passes.
            Return num

        End If
        '写入“0”
        Dim tNum As Integer = formatLen - numLen
        For i As Integer = 1 To tNum '要补零的位数
            formatStr = formatStr & "0"
        Next
        '返回拼接“0后的数值”
        Return formatStr & num
    End Function
    '获取单据编号
    Public Function getbillNum(ByVal combox As ComboBox, ByVal i As Integer, ByVal fkrmc As String)
        Try
            Dim str As String = ""
            ' Every branch of the Select below assigns str again, including Case Else, so this
            ' value is replaced before it is returned.
            str = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 3)
            ' The pattern code is read from the 系统配置 row with 编号=1. With a counter of 42, code 2
            ' gives the year plus "000042", code 4 gives "0000000042", and code 5 gives
            ' "SH00000042".
            Select Case objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                Case "1"
                    str = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 3)
                Case "2"
                    str = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 6)
                Case "3"
                    ' Year, then the month padded to two digits, then the counter padded to four,
                    ' so month 5 and counter 42 give the year followed by "050042".
                    str = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 4)
                Case "4"
                    str = formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 10)
                Case "5"
                    str = "SH" + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 8)
                Case "6"
                    str = "SH" + Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, 6)
                Case "7"
                    ' Pads to the length of whichever 单据号码 the top 1 query returns, so a stored
                    ' number six characters long turns a counter of 816 into "000816".
                    Dim length As Integer = objdb.ReturnValue("select top 1 单据号码    from 收款收据").Length
                    str = formatNum((objdb.ReturnMaxValue("select MAX(单据号码)   from 收款收据") + i).ToString, length)
                Case Else
                    ' Any other value is a template. When it ends in a digit, that digit is the
                    ' counter width and the last two characters are the placeholder. "SKYYYYMMN5"
                    ' becomes "SKYYYYMM00042" for counter 42, and YYYY and MM are filled in
                    ' afterwards.
                    Dim formatstr As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                    If IsNumeric(Microsoft.VisualBasic.Right(formatstr, 1)) Then
                        ' Replace swaps every occurrence of those two characters, not only the
                        ' final pair.
                        formatstr = formatstr.Replace(Microsoft.VisualBasic.Right(formatstr, 2), formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据") + i).ToString, Microsoft.VisualBasic.Right(formatstr, 1)))
                    End If
                    If formatstr.Contains("YYYY") Then
                        formatstr = formatstr.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
                    End If
                    If formatstr.Contains("MM") Then
                        formatstr = formatstr.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    If formatstr.Contains("DD") Then
                        formatstr = formatstr.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    str = formatstr
            End Select
            Return str
        Catch ex As Exception

        End Try
        ' Any failure while building the number yields an empty string, which setvalue then stores
        ' as the bill number.
        Return ""
    End Function
    ''' <summary>
    ''' The local strings share their names with the form's combo boxes, so the Me. prefix is what
    ''' reaches the controls.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Com_djbh As String = ""
        Dim Com_djhm As String = ""
        Dim Com_date As String = ""
        Dim Com_sffs As String = ""
        Dim Com_fklx As String = ""
        Dim Com_fkrmc As String = ""
        Dim Com_lxr As String = ""
        Dim Com_lxdh As String = ""
        Dim Com_address As String = ""
        Dim Com_bz As String = ""
        Dim Com_zy As String = ""
        Dim Com_kj As String = ""
        Dim Com_cn As String = ""
        Dim Com_skr As String = ""
        Dim Com_jsr As String = ""
        Dim Com_fhr As String = ""
        Dim Com_jzr As String = ""
        Dim Com_je As String = ""
        Dim Com_zdy1 As String = ""
        Dim Com_zdy2 As String = ""
        Dim Com_zdy3 As String = ""
        Dim Com_zdy4 As String = ""
        Dim Com_zdy5 As String = ""
        Dim Com_ysje As String = ""
        Dim Com_ssje As String = ""
        Dim Com_zlje As String = ""
        Dim Com_dysj As String = ""
        Dim Com_dyr As String = ""
        Dim Com_shr As String = ""
        Dim Com_shsj As String = ""
        Dim Com_sksj As String = ""
        Dim Com_skzt As String = ""
        Dim Com_ywy As String = ""
        Dim Com_sfrq As String = ""
        Dim Com_djmb As String = ""
        Dim tempdt As New DataTable
        tempdt = getxlsDt()
        ' Appends one grid row per source row without clearing existing rows, so running it twice
        ' duplicates them.
        For i As Integer = 0 To tempdt.Rows.Count - 1
            ' An exception partway through leaves the later fields holding the previous row's
            ' values, and the row is still added after the Try.
            Try
                ' Passing the variable back in means a failed lookup keeps the value from the
                ' prior row instead of blanking it.
                Com_djbh = setvalue(Me.Com_djbh, Com_djbh, i, tempdt)
                Com_djhm = setvalue(Me.Com_djhm, Com_djhm, i, tempdt)
                Com_date = setvalue(Me.Com_date, Com_date, i, tempdt)
                Com_sffs = setvalue(Me.Com_sffs, Com_sffs, i, tempdt)
                Com_fklx = setvalue(Me.Com_fklx, Com_fklx, i, tempdt)
                Com_fkrmc = setvalue(Me.Com_fkrmc, Com_fkrmc, i, tempdt)
                Com_lxr = setvalue(Me.Com_lxr, Com_lxr, i, tempdt)
                Com_lxdh = setvalue(Me.Com_lxdh, Com_lxdh, i, tempdt)
                Com_address = setvalue(Me.Com_address, Com_address, i, tempdt)
                Com_bz = setvalue(Me.Com_bz, Com_bz, i, tempdt)
                Com_zy = setvalue(Me.Com_zy, Com_zy, i, tempdt)
                Com_kj = setvalue(Me.Com_kj, Com_kj, i, tempdt)
                Com_cn = setvalue(Me.Com_cn, Com_cn, i, tempdt)
                Com_skr = setvalue(Me.Com_skr, Com_skr, i, tempdt)
                Com_jsr = setvalue(Me.Com_jsr, Com_jsr, i, tempdt)
                Com_fhr = setvalue(Me.Com_fhr, Com_fhr, i, tempdt)
                Com_jzr = setvalue(Me.Com_jzr, Com_jzr, i, tempdt)
                Com_je = setvalue(Me.Com_je, Com_je, i, tempdt)
                Com_zdy1 = setvalue(Me.Com_zdy1, Com_zdy1, i, tempdt)
                Com_zdy2 = setvalue(Me.Com_zdy2, Com_zdy2, i, tempdt)
                Com_zdy3 = setvalue(Me.Com_zdy3, Com_zdy3, i, tempdt)
                Com_zdy4 = setvalue(Me.Com_zdy4, Com_zdy4, i, tempdt)
                Com_zdy5 = setvalue(Me.Com_zdy5, Com_zdy5, i, tempdt)
                Com_ysje = setvalue(Me.Com_ysje, Com_ysje, i, tempdt)
                Com_ssje = setvalue(Me.Com_ssje, Com_ssje, i, tempdt)
                Com_zlje = setvalue(Me.Com_zlje, Com_zlje, i, tempdt)
                Com_dysj = setvalue(Me.Com_dysj, Com_dysj, i, tempdt)
                Com_dyr = setvalue(Me.Com_dyr, Com_dyr, i, tempdt)
                Com_shr = setvalue(Me.Com_shr, Com_shr, i, tempdt)
                Com_shsj = setvalue(Me.Com_shsj, Com_shsj, i, tempdt)
                Com_sksj = setvalue(Me.Com_sksj, Com_sksj, i, tempdt)
                Com_skzt = setvalue(Me.Com_skzt, Com_skzt, i, tempdt)
                Com_ywy = setvalue(Me.Com_ywy, Com_ywy, i, tempdt)
                Com_sfrq = setvalue(Me.Com_sfrq, Com_sfrq, i, tempdt)
                ' The template name is copied as plain text and never mapped through setvalue.
                Com_djmb = Me.Com_djmb.Text
            Catch ex As Exception

            End Try
            ' Argument order must match the grid's column order, because the save handler pairs
            ' cell values with header text by position.
            Me.DataGridView5.Rows.Add(Com_djbh, Com_djhm, Com_date, Com_sffs, Com_fklx, Com_fkrmc, Com_lxr, Com_lxdh, Com_address, Com_bz, Com_zy, Com_kj, _
                Com_cn, Com_skr, Com_jsr, Com_fhr, Com_jzr, Com_je, Com_zdy1, Com_zdy2, Com_zdy3, Com_zdy4, Com_zdy5, Com_ysje, Com_ssje, Com_zlje, Com_dysj, _
                Com_dyr, Com_shr, Com_shsj, Com_sksj, Com_skzt, Com_ywy, Com_sfrq, Com_djmb)
        Next
    End Sub

    ''' <summary>
    ''' Walks the selection from the end because each removal shrinks SelectedRows, and going
    ''' backward keeps the indexes of unvisited items valid.
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        Try
            Dim list As ArrayList = New ArrayList()
            Dim index As Integer
            For index = Me.DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                '按照选定行集合的索引顺序进行删除
                If Not Me.DataGridView5.SelectedRows.Item(index).IsNewRow Then
                    Me.DataGridView5.Rows.RemoveAt(Me.DataGridView5.SelectedRows.Item(index).Index)
                End If
            Next
            ' Shown even when nothing was selected.
            MsgBox(" 删除成功！")
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds to the current selection every row whose first cell has a value and leaves other rows'
    ''' selection untouched.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            For i As Integer = 0 To DataGridView5.RowCount - 1
                If DataGridView5.Rows(i).Cells(0).Value <> Nothing Then
                    DataGridView5.Rows(i).Selected = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Try
            Dim sqllist As New ArrayList
            Dim index As Integer
            ' Stops one short of RowCount to skip the last row, the new-row placeholder when the
            ' grid allows adding.
            For i As Integer = 0 To DataGridView5.Rows.Count - 2
                ' And evaluates all four checks. A cell whose Value is Nothing makes ToString
                ' throw, which lands in the outer Catch and aborts the save.
                If DataGridView5.Rows(i).Cells("编号").Value.ToString.Trim <> "" And DataGridView5.Rows(i).Cells("单据号码").Value.ToString.Trim <> "" And DataGridView5.Rows(i).Cells("单据日期").Value.ToString.Trim <> "" And DataGridView5.Rows(i).Cells("付款人名称").Value.ToString.Trim <> "" Then
                    Dim oprinsert As String = "insert into 收款收据 ("
                    Dim opr As String = " values ("
                    ' Header text is used as the column names, so every grid header must match a
                    ' 收款收据 column. Each value is quoted as text with single quotes doubled, so
                    ' O'Neil becomes 'O''Neil'.
                    For index = 0 To DataGridView5.Columns.Count - 1
                        If index <> DataGridView5.Columns.Count - 1 Then
                            oprinsert += DataGridView5.Columns(index).HeaderText.Trim + ","
                            opr += "'" + DataGridView5.Rows(i).Cells(index).Value.ToString.Trim().Replace("'", "''") + "',"
                        Else
                            oprinsert += DataGridView5.Columns(index).HeaderText.Trim + ") "
                            opr += "'" + DataGridView5.Rows(i).Cells(index).Value.ToString.Trim().Replace("'", "''") + "')"
                        End If
                    Next
                    sqllist.Add(oprinsert + opr)
                Else
                    ' The first incomplete row ends the handler before anything is written, so
                    ' valid rows above it are not saved either.
                    MsgBox("第 " + (i + 1).ToString + " 行数据填写不正确,请检查编号，单据号码，单据日期,付款人名称是否填写！")
                    DataGridView5.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DataGridView5.Rows(i).Selected = True
                    DataGridView5.FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
            ' The statements are sent only after every row has passed the check, as one list.
            If objdb.backTrans2(sqllist) = True Then
                MsgBox("追加数据成功!")
                ' Hiding and reshowing the grid makes it redraw.
                DataGridView5.Visible = False
                DataGridView5.Visible = True
            Else

                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If


        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Runs the same import as Button4, appending rows again.
        Button4_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
       
        ' Opens Frm_selectSKbill without waiting, so this form stays usable.
        Dim db As New Frm_selectSKbill
        db.Show()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' A fixed temp file name is reused on every export, so the previous file is deleted first.
        Dim openUrl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            ' A failed delete, for example while the file is still open, is ignored, and the
            ' export below then reports its own error.
            IO.File.Delete(openUrl)
        Catch
        End Try
        Try
            Dim newdst As New DataSet
            ' The grid is converted to a DataTable and written to a sheet named "URL".
            ExprotXLS.ExportDataTableToExcel(objdb.DatagridViewToDataTable(DataGridView5), openUrl, "URL")
            ' Opens the workbook with whatever application the system associates with .xls files.
            Process.Start(openUrl)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Txt_filename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_filename.TextChanged

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub
End Class
