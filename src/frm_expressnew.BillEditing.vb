Partial Public Class frm_expressnew
    Inherits System.Windows.Forms.Form


    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Try

            Dim sqlstr As String
            sqlstr = "SELECT 快递单编号, 运单号, 寄件人编号, 收件人编号, 订单编号, 买家ID, 采集明细编号, "
            sqlstr = sqlstr + "出库单编号, 打印时间, 是否打印, 删除标志, 作废标志, 卖家备注, 数量, 内件描述,"
            sqlstr = sqlstr + "单据生成时间, 创建用户编号, 快递单模板编号, 结算方式, 打印商品名称,"
            sqlstr = sqlstr + "打印商品数量, 打印发件时间, 打印卖家备注, 打印发件人签名,"
            sqlstr = sqlstr + "买家ID作为收件人单位名称, 是否打印发货单, 买家备注, 重量, 快递费, 业务员, 快递单主表.证件号, "
            sqlstr = sqlstr + "保价金额, 是否月结, 月结帐号, 体积, 回单号, 签回单, 是否保价, 是否代收货款,"
            sqlstr = sqlstr + "代收金额, 包装费, 是否文件, 是否物品, 是否其它, 是否加急, 是否非禁寄品,"
            sqlstr = sqlstr + "是否易碎品, 签收短信通知,单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家"
            sqlstr = sqlstr + " FROM 快递单主表   "
            If DataGridView5.CurrentRow.Cells("快递单编号").Value.ToString <> "" Then
                objbill = DataGridView5.CurrentRow.Cells("快递单编号").Value.ToString

                Dim dr As Data.OleDb.OleDbDataReader = objdbole.myrd(sqlstr + " where 快递单编号=" + DataGridView5.CurrentRow.Cells("快递单编号").Value.ToString + "")

                Dim myjjr As String
                Dim myshr As String
                Do While dr.Read()
                    T_m_ydh.Text = dr("运单号")
                    myjjr = dr("寄件人编号")
                    myshr = dr("收件人编号")
                    T_m_ddbh.Text = dr("订单编号")
                    T_m_mjid.Text = dr("买家ID")
                    T_m_mjbz.Text = dr("卖家备注")
                    T_m_sl.Text = dr("数量")
                    T_m_njms.Text = dr("内件描述")
                    Com_kdmb.SelectedItem = dr("快递单模板编号")
                    Com_jsfs.Text = dr("结算方式")
                    Chk_dyspmc.Checked = dr("打印商品名称")
                    Chk_dyspsl.Checked = dr("打印商品数量")
                    Chk_dyfjsj.Checked = dr("打印发件时间")
                    Chk_dymjpz.Checked = dr("打印卖家备注")
                    Chk_dyfjrqm.Checked = dr("打印发件人签名")
                    T_m_zl.Text = dr("重量")
                    T_m_kdh.Text = dr("快递费")

                    T_m_ywy.Text = dr("业务员")
                    T_j_zjh.Text = dr("证件号")

                    T_m_bjje.Text = dr("保价金额")
                    Chb_m_sfyj.Checked = dr("是否月结")
                    T_m_yjzh.Text = dr("月结帐号")
                    T_m_tj.Text = dr("体积")
                    T_m_hdh.Text = dr("回单号")
                    Chb_m_qhd.Checked = dr("签回单")
                    Chb_m_bj.Checked = dr("是否保价")
                    Chb_m_dshk.Checked = dr("是否代收货款")
                    T_m_dsje.Text = dr("代收金额")
                    T_m_bzh.Text = dr("包装费")
                    chb_m_wj.Checked = dr("是否文件")
                    chb_m_wp.Checked = dr("是否物品")
                    chb_m_qt.Checked = dr("是否其它")
                    chb_m_jj.Checked = dr("是否加急")
                    chb_m_fjjp.Checked = dr("是否非禁寄品")
                    chb_m_ycp.Checked = dr("是否易碎品")
                    Chk_qsdxtz.Checked = dr("签收短信通知")

                    T_s_dwmc.Text = dr("单位名称")
                    T_s_name.Text = dr("姓名")
                    T_s_sh.Text = dr("省份")
                    T_s_xs.Text = dr("县市")
                    T_s_qz.Text = dr("区镇")
                    T_s_address.Text = dr("地址")
                    T_s_mobile.Text = dr("手机")
                    T_s_phone.Text = dr("电话")
                    T_s_zip.Text = dr("邮编")
                    T_s_gj.Text = dr("国家")

                Loop
                dr.Close()
                TabControl1.SelectedIndex = 0
            End If
            objAddkd = False
            Label46.Text = "当前正在编辑单据编号: " + DataGridView5.CurrentRow.Cells("快递单编号").Value.ToString

        Catch ex As Exception
            MsgBox("读取单据失败！" & ex.Message)
        End Try

    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            Return

        End If

        T_m_njms.Text = ""

    End Sub


    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        T_m_mjbz.Text = ComboBox4.SelectedItem.ToString


    End Sub

    Private Sub T_m_hdh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_m_hdh.TextChanged
        If T_m_hdh.Text.Trim <> "" Then
            Chb_m_qhd.Checked = True
        Else
            Chb_m_qhd.Checked = False

        End If
    End Sub

    Private Sub T_m_bjje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_m_bjje.TextChanged
        If T_m_bjje.Text.Trim <> "" Then
            Chb_m_bj.Checked = True
        Else
            Chb_m_bj.Checked = False
        End If
    End Sub

    Private Sub T_m_dsje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_m_dsje.TextChanged
        If T_m_dsje.Text.Trim <> "" Then
            Chb_m_dshk.Checked = True
        Else
            Chb_m_dshk.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Return

        End If

        T_m_njms.Text = ""
    End Sub

    Private Sub T_m_yjzh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_m_yjzh.TextChanged
        If T_m_yjzh.Text.Trim <> "" Then
            Chb_m_sfyj.Checked = True
            Com_jsfs.SelectedIndex = 1
        Else
            Chb_m_sfyj.Checked = False
            Com_jsfs.SelectedIndex = 0
        End If
    End Sub

    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

    Private Sub updateData()

        If T_s_name.Text.Trim = "" Then
            MsgBox("收件人没有填写，请选择收件人！")
            T_s_name.Focus()
            Return
        End If
        If T_s_mobile.Text.Trim = "" Then
            MsgBox("收件人手机没有填写 ！")
            T_s_mobile.Focus()
            Return
        End If
        If T_s_address.Text.Trim = "" Then
            MsgBox("收件人地址没有填写！")
            T_s_address.Focus()
            Return
        End If
        If T_j_name.Text.Trim = "" Or T_j_mobile.Text.Trim = "" Or T_j_address.Text.Trim = "" Then
            MsgBox("填写不完整，请检查寄件人姓名，手机，地址！")
            Return
        End If

        Dim myjjr As String = ""
        Dim myshr As String = ""

        If objtb.CheckJJR("SELECT 客户编号, 单位名称  FROM 客户资料 where 地址='" + SqlText(T_s_address.Text.Trim) + "'") = False Then
            Try

                If objtb.InsertJJR("INSERT INTO 客户资料(单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家)" + "VALUES ('" + SqlText(T_s_dwmc.Text.Trim) + "', '" + SqlText(T_s_name.Text.Trim) + "','" + SqlText(T_s_sh.Text.Trim) + "', '" + SqlText(T_s_xs.Text.Trim) + "', '" + SqlText(T_s_qz.Text.Trim) + "', '" + SqlText(T_s_address.Text.Trim) + "', '" + SqlText(T_s_mobile.Text.Trim) + "', '" + SqlText(T_s_phone.Text.Trim) + "', '" + SqlText(T_s_zip.Text.Trim) + "', '" + SqlText(T_s_gj.Text.Trim) + "')") = True Then

                Else
                    MsgBox("保存失败！")
                    Return
                End If
            Catch ex As Exception
                MsgBox("保存失败！")
                Return
            End Try

        End If
        myshr = objdbole.ReturnValue("SELECT top 1 客户编号  FROM 客户资料 where 地址='" + SqlText(T_s_address.Text.Trim) + "'  order by  客户编号 desc")
        myjjr = ""
        If objtb.CheckJJR("SELECT 用户编号, 单位名称  FROM 寄件人 where 地址='" + SqlText(T_j_address.Text.Trim) + "'") = False Then
            Try

                If objtb.InsertJJR("INSERT INTO 寄件人(单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家,证件号)" + "VALUES ('" + SqlText(T_j_dwmc.Text.Trim) + "', '" + SqlText(T_j_name.Text.Trim) + "','" + SqlText(T_j_sf.Text.Trim) + "', '" + SqlText(T_j_xs.Text.Trim) + "', '" + SqlText(T_j_qz.Text.Trim) + "', '" + SqlText(T_j_address.Text.Trim) + "', '" + SqlText(T_j_mobile.Text.Trim) + "', '" + SqlText(T_j_phone.Text.Trim) + "', '" + SqlText(T_j_zip.Text.Trim) + "', '" + SqlText(T_j_gj.Text.Trim) + "', '" + SqlText(T_j_zjh.Text.Trim) + "')") = True Then

                Else
                    MsgBox("保存失败！")
                    Return
                End If
            Catch ex As Exception
                MsgBox("保存失败！")
                Return
            End Try


        End If

        myjjr = objdbole.ReturnValue("SELECT top 1 用户编号  FROM 寄件人 where 地址='" + SqlText(T_j_address.Text.Trim) + "' order by 用户编号 desc ")


        Dim ckdmb As String = ""
        ckdmb = Com_kdmb.Text

        AddBill()
        Dim FsqlStr As String = ""
        FsqlStr = FsqlStr + " update 快递单主表 set "
        FsqlStr = FsqlStr & " 运单号='" & SqlText(T_m_ydh.Text.Trim) & "', 寄件人编号='" & SqlText(myjjr) & "', 收件人编号= '" & SqlText(myshr) & "', 订单编号='" & SqlText(T_m_ddbh.Text.Trim) & "', 买家ID='" & SqlText(T_m_mjid.Text.Trim) & "', "
        FsqlStr = FsqlStr & "  卖家备注='" & SqlText(T_m_mjbz.Text.Trim) & "', 数量= '" & SqlText(T_m_sl.Text.Trim) & "', 内件描述='" & SqlText(T_m_njms.Text.Trim) & "', "
        FsqlStr = FsqlStr & " 快递单模板编号='" & SqlText(ckdmb) & "', 结算方式='" & SqlText(Com_jsfs.Text.Trim) & "', 打印商品名称='" & Chk_dyspmc.Checked & "', 打印商品数量='" & Chk_dyspsl.Checked & "', "
        FsqlStr = FsqlStr & " 单位名称='" & SqlText(T_s_dwmc.Text.Trim) & "',姓名= '" & SqlText(T_s_name.Text.Trim) & "',省份='" & SqlText(T_s_sh.Text.Trim) & "', 县市='" & SqlText(T_s_xs.Text.Trim) & "', 区镇='" & SqlText(T_s_qz.Text.Trim) & "',地址= '" & SqlText(T_s_address.Text.Trim) & "',手机= '" & SqlText(T_s_mobile.Text.Trim) & "',电话= '" & SqlText(T_s_phone.Text.Trim) & "', 邮编='" & SqlText(T_s_zip.Text.Trim) & "', 国家='" & SqlText(T_s_gj.Text.Trim) & "',"
        FsqlStr = FsqlStr & " 打印发件时间='" & Chk_dyfjsj.Checked & "', 打印卖家备注='" & Chk_dymjpz.Checked & "', 打印发件人签名= '" & Chk_dyfjrqm.Checked & "', "
        FsqlStr = FsqlStr & "  重量='" & SqlText(T_m_zl.Text.Trim) & "', 快递费='" & SqlText(T_m_kdh.Text.Trim) & "', 业务员='" & SqlText(T_m_ywy.Text.Trim) & "', 证件号= '" & SqlText(T_j_zjh.Text.Trim) & "',  保价金额= '" & SqlText(T_m_bjje.Text.Trim) & "', 是否月结= '" & Chb_m_sfyj.Checked & "', "
        FsqlStr = FsqlStr & " 月结帐号='" & SqlText(T_m_yjzh.Text.Trim) & "', 体积= '" & SqlText(T_m_tj.Text.Trim) & "', 回单号= '" & SqlText(T_m_hdh.Text.Trim) & "', 签回单='" & Chb_m_qhd.Checked & "', 是否保价='" & Chb_m_bj.Checked & "', 是否代收货款='" & Chb_m_dshk.Checked & "', 代收金额='" & SqlText(T_m_dsje.Text.Trim) & "', 包装费= '" & SqlText(T_m_bzh.Text.Trim) & "', "
        FsqlStr = FsqlStr & "  是否文件='" & chb_m_wj.Checked & "', 是否物品='" & chb_m_wp.Checked & "', 是否其它='" & chb_m_qt.Checked & "', 是否加急='" & chb_m_jj.Checked & "', 是否非禁寄品='" & chb_m_fjjp.Checked & "', 是否易碎品='" & chb_m_ycp.Checked & "', 签收短信通知='" & Chk_qsdxtz.Checked & "'"
        FsqlStr = FsqlStr + "  where 快递单编号=" + Label46.Text.Replace("当前正在编辑单据编号: ", "")

        Try

            If objdbole.mycmd(FsqlStr) = True Then

            Else
                MsgBox("保存失败！")
                Return
            End If

            MsgBox("保存成功！")
        Catch ex As Exception

            MsgBox("保存失败！")

        End Try
    End Sub

End Class
