' Handles the header fields and output of a receipt-entry form. When the amount changes, it
' recomputes the amount in written capitals and the change. It also looks up customers and shows,
' hides and relabels header fields from a per-table mapping read from the database. Beyond that,
' it toggles a product list panel, offers a compact layout, and writes a plain-text receipt or a
' cash-drawer pulse straight to a printer port. The form's controls are the shared state: txt_je
' feeds Lab_yfje, the change box and the printed total, while ChangeColumn and the compact layout
' both set the visibility of the same labels, so whichever runs last decides what shows.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Text
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    '商品快捷选择总额改变
    Private Sub txt_je_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_je.TextChanged
        ' Any exception in the recalculation is swallowed by the nested Try blocks, so a failed
        ' step just leaves the remaining boxes as they were.
        Try
            ' Only a non-empty numeric amount is processed; otherwise the capitals text, the due
            ' label and the change box keep their old values.
            If txt_je.Text <> "" And IsNumeric(txt_je.Text.Trim) = True Then
                txt_dx.Text = castU.Currency.ConvertToCapsString(txt_je.Text)
                Lab_yfje.Text = txt_je.Text
                Try
                    ' The change box is recalculated only when system setting 28 holds "1", and
                    ' that setting is read from the database again on every change to the amount
                    ' text.
                    If objdb.ReturnValue("select 项值 from 系统配置 where 编号=28") = "1" Then
                        Try
                            If Txt_zdy2.Text.Trim <> "" Then
                                If IsNumeric(Txt_zdy2.Text) Then
                                    ' Both are taken as decimals, so the result is exact
                                    ' currency. Example: paid 100, amount 80 gives 20.
                                    Txt_zdy3.Text = CDec(Txt_zdy2.Text) - CDec(txt_je.Text)
                                Else
                                    ' Only the message is shown; Txt_zdy3 keeps its previous
                                    ' value, but the sign step below still runs on it.
                                    MsgBox("输入不是数字!")
                                End If
                            Else
                                ' An empty Txt_zdy2 is filled with 0, so the result is the amount
                                ' negated, e.g. amount 80 gives -80 before the sign step.
                                Txt_zdy2.Text = 0
                                If IsNumeric(Txt_zdy2.Text) Then
                                    ' Relies on late-bound string arithmetic: both texts are
                                    ' converted to numbers before subtracting.
                                    Txt_zdy3.Text = Txt_zdy2.Text - txt_je.Text
                                End If
                            End If
                            ' Flips the sign of the result so the box ends up showing the amount
                            ' minus Txt_zdy2: -80 becomes 80, 20 becomes -20, and a result of
                            ' exactly "0" is left alone.
                            If Txt_zdy3.Text.Trim.ToString.Contains("-") Then
                                Txt_zdy3.Text = Txt_zdy3.Text.ToString.Replace("-", "")
                            ElseIf Txt_zdy3.Text.Trim.ToString <> "0" And IsNumeric(Txt_zdy3.Text.Trim) Then
                                Txt_zdy3.Text = "-" & Txt_zdy3.Text.ToString

                            End If
                        Catch ex As Exception

                        End Try

                    End If
                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each time the panel is opened, the whole product list is queried again, so changes made
    ''' elsewhere appear; closing only hides the panel.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If Panel1.Visible = False Then
            Dim sql As String = "select * from 商品清单  "
            DataGridView2.DataSource = objdb.myds(sql).Tables(0).DefaultView
            Panel1.Visible = True
        Else
            Panel1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Matches the Enter key by its enum name, runs the ToolStripButton2 click handler, then moves
    ''' focus to ToolStripComboBox4; SuppressKeyPress stays False, so the key press still reaches
    ''' the control.
    ''' </summary>
    Private Sub ToolStripTextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode.ToString = "Return" Then
            Call ToolStripButton2_Click(sender, e)
            ToolStripComboBox4.Focus()
            e.SuppressKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling as ToolStripTextBox2_KeyDown, for the third tool strip text box.
    ''' </summary>
    Private Sub ToolStripTextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode.ToString = "Return" Then
            Call ToolStripButton2_Click(sender, e)
            ToolStripComboBox4.Focus()
            e.SuppressKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' Finds customers whose code, company name, person name or pinyin code contains the typed
    ''' text, with quotes doubled so they stay inside the SQL literal; empty text gives the pattern
    ''' '%%', which lists every customer with a non-null value in one of those columns.
    ''' </summary>
    Private Sub txt_fkrmc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_fkrmc.Click
        Dim sql As String = "SELECT 客户编码, 单位名称, 姓名, 手机, 电话, 省份 + 县市 + 区镇 + 地址 AS 地址 FROM 客户资料 where 客户编码 like '%" + txt_fkrmc.Text.ToString.Replace("'", "''") + "%' or 单位名称 like '%" + txt_fkrmc.Text.ToString.Replace("'", "''") + "%' or 姓名 like '%" + txt_fkrmc.Text.ToString.Replace("'", "''") + "%' or 拼音编码 like '%" + txt_fkrmc.Text.ToString.Replace("'", "''") + "%'"
        DataGridView1.DataSource = objdb.myds(sql).Tables(0).DefaultView
        DataGridView1.Visible = True
        ' The grid is left visible only when the search returned at least one row.
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Visible = True
        Else
            DataGridView1.Visible = False

        End If
        ' ChangeColumn2 gets the customer table name and the results grid; the lines after it show
        ' the remark, contact and phone labels and the remark box whatever their configured
        ' visibility.
        ChangeColumn2("客户资料", DataGridView1)
        Label26.Visible = True
        Label27.Visible = True
        txt_remark.Visible = True
        Label31.Visible = True
        Label7.Visible = True

    End Sub
    '快捷表面显示和隐藏自定义
    Public Function ChangeColumn(ByVal Table As String)
        Dim round As OleDbDataReader
        ' The table name goes into the query with quotes doubled; if this call throws, the
        ' exception leaves the function because it sits outside the Try.
        round = objdb.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='" + Replace(Table, "'", "''") + "'")
        Try
            While round.Read
                ' GetValue(1) is 转换后列名, the second selected column, used as the new caption.
                If round("字段名") = "自定义1" Then
                    Label19.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label19.Visible = False
                        Txt_zdy1.Visible = False
                        PictureBox5.Visible = False
                    Else
                        Label19.Visible = True
                        Txt_zdy1.Visible = True
                        PictureBox5.Visible = True
                    End If
                End If
                If round("字段名") = "自定义2" Then
                    Label20.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label20.Visible = False
                        Txt_zdy2.Visible = False
                    Else
                        Label20.Visible = True
                        Txt_zdy2.Visible = True
                    End If
                End If

                If round("字段名") = "自定义3" Then
                    Label8.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label8.Visible = False
                        Txt_zdy3.Visible = False
                    Else
                        Label8.Visible = True
                        Txt_zdy3.Visible = True
                    End If
                End If

                If round("字段名") = "自定义4" Then
                    Label11.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label11.Visible = False
                        Txt_zdy4.Visible = False
                    Else
                        Label11.Visible = True
                        Txt_zdy4.Visible = True
                    End If
                End If

                If round("字段名") = "自定义5" Then
                    Label12.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label12.Visible = False
                        Txt_zdy5.Visible = False
                    Else
                        Label12.Visible = True
                        Txt_zdy5.Visible = True
                    End If
                End If

                ' From here the same pattern covers the standard header fields: each mapped name
                ' drives one label and one input control.
                If round("字段名") = "送货方式" Then
                    Label26.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label26.Visible = False
                        Com_shfs.Visible = False
                    Else
                        Label26.Visible = True
                        Com_shfs.Visible = True
                    End If
                End If

                If round("字段名") = "备注" Then
                    Label27.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label27.Visible = False
                        txt_remark.Visible = False
                    Else
                        Label27.Visible = True
                        txt_remark.Visible = True
                    End If
                End If
                If round("字段名") = "摘要" Then
                    Label28.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label28.Visible = False
                        Com_zy.Visible = False
                    Else
                        Label28.Visible = True
                        Com_zy.Visible = True
                    End If
                End If
                If round("字段名") = "业务员" Then
                    Lab_ywy.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_ywy.Visible = False
                        Com_ywy.Visible = False
                    Else
                        Lab_ywy.Visible = True
                        Com_ywy.Visible = True
                    End If
                End If
                If round("字段名") = "会计" Then
                    Lab_会计.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_会计.Visible = False
                        Com_kj.Visible = False
                    Else
                        Lab_会计.Visible = True
                        Com_kj.Visible = True
                    End If
                End If
                If round("字段名") = "出纳" Then
                    Lab_出纳.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_出纳.Visible = False
                        Com_cn.Visible = False
                    Else
                        Lab_出纳.Visible = True
                        Com_cn.Visible = True
                    End If
                End If
                If round("字段名") = "收款人" Then
                    Lab_收款人.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_收款人.Visible = False
                        Com_skr.Visible = False
                    Else
                        Lab_收款人.Visible = True
                        Com_skr.Visible = True
                    End If
                End If
                If round("字段名") = "经手人" Then
                    Lab_经手人.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_经手人.Visible = False
                        Com_jsr.Visible = False
                    Else
                        Lab_经手人.Visible = True
                        Com_jsr.Visible = True
                    End If
                End If
                If round("字段名") = "复核人" Then
                    Lab_复核人.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_复核人.Visible = False
                        Com_fhr.Visible = False
                    Else
                        Lab_复核人.Visible = True
                        Com_fhr.Visible = True
                    End If
                End If
                If round("字段名") = "记帐人" Then
                    Lab_记帐人.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_记帐人.Visible = False
                        Com_jzr.Visible = False
                    Else
                        Lab_记帐人.Visible = True
                        Com_jzr.Visible = True
                    End If
                End If
                If round("字段名") = "送货日期" Then
                    Lab_shrq.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Lab_shrq.Visible = False
                        dtp_shrq.Visible = False
                    Else
                        Lab_shrq.Visible = True
                        dtp_shrq.Visible = True
                    End If
                End If
                If round("字段名") = "单据号码" Then
                    Label13.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label13.Visible = False
                        txt_djhm.Visible = False
                    Else
                        Label13.Visible = True
                        txt_djhm.Visible = True
                    End If
                End If
                If round("字段名") = "单据日期" Then
                    Label29.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label29.Visible = False
                        开单日期DateTimePicker.Visible = False
                    Else
                        Label29.Visible = True
                        开单日期DateTimePicker.Visible = True
                    End If
                End If
                If round("字段名") = "付款类型" Then
                    Label6.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label6.Visible = False
                        Com_fklx.Visible = False
                    Else
                        Label6.Visible = True
                        Com_fklx.Visible = True
                    End If
                End If
                If round("字段名") = "联系地址" Then
                    Label16.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label16.Visible = False
                        txt_address.Visible = False
                    Else
                        Label16.Visible = True
                        txt_address.Visible = True
                    End If
                End If

                If round("字段名") = "联系电话" Then
                    Label7.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label7.Visible = False
                        Txt_phone.Visible = False
                    Else
                        Label7.Visible = True
                        Txt_phone.Visible = True
                    End If
                End If
                If round("字段名") = "联系人" Then
                    Label31.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label31.Visible = False
                        Txt_lxr.Visible = False
                    Else
                        Label31.Visible = True
                        Txt_lxr.Visible = True
                    End If
                End If
                '付款人名称
                If round("字段名") = "付款人名称" Then
                    Label30.Text = round.GetValue(1)
                    If round("是否显示") = "0" Then
                        Label30.Visible = False
                        txt_fkrmc.Visible = False
                    Else
                        Label30.Visible = True
                        txt_fkrmc.Visible = True
                    End If
                End If
                '金额
                If round("字段名") = "金额" Then

                    ' The amount row only toggles visibility; its label caption is never replaced.
                    If round("是否显示") = "0" Then
                        Label32.Visible = False
                        txt_je.Visible = False
                    Else
                        Label32.Visible = True
                        txt_je.Visible = True
                    End If
                End If
            End While

        Catch ex As Exception
            ' An error while reading stops processing of the remaining rows and shows the error
            ' dialog; the reader is still closed in Finally.
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            round.Close()
        End Try
    End Function

    ''' <summary>
    ''' Opens the field customisation dialog for the 送货单 table and, only when it closes with OK,
    ''' reapplies that table's mapping so the new captions and visibility show at once.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Dim fzdy As New Frm_zdy
        fzdy.tableStr = "送货单"
        If fzdy.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Call ChangeColumn("送货单")
            Exit Sub
        End If

    End Sub
    '收款简洁样式
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Compact layout: shows the payment group, copies the amount into the due label, and hides
        ' the captions of most header fields; of the input controls, only txt_remark and dtp_shrq
        ' are hidden.
        GroupBox1.Visible = True
        Lab_yfje.Text = txt_je.Text
        PictureBox2.Visible = False

        txt_remark.Visible = False
        Label26.Visible = False
        Label27.Visible = False
        Label28.Visible = False
        Lab_收款人.Visible = False
        Lab_复核人.Visible = False
        Lab_记帐人.Visible = False
        Lab_出纳.Visible = False
        Lab_经手人.Visible = False
        Lab_会计.Visible = False
        Lab_shrq.Visible = False
        dtp_shrq.Visible = False
        Label13.Visible = False
        Label29.Visible = False
        Label30.Visible = False
        Label31.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label16.Visible = False
        Label32.Visible = False

    End Sub
    '钱箱打开
    Private Sub kaiqianxiang()
        ' Opens LPT1 as an existing device with read and write access through the Win32 CreateFile
        ' call; -1 is the invalid-handle value, meaning the port could not be opened.
        Dim handle As IntPtr
        handle = CreateFile("LPT1", CType(&HC0000000, Integer), 0, 0, 3, 0, 0) '连接文件
        If (handle.ToInt32 = -1) Then
            MsgBox("没有连接打印机或者打印机端口不是LPT1")
            Return
        End If

        Dim fileStream As IO.FileStream = New IO.FileStream(handle, IO.FileAccess.ReadWrite)
        Dim reader As IO.StreamReader = New IO.StreamReader(fileStream)
        Dim writer As IO.StreamWriter = New IO.StreamWriter(fileStream, System.Text.Encoding.Default)
        ' ESC p is the ESC/POS pulse command that kicks the cash drawer; the three characters
        ' after it are the pin selector and the on and off pulse times.
        writer.Write(Chr(27).ToString + "p" + Chr(0).ToString + "<" + Chr(255).ToString)
        ' Closing the writer flushes the command to the port before the stream is closed.
        writer.Close()
        fileStream.Close()
    End Sub
    '打印
    Private Sub print(ByVal num As String, ByVal Printname As String)
        ' Nothing is printed or sent unless the user answers Yes; the device opened is whatever
        ' name Printname holds.
        If MsgBox("是否要打印明细清单?", MsgBoxStyle.YesNo, "重要提示") = MsgBoxResult.Yes Then
            Dim readerpro As OleDb.OleDbDataReader = Nothing
            Dim fileStream As IO.FileStream = Nothing
            Try
                Dim handle As IntPtr
                handle = CreateFile(Printname, CType(&HC0000000, Integer), 0, 0, 3, 0, 0) '连接文件
                ' Exit Sub here still runs the Finally block, which then has nothing to close.
                If (handle.ToInt32 = -1) Then
                    MsgBox("没有连接打印机或者打印机端口不是" + Printname)
                    Exit Sub
                End If

                fileStream = New IO.FileStream(handle, IO.FileAccess.ReadWrite)
                Dim reader As IO.StreamReader = New IO.StreamReader(fileStream)
                Dim writer As IO.StreamWriter = New IO.StreamWriter(fileStream, System.Text.Encoding.Default)
                Dim i As Integer
                ' Txt_topint sets how many blank lines are fed before the header; a non-numeric
                ' value throws and ends in the printer error message.
                For i = 0 To CInt(Txt_topint.Text.Trim) - 1
                    writer.WriteLine()
                Next
                Dim str As String = ""
                ' The loop runs from 0 to the value inclusive, so the left margin is one space
                ' wider than Txt_leftint: 2 gives three spaces, prefixed to most lines below.
                For i = 0 To CInt(Txt_leftint.Text.Trim)
                    str = str + " "
                Next
                writer.Write(str + "欢迎您光临" + objdb.ReturnValue("select  公司名称 from 企业资料"))
                writer.WriteLine()
                writer.WriteLine()
                ' Index 18 of the culture's standard date-time pattern list is used, so the
                ' printed date and time layout depends on the machine's culture settings.
                writer.Write(str + (Now.GetDateTimeFormats.GetValue(18)).ToString + " 单号：" + num)

                writer.WriteLine()
                writer.Write(str + "品名                数量    单价    金额")
                writer.WriteLine()
                writer.Write(str + "----------------------------------")
                writer.WriteLine()


                ' Joins product names to this document number's detail rows; a detail row whose
                ' product code has no match in 商品清单 is not printed.
                readerpro = objdb.myrd("SELECT 商品清单.品名, 收据明细.数量, 收据明细.单价, 收据明细.金额 FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号)   WHERE (收据明细.单据编号 = '" + Replace(num, "'", "''") + "')")
                Dim m As Integer = 0
                Dim name As String
                While readerpro.Read
                    name = readerpro.GetValue(0).ToString.Trim
                    ' Pads the name to 20 bytes in the default code page so the quantity column
                    ' lines up with wide characters: an 8-byte name gets 12 spaces, while one of
                    ' 20 bytes or more is printed as is and pushes the rest of the line right.
                    If System.Text.Encoding.Default.GetBytes(readerpro.GetValue(0).ToString.Trim).Length < 20 Then
                        For n As Integer = System.Text.Encoding.Default.GetBytes(readerpro.GetValue(0).ToString.Trim).Length To 19
                            name = name + " "
                        Next
                    End If
                    writer.Write(str + name.ToString + readerpro.GetValue(1).ToString + "    " + readerpro.GetValue(2).ToString + "    " + readerpro.GetValue(3).ToString)
                    writer.WriteLine()
                    ' m counts detail lines, not the sum of quantities, and is printed as the item
                    ' count.
                    m = m + 1
                End While
                readerpro.Close()
                ' The loop appends two "#" to give "0.##": at most two decimals and no trailing
                ' zeros, so 12.346 prints as 12.35 and 80 as 80.
                Dim numFormat As String = "0."
                For i = 0 To 1
                    numFormat = numFormat + "#"
                Next
                writer.Write(str + "----------------------------------")
                writer.WriteLine()
                ' The total comes from the amount box, not from the printed lines, and is padded
                ' to 20 bytes like the item names so 件数 starts in the name column's width.
                Dim zj As String = "合计:" + Format(CDec(txt_je.Text.Trim), numFormat)
                If System.Text.Encoding.Default.GetBytes(zj).Length < 20 Then
                    For s As Integer = System.Text.Encoding.Default.GetBytes(zj).Length To 19
                        zj = zj + " "
                    Next
                End If
                writer.Write(str + zj + "件数:" + m.ToString)
                writer.WriteLine()
                ' Paid and change amounts come from txt_sfje and txt_zl; an empty or non-numeric
                ' box throws here and the slip stops partway.
                writer.Write(str + "实收:" + Format(CDec(txt_sfje.Text.Trim), numFormat))
                writer.WriteLine()
                writer.Write(str + "找零:" + Format(CDec(txt_zl.Text.Trim), numFormat))
                writer.WriteLine()
                ' This line is written without the left margin prefix.
                writer.Write("多谢惠顾，请保留以便做退货之依据")
                writer.WriteLine()
                writer.Write(str + "址址：" + objdb.ReturnValue("select 地址 from 企业资料"))
                writer.WriteLine()
                writer.Write(str + "服务电话：" + objdb.ReturnValue("select 电话 from 企业资料"))
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                ' After the feed lines, the same drawer-kick sequence as in kaiqianxiang is sent,
                ' so printing a slip also opens the cash drawer.
                writer.Write(Chr(27).ToString + "p" + Chr(0).ToString + "<" + Chr(255).ToString)
                writer.Close()
                fileStream.Close()
            Catch ex As Exception
                ' Any failure in the block, including bad margin or amount text or a query error,
                ' is reported with the same printer message.
                MsgBox("没有连接打印机！")
                Exit Sub
            Finally
                ' Closing again in Finally covers the early exits; the reader and stream may
                ' already be closed by this point.
                If readerpro IsNot Nothing Then readerpro.Close()
                If fileStream IsNot Nothing Then fileStream.Close()
            End Try

        End If

    End Sub


End Class
