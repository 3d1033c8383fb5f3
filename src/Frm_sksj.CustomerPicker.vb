' Lets the user pick a customer from a grid to fill the form's customer fields, and adds a product
' line to DataGridView5 from the entry boxes on the tool strip. LinkLabel1_LinkClicked loads 客户资料
' into DataGridView1 and swaps it with PictureBox2, txt_remark and the labels. DataGridView1_Click
' copies the chosen row into the text boxes, swaps the panels back and loads that customer's
' 自定义1–5 values. searchProduct looks up 商品清单 by 货号 and can create a missing product first. It
' relies on selectint holding the chosen 货号, and it clears selectint after each added line.
Imports System.Data.OleDb

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing in this file assigns this flag; only when it is True does a customer pick replace
    ''' txt_djhm with the number from getClientNum.
    ''' </summary>
    Dim objAddkd As Boolean

    ''' <summary>
    ''' These five boxes receive the 自定义1 to 自定义5 values of the customer picked in DataGridView1.
    ''' </summary>
    Friend WithEvents Txt_zdy2 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy1 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy5 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy4 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_remark As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Txt_lxr As System.Windows.Forms.TextBox
    Friend WithEvents txt_address As System.Windows.Forms.TextBox
    Friend WithEvents Txt_phone As System.Windows.Forms.TextBox
    Friend WithEvents txt_djhm As System.Windows.Forms.TextBox
    Friend WithEvents txt_fkrmc As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' All the work sits inside one Try with an empty Catch. With no selected row, SelectedRows(0)
    ''' throws, and the handler ends quietly. A later failure leaves any fields already copied in
    ''' place.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        Try
            ' A DBNull cell is not Nothing, so it passes this check, and its ToString gives an
            ' empty name.
            If DataGridView1.SelectedRows(0).Cells("单位名称").Value IsNot Nothing Then
                txt_fkrmc.Text = DataGridView1.SelectedRows(0).Cells("单位名称").Value.ToString
                Txt_lxr.Text = DataGridView1.SelectedRows(0).Cells("姓名").Value.ToString

                Try
                    ' Mobile "111" and phone "222" give "111 222"; if building that string throws,
                    ' the Catch falls back to the phone number alone.
                    Txt_phone.Text = DataGridView1.SelectedRows(0).Cells("手机").Value.ToString + " " + DataGridView1.SelectedRows(0).Cells("电话").Value.ToString
                Catch ex As Exception
                    Txt_phone.Text = DataGridView1.SelectedRows(0).Cells("电话").Value.ToString
                End Try
                txt_address.Text = DataGridView1.SelectedRows(0).Cells("地址").Value.ToString

                ' Restores the same controls as the Else branch of LinkLabel1_LinkClicked, so the
                ' picker closes once a customer is chosen.
                DataGridView1.Visible = False
                PictureBox2.Visible = True
                txt_remark.Visible = True
                Label26.Visible = True
                Label27.Visible = True
                Label31.Visible = True
                Label7.Visible = True
                Label32.Visible = True

                Dim cnum As String = ""
                cnum = getClientNum()
                ' getClientNum runs on every pick, but txt_djhm is overwritten only when the
                ' result is non-empty and objAddkd is True; otherwise the existing number stays.
                If cnum <> "" And objAddkd = True Then
                    txt_djhm.Text = cnum
                End If
                ChangeColumn("送货单")
                rowcount()

                Dim rd As OleDb.OleDbDataReader
                ' The customer is found by the 单位名称 just copied into txt_fkrmc. A failure in any
                ' of the five assignments stops the rest.
                rd = objdb.myrd("select 自定义1,自定义2,自定义3,自定义4,自定义5 from 客户资料 where 单位名称='" & Replace(txt_fkrmc.Text, "'", "''") & "'")
                ' Only the first matching customer is read; with no match the five boxes keep
                ' their previous text.
                If rd.Read Then
                    Txt_zdy1.Text = rd("自定义1")
                    Txt_zdy2.Text = rd("自定义2")
                    Txt_zdy3.Text = rd("自定义3")
                    Txt_zdy4.Text = rd("自定义4")
                    Txt_zdy5.Text = rd("自定义5")

                End If
                rd.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Each call toggles the picker. Opening it re-queries every customer through objdb.myds, so
    ''' edits to 客户资料 show up the next time it opens.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        If DataGridView1.Visible = False Then
            Dim sql As String
            ' With no WHERE clause, every customer is listed. The combined 地址 column is what the
            ' grid click copies into txt_address.
            sql = "SELECT 客户编号, 单位名称, 姓名, 手机, 电话, 省份 + 县市 + 区镇 + 地址 AS 地址 FROM 客户资料 "
            DataGridView1.DataSource = objdb.myds(sql).Tables(0).DefaultView
            DataGridView1.Visible = True
            PictureBox2.Visible = False
            txt_remark.Visible = False
            Label26.Visible = False
            Label27.Visible = False
            Label32.Visible = False
        Else
            DataGridView1.Visible = False
            PictureBox2.Visible = True
            txt_remark.Visible = True
            Label26.Visible = True
            Label27.Visible = True
            Label31.Visible = True
            Label7.Visible = True
            Label32.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Reads the line values from the tool-strip boxes, then looks up productID. A found product
    ''' falls through to the selectint check below. A missing one either creates a new product and
    ''' adds it, or shows a message, and then always exits at the Exit Sub below.
    ''' </summary>
    Private Sub searchProduct(productID As String)
        Try
            '初始化变量
            Dim jshao, pinming, danwei, chima, pici, pihao, zhongliang As String
            Dim shuliang, dj, je, jgdj, jgje, qthy, sl, se, zje As Decimal
            Dim zhszk, zhszkje As Decimal
            Dim bz As String
            Dim tmsl As Decimal
            Dim dwsl As Decimal
            shuliang = 0
            dj = 0
            je = 0
            jgje = 0
            jgdj = 0
            qthy = 0
            sl = 0
            se = 0
            zje = 0
            zhszk = 0
            zhszkje = 0
            ' tmsl and dwsl are never read from the UI, so every added line carries 1 in both
            ' columns.
            tmsl = 1
            dwsl = 1
            ' The boxes convert implicitly to Decimal, so a blank or non-numeric box throws here.
            ' The outer Catch then drops the add without any message.
            shuliang = Tst_sl1.Text
            dj = Tst_dj.Text
            je = Tst_je.Text
            zhszk = Tst_zk.Text
            zhszkje = Tst_zkje.Text
            bz = Tst_bz.Text
            chima = Tst_gg.Text
            jgje = Tst_jgje.Text
            jgdj = Tst_jgdj.Text

            qthy = Tst_qthy.Text
            sl = Tst_sl.Text
            se = Tst_se.Text
            zje = Tst_zje.Text
            '判读是否存在
            Dim rd As OleDb.OleDbDataReader
            Try
                ' Doubling single quotes keeps a 货号 containing an apostrophe inside the string
                ' literal.
                rd = objdb.myrd("select * from 商品清单 where 货号 = '" & Replace(productID, "'", "''") & "'")
                If rd.Read Then
                    ' Each DBNull column becomes an empty string, so the row added later never
                    ' holds DBNull in these cells.
                    pinming = IIf(IsDBNull(rd("品名")), "", rd("品名"))
                    danwei = IIf(IsDBNull(rd("单位")), "", rd("单位"))
                    pihao = IIf(IsDBNull(rd("条码")), "", rd("条码"))
                    zhongliang = IIf(IsDBNull(rd("颜色")), "", rd("颜色"))
                    pici = IIf(IsDBNull(rd("批次")), "", rd("批次"))
                    jshao = IIf(IsDBNull(rd("重量")), "", rd("重量")) '根据需求添加
                Else
                    ' The reader is closed here because rd is reused for the new product's lookup
                    ' below.
                    rd.Close()
                    ToolStripComboBox4.Focus()
                    '在添加商品的时候，如果直接写入基础资料
                    If ToolStripComboBox4.Text.Trim <> "" And Not objdb.ReturnValueIsBeing("SELECT 品名  FROM 商品清单 where 品名='" & Replace(ToolStripComboBox4.Text.Trim, "'", "''") & "'") Then
                        '如果文本值存在则不需要考虑已经的商品
                        If MessageBox.Show("此商品不存在商品基础资料中，你是否增加呢?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            ' Each check aborts with a message before GetNum or InsertMXbill runs,
                            ' so nothing is written on invalid input.
                            If Tst_dw.Text.Trim = "" Then
                                MsgBox("单位没有填写！增加失败")
                                Exit Sub
                            End If
                            If Tst_dj.Text.Trim = "" Or IsNumeric(Tst_dj.Text.Trim) = False Then
                                MsgBox("单价没有填写！增加失败")
                                Exit Sub
                            End If
                            If Tst_sl.Text.Trim = "" Or IsNumeric(Tst_sl.Text.Trim) = False Then
                                MsgBox("单价没有填写！增加失败")
                                Exit Sub
                            End If
                            '进行增加动作
                            Dim nwnum As String

                            ' The new 货号 from GetNum is passed to InsertMXbill. Only on success is
                            ' it read back and used as the line's first column in place of
                            ' selectint.
                            nwnum = GetNum()
                            If InsertMXbill(nwnum) Then
                                Panel1.Visible = False
                                '执行查询
                                Dim proid As String
                                proid = nwnum
                                If proid <> "" Then
                                    rd = objdb.myrd("select * from 商品清单 where 货号 = '" & proid & "'")
                                    If rd.Read Then
                                        pinming = IIf(IsDBNull(rd("品名")), "", rd("品名"))
                                        danwei = IIf(IsDBNull(rd("单位")), "", rd("单位"))
                                        pihao = IIf(IsDBNull(rd("条码")), "", rd("条码"))
                                        zhongliang = IIf(IsDBNull(rd("颜色")), "", rd("颜色"))
                                        pici = IIf(IsDBNull(rd("批次")), "", rd("批次"))
                                        jshao = IIf(IsDBNull(rd("重量")), "", rd("重量")) '根据需求添加
                                        Panel1.Visible = False
                                        ' The 27 values must follow DataGridView5's column order;
                                        ' the last cell is always "0".
                                        DataGridView5.Rows.Add(proid, pinming, chima, danwei, tmsl, shuliang, dwsl, dj, je, jgdj, jgje,
                                     qthy, sl, se, zje, zhszk, zhszkje, bz, Tst_bz1.Text, Tst_bz2.Text, Tst_bz3.Text, Tst_bz4.Text, pihao, zhongliang, pici, jshao, "0")
                                        selectint = ""
                                        ' The label shows one less than Rows.Count, so a grid
                                        ' holding 5 rows reads 4.
                                        ToolStripLabel8.Text = DataGridView5.Rows.Count - 1
                                        rowcount()
                                        ResetValues()
                                    End If
                                    rd.Close()
                                End If
                            End If
                        End If
                    Else
                        MsgBox("请选择商品！")
                        Panel1.Visible = False
                    End If
                    Exit Sub
                End If
                rd.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try

            '判断是否选择了商品

            If selectint.Trim = "" Then
                If MessageBox.Show("没有选择商品或不存在此商品,是否要增加商品吗!", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim aa As New Frm_showproduct
                    aa.Show()
                End If
                ToolStripComboBox4.Focus()
            Else
                Panel1.Visible = False
                ' The line is keyed by selectint, while the other columns come from the product
                ' found by productID.
                DataGridView5.Rows.Add(selectint, pinming, chima, danwei, tmsl, shuliang, dwsl, dj, je, jgdj, jgje, qthy, sl, se, zje,
                                       zhszk,
                                       zhszkje,
                                       bz,
                                       Tst_bz1.Text,
                                       Tst_bz2.Text,
                                       Tst_bz3.Text,
                                       Tst_bz4.Text, pihao, zhongliang, pici, jshao, "0")
                ' Clearing selectint forces a fresh selection before the next line can be added.
                selectint = ""
                ToolStripLabel8.Text = DataGridView5.Rows.Count - 1
                rowcount()
                ResetValues()
            End If


        Catch ex As Exception

        End Try
    End Sub

End Class
