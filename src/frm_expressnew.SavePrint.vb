' Saves the edited express bill and prints it, and can reload a bill into the form.
' updateDataPrint checks the required recipient and sender fields. It makes sure both parties
' exist in the customer (客户资料) and sender (寄件人) tables, looks up their numbers by address and
' writes every field into 快递单主表. It then opens Frm_print_kdd and may load another bill through
' getbilldata. Label46 carries the current bill number between the two: getbilldata writes it
' after a fixed prefix, and updateDataPrint strips that prefix to build its WHERE clause.
Imports System.Data.OleDb
Partial Public Class frm_expressnew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates, then upserts the recipient and sender, updates the bill row and prints. Any
    ''' failed insert, failed update or exception shows the same save-failed message and returns, so
    ''' later steps never run.
    ''' </summary>
    Private Sub updateDataPrint()
        ' Recipient checks run one at a time and put focus on the first empty field.
        If T_s_name.Text.Trim = "" Then
            MsgBox("收件人没有填写，请选择收件人！")
            T_s_name.Focus()
            Exit Sub
        End If
        If T_s_mobile.Text.Trim = "" Then
            MsgBox("收件人手机没有填写 ！")
            T_s_mobile.Focus()
            Exit Sub
        End If
        If T_s_address.Text.Trim = "" Then
            MsgBox("收件人地址没有填写！")
            T_s_address.Focus()
            Exit Sub
        End If
        ' Sender name, mobile and address are checked together with one message and no focus
        ' change.
        If T_j_name.Text.Trim = "" Or T_j_mobile.Text.Trim = "" Or T_j_address.Text.Trim = "" Then
            MsgBox("填写不完整，请检查寄件人姓名，手机，地址！")
            Exit Sub
        End If
        Dim strtmp As String
        Dim strcmd As String
        strtmp = ""

        '检查收件人是否存在，如果不存在则加入数据库
        If objtb.CheckJJR("SELECT 客户编号, 单位名称  FROM 客户资料 where 地址='" & SqlText(T_s_address.Text.Trim) & "'") = False Then
            ' Runs only when no recipient row has this exact trimmed address, so a known address
            ' is reused even if its other fields differ from the form.
            Try
                Dim strtmp1 As Boolean = objtb.InsertJJR("INSERT INTO 客户资料(单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家)" & _
                "VALUES ('" & SqlText(T_s_dwmc.Text.Trim) & "', '" & SqlText(T_s_name.Text.Trim) & "','" & SqlText(T_s_sh.Text.Trim) & "', '" & SqlText(T_s_xs.Text.Trim) & "', '" & SqlText(T_s_qz.Text.Trim) _
                & "', '" & SqlText(T_s_address.Text.Trim) & "', '" & SqlText(T_s_mobile.Text.Trim) & "', '" & SqlText(T_s_phone.Text.Trim) & "', '" & SqlText(T_s_zip.Text.Trim) & "', '" & SqlText(T_s_gj.Text.Trim) & "')")
                ' A True result falls through to the number lookup, and False aborts.
                If strtmp1 = True Then
                Else
                    MsgBox("保存失败！")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("保存失败！")
                Exit Sub
            End Try
        End If
        ' Picks the largest 客户编号 among rows with this address. For example, if duplicates 12 and
        ' 30 share the address, 30 is used.
        strtmp = objdbole.ReturnValue("SELECT top 1 客户编号  FROM 客户资料 where 地址='" & SqlText(T_s_address.Text.Trim) & "' " & " order by  客户编号 desc")
        Dim strtmpjjrbh As String = strtmp
        '检查寄件人是否存在，如果不存在则加入数据库
        strtmp = ""
        If objtb.CheckJJR("SELECT 用户编号, 单位名称  FROM 寄件人 where 地址='" & SqlText(T_j_address.Text.Trim) & "'") = False Then
            Try
                If objtb.InsertJJR("INSERT INTO 寄件人(单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家,证件号)VALUES ('" & SqlText(T_j_dwmc.Text.Trim) & "', '" & SqlText(T_j_name.Text.Trim) & "','" & SqlText(T_j_sf.Text.Trim) & "', '" & SqlText(T_j_xs.Text.Trim) & "', '" & SqlText(T_j_qz.Text.Trim) _
                    & "', '" & SqlText(T_j_address.Text.Trim) & "', '" & SqlText(T_j_mobile.Text.Trim) & "', '" & SqlText(T_j_phone.Text.Trim) & "', '" & SqlText(T_j_zip.Text.Trim) & "', '" & SqlText(T_j_gj.Text.Trim) & "', '" & SqlText(T_j_zjh.Text.Trim) & "')") = True Then
                Else
                    MsgBox("保存失败！")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("保存失败！")
                Exit Sub
            End Try
        End If
        ' Same rule for the sender: the highest 用户编号 matching the sender address becomes 寄件人编号 on
        ' the bill.
        strtmp = objdbole.ReturnValue("SELECT top 1 用户编号  FROM 寄件人 where 地址='" & SqlText(T_j_address.Text.Trim) & "' order by 用户编号 desc ")
        Dim strtmpjjbh As String = strtmp
        Dim strkddbh As String = ""
        ' Takes the template number from the combo's text, untrimmed.
        strkddbh = Com_kdmb.Text
        ' Called after both party numbers are resolved and before the UPDATE is built.
        AddBill()
        '更新数据
        strcmd = ""
        strcmd = strcmd & " update 快递单主表 set "
        strcmd = strcmd & " 运单号='" & SqlText(T_m_ydh.Text.Trim) & "', 寄件人编号='" & SqlText(strtmpjjbh) & "', 收件人编号= '" & SqlText(strtmpjjrbh) & "', " _
        & "订单编号='" & SqlText(T_m_ddbh.Text.Trim) & "', 买家ID='" & SqlText(T_m_mjid.Text.Trim) & "', "
        ' Now.ToString uses the current culture's date format. 是否打印 is set to 'true' before the
        ' print dialog opens.
        strcmd = strcmd & " 打印时间='" & Now.ToString & "', 是否打印='true', " _
        & "卖家备注='" & SqlText(T_m_mjbz.Text.Trim) & "', 数量= '" & SqlText(T_m_sl.Text.Trim) & "', 内件描述='" & SqlText(T_m_njms.Text.Trim) & "', "
        ' Concatenating a Boolean gives "True" or "False" as text, which getbilldata later
        ' converts back when it sets the check boxes.
        strcmd = strcmd & " 快递单模板编号='" & SqlText(strkddbh) & "', 结算方式='" & SqlText(Com_jsfs.Text.Trim) & "', " _
        & "打印商品名称='" & Chk_dyspmc.Checked & "', 打印商品数量='" & Chk_dyspsl.Checked & "', "
        ' The recipient's details are also copied onto the bill row itself, so the bill keeps its
        ' own copy apart from the 客户资料 record.
        strcmd = strcmd & " 单位名称='" & SqlText(T_s_dwmc.Text.Trim) & "',姓名= '" & SqlText(T_s_name.Text.Trim) & "',省份='" & SqlText(T_s_sh.Text.Trim) & "', 县市='" & SqlText(T_s_xs.Text.Trim) & "', 区镇='" & SqlText(T_s_qz.Text.Trim) & "',地址= '" & SqlText(T_s_address.Text.Trim) & "',手机= '" & SqlText(T_s_mobile.Text.Trim) & "',电话= '" & SqlText(T_s_phone.Text.Trim) & "', " _
        & "邮编='" & SqlText(T_s_zip.Text.Trim) & "', 国家='" & SqlText(T_s_gj.Text.Trim) & "',"
        strcmd = strcmd & " 打印发件时间='" & Chk_dyfjsj.Checked & "', 打印卖家备注='" & Chk_dymjpz.Checked & "', 打印发件人签名= '" & Chk_dyfjrqm.Checked & "', "
        strcmd = strcmd & " 重量='" & SqlText(T_m_zl.Text.Trim) & "', 快递费='" & SqlText(T_m_kdh.Text.Trim) & "', 业务员='" & SqlText(T_m_ywy.Text.Trim) & "', 证件号= '" & SqlText(T_j_zjh.Text.Trim) & "', " _
        & " 保价金额= '" & SqlText(T_m_bjje.Text.Trim) & "', 是否月结= '" & Chb_m_sfyj.Checked & "', "
        strcmd = strcmd & " 月结帐号='" & SqlText(T_m_yjzh.Text.Trim) & "', 体积= '" & SqlText(T_m_tj.Text.Trim) & "', 回单号= '" & SqlText(T_m_hdh.Text.Trim) & "', 签回单='" & Chb_m_qhd.Checked & "', " _
        & "是否保价='" & Chb_m_bj.Checked & "', 是否代收货款='" & Chb_m_dshk.Checked & "', " & _
        "代收金额='" & SqlText(T_m_dsje.Text.Trim) & "', 包装费= '" & SqlText(T_m_bzh.Text.Trim) & "', "
        strcmd = strcmd & "  是否文件='" & chb_m_wj.Checked & "', 是否物品='" & chb_m_wp.Checked & "', 是否其它='" & chb_m_qt.Checked & "', 是否加急='" & chb_m_jj.Checked & "', " _
        & "是否非禁寄品='" & chb_m_fjjp.Checked & "', 是否易碎品='" & chb_m_ycp.Checked & "', 签收短信通知='" & Chk_qsdxtz.Checked & "'"
        ' The bill number is inserted without quotes, so it is compared as a number. For example,
        ' a label reading "当前正在编辑单据编号: 42" yields "where 快递单编号=42".
        strcmd = strcmd & "  where 快递单编号=" & Label46.Text.Replace("当前正在编辑单据编号: ", "")
        Try
            If objdbole.mycmd(strcmd) = True Then
            Else
                MsgBox("保存失败！")
                Exit Sub
            End If
            ' Runs LinkLabel3's click handler with no sender or event args, only after the UPDATE
            ' has succeeded.
            LinkLabel3_LinkClicked(Nothing, Nothing)
            '修改后打印
            DataStr.快递单编号 = Label46.Text.Replace("当前正在编辑单据编号: ", "")
            Dim kp As Frm_print_kdd
            kp = New Frm_print_kdd
            ' Only an OK result with a non-empty kp.objbill loads another bill into the form. Any
            ' other result leaves the form as it is.
            If kp.ShowDialog(Me) = DialogResult.OK Then
                objtobillnum = kp.objbill
                If objtobillnum <> "" Then
                    getbilldata(objtobillnum)
                End If
            End If
            ' Forms shown with ShowDialog are not disposed when closed, so the dialog is released
            ' here.
            kp.Dispose()
        Catch ex As Exception
            MsgBox("保存失败！")
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Loads one bill row from 快递单主表 into the form's controls and records its number in objbill and
    ''' Label46. An empty number skips the query but still updates the label.
    ''' </summary>
    Public Sub getbilldata(ByVal objbilltmp As String)
        Dim strtmp As String
        Dim strkehu1 As String
        Dim strjjr1 As String
        ' Declared outside the Try so the Catch block can close a reader that is still open.
        Dim oraDa As OleDbDataReader = Nothing
        Try
            strtmp = "SELECT 快递单编号, 运单号, 寄件人编号, 收件人编号, 订单编号, 买家ID, 采集明细编号, "
            strtmp = strtmp & "出库单编号, 打印时间, 是否打印, 删除标志, 作废标志, 卖家备注, 数量, 内件描述,"
            strtmp = strtmp & "单据生成时间, 创建用户编号, 快递单模板编号, 结算方式, 打印商品名称," _
                & "打印商品数量, 打印发件时间, 打印卖家备注, 打印发件人签名," _
                & "买家ID作为收件人单位名称, 是否打印发货单, 买家备注, 重量, 快递费, 业务员, 快递单主表.证件号, " _
                & "保价金额, 是否月结, 月结帐号, 体积, 回单号, 签回单, 是否保价, 是否代收货款," _
                & "代收金额, 包装费, 是否文件, 是否物品, 是否其它, 是否加急, 是否非禁寄品," _
                & "是否易碎品, 签收短信通知," _
                & "单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家"
            strtmp = strtmp & " FROM 快递单主表   "
            If objbilltmp <> "" Then
                objbill = objbilltmp
                oraDa = objdbole.myrd(strtmp & " where 快递单编号=" & objbilltmp & "")
                ' If no row matches, the controls keep their previous values. If several match,
                ' the last row read wins.
                Do While oraDa.Read
                    ' Each column is assigned straight to a String or Boolean property. A DBNull
                    ' value throws InvalidCastException, and the Catch below reports it.
                    T_m_ydh.Text = oraDa.Item("运单号")
                    strjjr1 = oraDa.Item("寄件人编号")
                    strkehu1 = oraDa.Item("收件人编号")
                    T_m_ddbh.Text = oraDa.Item("订单编号")
                    T_m_mjid.Text = oraDa.Item("买家ID")
                    T_m_mjbz.Text = oraDa.Item("卖家备注")
                    T_m_sl.Text = oraDa.Item("数量")
                    T_m_njms.Text = oraDa.Item("内件描述")
                    Com_kdmb.SelectedItem = oraDa.Item("快递单模板编号")
                    Com_jsfs.Text = oraDa.Item("结算方式")
                    ' A stored text value such as "True" converts to a Boolean here, matching what
                    ' updateDataPrint writes.
                    Chk_dyspmc.Checked = oraDa.Item("打印商品名称")
                    Chk_dyspsl.Checked = oraDa.Item("打印商品数量")
                    Chk_dyfjsj.Checked = oraDa.Item("打印发件时间")
                    Chk_dymjpz.Checked = oraDa.Item("打印卖家备注")
                    Chk_dyfjrqm.Checked = oraDa.Item("打印发件人签名")
                    T_m_zl.Text = oraDa.Item("重量")
                    T_m_kdh.Text = oraDa.Item("快递费")
                    T_m_ywy.Text = oraDa.Item("业务员")
                    T_j_zjh.Text = oraDa.Item("证件号")
                    T_m_bjje.Text = oraDa.Item("保价金额")
                    Chb_m_sfyj.Checked = oraDa.Item("是否月结")
                    T_m_yjzh.Text = oraDa.Item("月结帐号")
                    T_m_tj.Text = oraDa.Item("体积")
                    T_m_hdh.Text = oraDa.Item("回单号")
                    Chb_m_qhd.Checked = oraDa.Item("签回单")
                    Chb_m_bj.Checked = oraDa.Item("是否保价")
                    Chb_m_dshk.Checked = oraDa.Item("是否代收货款")
                    T_m_dsje.Text = oraDa.Item("代收金额")
                    T_m_bzh.Text = oraDa.Item("包装费")
                    chb_m_wj.Checked = oraDa.Item("是否文件")
                    chb_m_wp.Checked = oraDa.Item("是否物品")
                    chb_m_qt.Checked = oraDa.Item("是否其它")
                    chb_m_jj.Checked = oraDa.Item("是否加急")
                    chb_m_fjjp.Checked = oraDa.Item("是否非禁寄品")
                    chb_m_ycp.Checked = oraDa.Item("是否易碎品")
                    Chk_qsdxtz.Checked = oraDa.Item("签收短信通知")
                    T_s_dwmc.Text = oraDa.Item("单位名称")
                    T_s_name.Text = oraDa.Item("姓名")
                    T_s_sh.Text = oraDa.Item("省份")
                    T_s_xs.Text = oraDa.Item("县市")
                    T_s_qz.Text = oraDa.Item("区镇")
                    T_s_address.Text = oraDa.Item("地址")
                    T_s_mobile.Text = oraDa.Item("手机")
                    T_s_phone.Text = oraDa.Item("电话")
                    T_s_zip.Text = oraDa.Item("邮编")
                    T_s_gj.Text = oraDa.Item("国家")
                Loop
                oraDa.Close()
                ' Switches to the first tab, only after a successful read.
                TabControl1.SelectedIndex = 0
            End If
            ' Reached only when no exception occurs, so a failed load leaves objAddkd unchanged.
            objAddkd = False
            Label46.Text = "当前正在编辑单据编号: " & objbilltmp
        Catch ex As Exception
            ' oraDa is still Nothing if myrd threw before returning a reader.
            If oraDa IsNot Nothing Then oraDa.Close()
            ' The label is set even on failure, so the next save's UPDATE still targets this bill
            ' number.
            Label46.Text = "当前正在编辑单据编号: " & objbilltmp
            MsgBox("读取单据失败！" & ex.Message)
        End Try
    End Sub
End Class
