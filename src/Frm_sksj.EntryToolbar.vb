Imports System.Data.OleDb

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button9_Click writes this text box and the six that follow (Txt_topint, Txt_leftint,
    ''' Txt_topstr, Txt_botstr, Txt_xpmx, Txt_font, Txt_jcname) back to 系统配置 rows 3, 4, 8, 9, 13, 14
    ''' and 15.
    ''' </summary>
    Friend WithEvents Txt_leftint As System.Windows.Forms.TextBox
    Friend WithEvents Txt_topint As System.Windows.Forms.TextBox
    Friend WithEvents Txt_botstr As System.Windows.Forms.TextBox
    Friend WithEvents Txt_topstr As System.Windows.Forms.TextBox
    ''' <summary>
    ''' showbillitem shows or hides labels 13 to 19 and ToolStripSeparator1 together with the
    ''' matching toolbar boxes.
    ''' </summary>
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Txt_xpmx As System.Windows.Forms.TextBox
    Friend WithEvents Txt_font As System.Windows.Forms.TextBox
    Friend WithEvents Txt_jcname As System.Windows.Forms.TextBox
    ''' <summary>
    ''' LinkLabel5_LinkClicked fills Com_mb with template names. Numbering rule "9" in
    ''' PictureBox2_Click acts only when its trimmed text is non-empty.
    ''' </summary>
    Friend WithEvents Com_mb As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds Tst_bz's width from the first time the "1" layout is applied, so the "2" layout can
    ''' restore it. Zero means no width has been saved yet.
    ''' </summary>
    Private Tst_bzWidth As Integer = 0

    ''' <summary>
    ''' Opens Frm_systemconfig with objint "1". On OK it re-reads the numbering rule from 系统配置 row 1
    ''' and rebuilds txt_djhm. Any exception is swallowed, so txt_djhm keeps whatever value was last
    ''' assigned.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim frm As New Frm_systemconfig
        frm.objint = "1"
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                ' This default is replaced by every branch that assigns. It stays in place for
                ' rules 8, 9 and 10 when their conditions fail. The short-date text has "-" and
                ' "/" stripped, so the result depends on the current culture's date format.
                txt_djhm.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 3)
                Dim hmgzstr = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                If hmgzstr = "1" Then '日期
                    txt_djhm.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 3)
                ElseIf hmgzstr = "2" Then '年
                    txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "") & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6)
                ElseIf hmgzstr = "3" Then '年+月
                    txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "") & formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 4)
                ElseIf hmgzstr = "4" Then
                    txt_djhm.Text = formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 10)
                ElseIf hmgzstr = "5" Then
                    txt_djhm.Text = "SH" & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 8)
                ElseIf hmgzstr = "6" Then
                    txt_djhm.Text = "SH" & Now.Year.ToString.Replace("-", "").Replace("/", "") & formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6)
                ElseIf hmgzstr = "7" Then
                    Dim olstr As Integer
                    ' The width comes from the length of the first 单据号码 returned by the unordered
                    ' top 1 query. The largest 单据号码 is then passed to formatNum with that width.
                    olstr = objdb.ReturnValue("select top 1 单据号码    from 收款收据").Length
                    txt_djhm.Text = formatNum(objdb.ReturnMaxValue("select MAX(单据号码)   from 收款收据").ToString, olstr)

                ElseIf hmgzstr = "8" Then '同一客户
                    ' Rules 8 and 10 differ only here. This test does not trim, so a name made
                    ' only of spaces passes it, while rule 10's trimmed test rejects it.
                    If txt_fkrmc.Text <> "" Then
                        Dim olstr As String
                        olstr = ""
                        olstr = getClientNum()
                        ' The number is replaced only when getClientNum returns text and objAddkd
                        ' is True.
                        If olstr <> "" And objAddkd = True Then
                            txt_djhm.Text = olstr
                        End If
                    End If
                ElseIf hmgzstr = "9" Then
                    If Com_mb.Text.Trim <> "" Then
                        Dim olstr As String
                        olstr = ""
                        olstr = getMBNum()
                        ' Same guard as the customer rules, but the number comes from getMBNum for
                        ' the chosen template.
                        If olstr <> "" And objAddkd = True Then
                            txt_djhm.Text = olstr
                        End If
                    End If
                ElseIf hmgzstr = "10" Then '同一客户
                    If txt_fkrmc.Text.Trim <> "" Then
                        Dim olstr As String
                        olstr = ""
                        olstr = getClientNum()
                        If olstr <> "" And objAddkd = True Then
                            txt_djhm.Text = olstr
                        End If
                    End If
                Else

                    ' Any other value of row 1 is treated as a custom pattern made of placeholder
                    ' tokens plus a trailing width digit.
                    Dim olstr, pstr, lsstr As String
                    olstr = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                    ' When the pattern ends in a digit, that digit is the width passed to
                    ' formatNum. Every occurrence of the last two characters is replaced with the
                    ' formatted number. For example, "YYYYMM#4" has "#4" replaced by formatNum(max
                    ' 编号, "4").
                    If IsNumeric(Microsoft.VisualBasic.Right(olstr, 1)) Then
                        pstr = olstr
                        lsstr = Microsoft.VisualBasic.Right(olstr, 2)
                        olstr = pstr.Replace(lsstr, formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, Microsoft.VisualBasic.Right(olstr, 1)))
                    End If
                    ' Tokens are substituted after the number is inserted. YYYY becomes the year,
                    ' and MM and DD become the month and day passed to formatNum with width 2.
                    If olstr.Contains("YYYY") Then
                        olstr = olstr.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
                    End If
                    If olstr.Contains("MM") Then
                        olstr = olstr.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    If olstr.Contains("DD") Then
                        olstr = olstr.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    txt_djhm.Text = olstr
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Single quotes are doubled so each value stays inside its SQL literal. The updates run one
    ''' after another, so if one throws, the earlier rows stay saved, the later ones are skipped and
    ''' no message is shown.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Try
            objdb.mycmd("update 系统配置 set 项值='" & Txt_topint.Text.Replace("'", "''") & "' where 编号=3")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_leftint.Text.Replace("'", "''") & "' where 编号=4")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_topstr.Text.Replace("'", "''") & "' where 编号=8")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_botstr.Text.Replace("'", "''") & "' where 编号=9")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_xpmx.Text.Replace("'", "''") & "' where 编号=13")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_font.Text.Replace("'", "''") & "' where 编号=14")
            objdb.mycmd("update 系统配置 set 项值='" & Txt_jcname.Text.Replace("'", "''") & "' where 编号=15")
            MessageBox.Show("保存成功！")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears objpic4show and hides PictureBox4. It then reloads Com_mb with templates flagged
    ''' 是否显示='1' in name order and selects the first template that is both default and visible.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked()
        objpic4show = False
        PictureBox4.Visible = False
        '加载模版
        Com_mb.Items.Clear()
        Dim rd As OleDbDataReader = objdb.myrd("SELECT 模板名称  FROM 收款收据模板 where 是否显示='1' order by 模板名称")
        Do While rd.Read
            Com_mb.Items.Add(rd("模板名称"))
        Loop
        rd.Close()
        Com_mb.SelectedItem = objdb.ReturnValue("SELECT top 1 模板名称  FROM 收款收据模板 where 是否默认='1' and 是否显示='1'")
    End Sub

    ''' <summary>
    ''' Every change to the processing unit price is handed to jxrow2.
    ''' </summary>
    Private Sub Tst_jgdj_TextChanged(sender As Object, e As EventArgs) Handles Tst_jgdj.TextChanged
        jxrow2()
    End Sub

    Private Sub Tst_jgdj_Click(sender As Object, e As EventArgs) Handles Tst_jgdj.Click

    End Sub

    ''' <summary>
    ''' Derives the processing unit price as amount ÷ quantity (Tst_sl1). Tax is the sum of the
    ''' three amounts times the rate Tst_sl ÷ 100, and the total is that sum plus tax. For example,
    ''' je 100, jgje 20, qthy 0 and rate 13 give tax 15.6 and total 135.6, and discount 90 then
    ''' gives 122.04. A blank, non-numeric or zero quantity throws, and the exception is swallowed,
    ''' leaving the fields already written in place.
    ''' </summary>
    Private Sub Tst_jgje_TextChanged(sender As Object, e As EventArgs) Handles Tst_jgje.TextChanged
        Try
            ' Writing Tst_jgdj raises its TextChanged handler when the text changes, so jxrow2
            ' runs in the middle of this calculation.
            Tst_jgdj.Text = CDec(Tst_jgje.Text) / CDec(Tst_sl1.Text)
            Tst_se.Text = (CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text)) * CDec(Tst_sl.Text) / 100
            Tst_zje.Text = CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text) + CDec(Tst_se.Text)
            ' Multiplying two strings relies on VB's implicit numeric conversion rather than CDec.
            Tst_zkje.Text = Tst_zje.Text * Tst_zk.Text / 100
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes both amounts from their unit prices × Tst_sl1 before tax, so the chain always
    ''' runs forward from prices. Setting Tst_jgje here fires Tst_jgje_TextChanged when its text
    ''' changes, which recomputes the unit price and totals before this handler continues.
    ''' </summary>
    Private Sub Tst_qthy_TextChanged(sender As Object, e As EventArgs) Handles Tst_qthy.TextChanged
        Try
            Tst_je.Text = CDec(Tst_dj.Text) * CDec(Tst_sl1.Text)
            Tst_jgje.Text = CDec(Tst_jgdj.Text) * CDec(Tst_sl1.Text)
            Tst_se.Text = (CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text)) * CDec(Tst_sl.Text) / 100
            Tst_zje.Text = CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text) + CDec(Tst_se.Text)
            Tst_zkje.Text = Tst_zje.Text * Tst_zk.Text / 100
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Tst_sl is the percentage tax rate, and the steps match Tst_qthy_TextChanged.
    ''' </summary>
    Private Sub Tst_sl_TextChanged(sender As Object, e As EventArgs) Handles Tst_sl.TextChanged
        Try
            Tst_je.Text = CDec(Tst_dj.Text) * CDec(Tst_sl1.Text)
            Tst_jgje.Text = CDec(Tst_jgdj.Text) * CDec(Tst_sl1.Text)
            Tst_se.Text = (CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text)) * CDec(Tst_sl.Text) / 100
            Tst_zje.Text = CDec(Tst_je.Text) + CDec(Tst_jgje.Text) + CDec(Tst_qthy.Text) + CDec(Tst_se.Text)
            Tst_zkje.Text = Tst_zje.Text * Tst_zk.Text / 100
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the discount amount is refreshed, using the total as currently shown.
    ''' </summary>
    Private Sub Tst_zk_TextChanged(sender As Object, e As EventArgs) Handles Tst_zk.TextChanged
        Try
            Tst_zkje.Text = Tst_zje.Text * Tst_zk.Text / 100
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads 系统配置 row 10. "1" hides the processing, other-fee, tax and total labels, boxes and
    ''' DataGridView5 columns, and widens the remaining boxes. "2" shows them again and narrows the
    ''' boxes. Any other value changes nothing. The grid columns are looked up by name, so they must
    ''' exist.
    ''' </summary>
    Private Sub showbillitem()
        Dim pvalue As String
        pvalue = objdb.ReturnValue("select 项值 from 系统配置 where 编号=10")
        If pvalue = "1" Then
            ToolStripLabel13.Visible = False
            ToolStripLabel14.Visible = False
            ToolStripLabel15.Visible = False
            ToolStripLabel16.Visible = False
            ToolStripLabel17.Visible = False
            ToolStripLabel18.Visible = False
            ToolStripLabel19.Visible = False
            Tst_jgdj.Visible = False
            Tst_jgje.Visible = False
            Tst_qthy.Visible = False
            Tst_sl.Visible = False
            Tst_se.Visible = False
            Tst_zje.Visible = False

            DataGridView5.Columns("加工单价").Visible = False
            DataGridView5.Columns("加工金额").Visible = False
            DataGridView5.Columns("其它费用").Visible = False
            DataGridView5.Columns("税率").Visible = False
            DataGridView5.Columns("税额").Visible = False
            DataGridView5.Columns("总金额").Visible = False
            ToolStripSeparator1.Visible = False

            ToolStripComboBox4.Width = 180
            Tst_dj.Width = 60
            Tst_je.Width = 60
            Tst_zk.Width = 60
            Tst_zkje.Width = 60
            ' Saved only once, so repeated "1" calls do not overwrite it with 80.
            If Tst_bzWidth = 0 Then Tst_bzWidth = Tst_bz.Width
            Tst_bz.Width = 80
            Tst_sl1.Width = 60
        ElseIf pvalue = "2" Then
            ToolStripLabel13.Visible = True
            ToolStripLabel14.Visible = True
            ToolStripLabel15.Visible = True
            ToolStripLabel16.Visible = True
            ToolStripLabel17.Visible = True
            ToolStripLabel18.Visible = True
            ToolStripLabel19.Visible = True
            Tst_jgdj.Visible = True
            Tst_jgje.Visible = True
            Tst_qthy.Visible = True
            Tst_sl.Visible = True
            Tst_se.Visible = True
            Tst_zje.Visible = True

            DataGridView5.Columns("加工单价").Visible = True
            DataGridView5.Columns("加工金额").Visible = True
            DataGridView5.Columns("其它费用").Visible = True
            DataGridView5.Columns("税率").Visible = True
            DataGridView5.Columns("税额").Visible = True
            DataGridView5.Columns("总金额").Visible = True
            ToolStripComboBox4.Width = 80
            ToolStripSeparator1.Visible = True
            Tst_sl1.Width = 35
            Tst_dj.Width = 35
            Tst_je.Width = 35
            Tst_zk.Width = 35
            Tst_zkje.Width = 35
            ' If "2" is applied before any "1", Tst_bz keeps its current width.
            If Tst_bzWidth > 0 Then Tst_bz.Width = Tst_bzWidth
        ElseIf pvalue = "3" Then

        ElseIf pvalue = "4" Then

        End If
    End Sub

    ''' <summary>
    ''' The layout is reapplied only after the config dialog, opened with objint "10", returns OK.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim frm As New Frm_systemconfig
        frm.objint = "10"
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                showbillitem()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The toolbar button and the 导出明细数据 item share this export of DataGridView5.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click, 导出明细数据.Click
        objdb.DatagridViewToExcelOrderDisp(DataGridView5)
    End Sub

    ''' <summary>
    ''' Rows already selected stay selected. A first cell that is Nothing, or an empty string by
    ''' VB's comparison rules, leaves its row unselected.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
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

    ''' <summary>
    ''' Column settings are reapplied only on OK, but ChangeproductFilde runs either way.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click, 设置表格列名与显示顺序.Click
        Dim frm As New Frm_zdy
        frm.tableStr = "送货单明细"
        frm.dgv = DataGridView5
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
        End If
        ChangeproductFilde()
    End Sub
    ''' <summary>
    ''' For the six listed field names of 送货单明细, copies each 转换后列名 into the matching rows of four
    ''' other tables. The reader is closed in Finally even after an error.
    ''' </summary>
    Sub ChangeproductFilde()
        Dim zdmRd As OleDbDataReader = objdb.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='送货单明细'")
        Try
            Do While zdmRd.Read
                If zdmRd("字段名").ToString.Trim = "重量" Or zdmRd("字段名").ToString.Trim = "批次" Or zdmRd("字段名").ToString.Trim = "颜色" Or zdmRd("字段名").ToString.Trim = "条码" Or zdmRd("字段名").ToString.Trim = "规格" Or zdmRd("字段名").ToString.Trim = "品名" Then
                    '重量、批次、颜色  转换后列名
                    setproductColName("商品资料", zdmRd("字段名").ToString.Trim, zdmRd("转换后列名").ToString.Trim)
                    setproductColName("送货单商品明细", zdmRd("字段名").ToString.Trim, zdmRd("转换后列名").ToString.Trim)
                    setproductColName("送货明细", zdmRd("字段名").ToString.Trim, zdmRd("转换后列名").ToString.Trim)
                    setproductColName("送货汇总", zdmRd("字段名").ToString.Trim, zdmRd("转换后列名").ToString.Trim)
                End If
            Loop
        Catch ex As Exception
            ' The first exception ends the loop and is shown in the ErrorInfo dialog.
            ErrorInfo.objex = ex : ErrorInfo.ShowDialog()
        Finally
            zdmRd.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sets 转换后列名 for one 表名 and 字段名 pair, doubling single quotes in all three values. The If
    ''' result is ignored, and callers use the function as a statement without reading a return
    ''' value.
    ''' </summary>
    Function setproductColName(ByVal Table As String, ByVal zdm As String, ByVal T_colname As String)
        Try
            If objdb.mycmd("update  自定义字段对应表 set   转换后列名='" & T_colname.Replace("'", "''") & "'   where 表名='" & Table.Replace("'", "''") & "' and 字段名='" & zdm.Replace("'", "''") & "'") Then
            End If
        Catch ex As Exception
            ' Errors are shown in the ErrorInfo dialog and do not propagate, so
            ' ChangeproductFilde's loop continues with the next row.
            ErrorInfo.objex = ex : ErrorInfo.ShowDialog()
        Finally
        End Try
    End Function
End Class
