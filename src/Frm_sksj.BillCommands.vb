' Saves, loads and starts bills on this form, and runs the live client search. objAddkd picks the
' save path: Button1_Click sets it to True, so saves go through InsertData, and Button4_Click sets
' it to False when it loads a stored record, so saves go through UpdateData. objbill holds the
' loaded record's 编号. The detail query reads it, and an update copies it to DataStr.收款收据单号.
' Button3_Click saves the same way as Button2_Click and then opens Frm_printsksj. What that dialog
' returns decides whether another bill is loaded or the form is reset for a new one.
Imports System.Data.OleDb
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Moving focus off the control being edited before anything is saved.
            txt_address.Focus()
            If objAddkd = True Then '新增单据
                ' Each branch ends with Exit Sub when CheckPopedom is False or the save fails, so
                ' the print dialog opens only after a successful save.
                If objdb.CheckPopedom(DataStr.username, "新增") = True Then
                    ' The first argument is True here and False in Button2_Click; the other
                    ' arguments of the two save paths match.
                    If InsertData(True, False) = True Then
                        MsgBox("新增成功！")
                        addbillnum()
                        addclient()
                        adddrp()
                        ' DataStr.收款收据单号 is set on both paths before Frm_printsksj opens: the
                        ' highest 编号 after an insert, objbill after an update.
                        DataStr.收款收据单号 = objdb.ReturnValue("SELECT top 1 编号 FROM 收款收据 order by 编号 desc")
                    Else
                        MsgBox("保存失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else '修改
                If objdb.CheckPopedom(DataStr.username, "修改") = True Then
                    If UpdateData(True, False) = True Then
                        DataStr.收款收据单号 = objbill
                        MsgBox("更新成功！")
                    Else
                        MsgBox("更新失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If
            Dim objfpprint As New Frm_printsksj
            ' On OK, a non-blank objbill from the print form is loaded through getBilldata, and a
            ' blank one resets the form for a new bill. Cancel leaves the form unchanged.
            If objfpprint.ShowDialog(Me) = DialogResult.OK Then
                objtobillnum = objfpprint.objbill
                If objtobillnum <> "" Then
                    getBilldata()
                Else
                    Button1_Click(sender, e)
                End If
            End If
        Catch exp As Exception
            ' Errors from saving or printing are shown here; Button2_Click has no such handler.
            MessageBox.Show(exp.Message.ToString)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' isfromsksj is set through the class name, not through the instance fm that is shown.
        Dim fm As New Frm_selectSKbill
        Frm_selectSKbill.isfromsksj = True
        If fm.ShowDialog(Me) = DialogResult.OK Then
            Dim objtotal As Decimal = 0.0
            ' A blank selection leaves the form and objAddkd untouched.
            If fm.objbill.Trim <> "" Then
                objAddkd = False
                objbill = fm.objbill.Trim
                Label15.Text = "当前单据:" & fm.objbill.Trim
                ' The selected 编号 is placed in the SQL without quotes, so it has to be numeric
                ' text.
                Dim myrd As OleDbDataReader = objdb.myrd("SELECT 编号, 送货日期,模板名称, 单据号码, 单据日期, 付款类型, 付款人名称, 联系电话, 联系地址, 备注, 摘要, 会计, 出纳, 收款人, 经手人, 复核人, 记帐人, 金额, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5,联系人,送货方式,应收金额,实收金额,找零金额,业务员,打印时间,收款状态  FROM 收款收据 WHERE (编号 = " & fm.objbill.Trim & ")")
                Do While myrd.Read = True
                    Com_mb.Text = myrd("模板名称")
                    txt_djhm.Text = myrd("单据号码")
                    开单日期DateTimePicker.Value = myrd("单据日期")
                    Com_fklx.Text = myrd("付款类型")
                    ' Setting txt_fkrmc.Text raises txt_fkrmc_TextChanged, which runs the client
                    ' search and can show DataGridView1.
                    txt_fkrmc.Text = myrd("付款人名称")
                    Txt_phone.Text = myrd("联系电话")
                    txt_address.Text = myrd("联系地址")
                    txt_remark.Text = myrd("备注")
                    Com_zy.Text = myrd("摘要")
                    Com_kj.Text = myrd("会计")
                    Com_cn.Text = myrd("出纳")
                    Com_skr.Text = myrd("收款人")
                    Com_jsr.Text = myrd("经手人")
                    Com_fhr.Text = myrd("复核人")
                    Com_jzr.Text = myrd("记帐人")
                    ' objtotal keeps the stored 金额 so it can be written back to txt_je after
                    ' rowcount and ChangeColumn have run.
                    objtotal = myrd("金额")
                    txt_je.Text = myrd("金额")
                    Txt_zdy1.Text = myrd("自定义1")
                    Txt_zdy2.Text = myrd("自定义2")
                    Txt_zdy3.Text = myrd("自定义3")
                    Txt_zdy4.Text = myrd("自定义4")
                    Txt_zdy5.Text = myrd("自定义5")
                    ' Fields above are assigned as read, while from 联系人 on a DBNull becomes "" (or
                    ' Now for 送货日期).
                    Txt_lxr.Text = IIf(IsDBNull(myrd("联系人")), "", myrd("联系人"))
                    Com_shfs.Text = IIf(IsDBNull(myrd("送货方式")), "", myrd("送货方式"))
                    Lab_yfje.Text = IIf(IsDBNull(myrd("应收金额")), "", myrd("应收金额"))
                    txt_sfje.Text = IIf(IsDBNull(myrd("实收金额")), "", myrd("实收金额"))
                    txt_zl.Text = IIf(IsDBNull(myrd("找零金额")), "", myrd("找零金额"))
                    dtp_shrq.Value = IIf(IsDBNull(myrd("送货日期")), Now, myrd("送货日期"))
                    Com_ywy.Text = IIf(IsDBNull(myrd("业务员")), "", myrd("业务员"))
                    ' OrElse stops the string comparison from running on a DBNull. A null or empty
                    ' value shows 未收款 or 未打印, and any other value shows 已收款 or 已打印.
                    Label35.Text = IIf(IsDBNull(myrd("收款状态")) OrElse myrd("收款状态") = "", "未收款", "已收款")
                    Label33.Text = IIf(IsDBNull(myrd("打印时间")) OrElse myrd("打印时间") = "", "未打印", "已打印")
                Loop
                myrd.Close()
                Dim myJJsql As String = ""
                myJJsql = " SELECT 商品清单.编号, 商品清单.货号, 收据明细.条码, 商品清单.拼音编码, 商品清单.品名, "
                myJJsql &= "  收据明细.规格, 收据明细.单位, 商品清单.产地, 商品清单.类别, 收据明细.颜色,收据明细.让利,"
                myJJsql &= " 商品清单.尺寸, 收据明细.重量, 商品清单.保质期, 收据明细.批次, 商品清单.许可证,"
                myJJsql &= "   商品清单.执行标准, 商品清单.进货价, "
                myJJsql &= " 商品清单.销售价, 商品清单.最低售价,商品清单.最高售价,商品清单.含税售价,商品清单.会员价,  商品清单.自定义1,"
                myJJsql &= "  商品清单.自定义2, 商品清单.自定义3,"
                myJJsql &= " 商品清单.自定义4, 商品清单.自定义5, 商品清单.图像, 收据明细.平方数,收据明细.数量, 收据明细.总平方数,收据明细.单价,"
                myJJsql &= " 收据明细.金额, 收据明细.折扣, 收据明细.折后金额, 收据明细.备注, 收据明细.备注1, 收据明细.备注2, 收据明细.备注3, 收据明细.备注4,收据明细.加工单价, 收据明细.加工金额, 收据明细.税率, 收据明细.税额,收据明细.总金额, 收据明细.其它费用,"
                myJJsql &= "  收据明细.单据编号 , 收据明细.备注5, 收据明细.备注6, 收据明细.备注7, 收据明细.备注8, 收据明细.备注9,收据明细.备注10"
                ' The inner join on 货号 drops detail rows whose 货号 has no match in 商品清单. Ordering
                ' by 收据明细.编号 keeps the lines in the order they were stored.
                myJJsql &= " FROM (商品清单 INNER JOIN"
                myJJsql &= "  收据明细 ON 商品清单.货号 = 收据明细.货号)"
                myJJsql &= "   where 单据编号=" & objbill & " order by 收据明细.编号"
                myrd = objdb.myrd(myJJsql)
                DataGridView5.Rows.Clear()
                Do While myrd.Read = True
                    ' The 33 values are positional and must follow DataGridView5's column order.
                    DataGridView5.Rows.Add(myrd("货号"), myrd("品名"), myrd("规格"), myrd("单位"), myrd("平方数"), myrd("数量"), myrd("总平方数"), myrd("单价"), myrd("金额"), myrd("加工单价"), myrd("加工金额"), myrd("其它费用"), myrd("税率"), myrd("税额"), myrd("总金额"), myrd("折扣"), myrd("折后金额"), myrd("备注"), myrd("备注1"), myrd("备注2"), myrd("备注3"), myrd("备注4"), myrd("条码"), myrd("颜色"), myrd("批次"), myrd("重量"), myrd("让利"), myrd("备注5"), myrd("备注6"), myrd("备注7"), myrd("备注8"), myrd("备注9"), myrd("备注10"))
                Loop
                myrd.Close()
                rowcount()
                ' Hides the search grid that the 付款人名称 assignment above may have opened.
                DataGridView1.Visible = False
                ChangeColumn("送货单")
                txt_je.Text = objtotal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same save logic as Button3_Click but without printing or an exception handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt_address.Focus()
        If objAddkd = True Then '新增单据
            If objdb.CheckPopedom(DataStr.username, "新增") = True Then
                If InsertData(False, False) = True Then
                    MsgBox("新增成功！")
                    addbillnum()
                    addclient()
                    adddrp()
                Else
                    MsgBox("保存失败 ！")
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else '修改
            If objdb.CheckPopedom(DataStr.username, "修改") = True Then
                If UpdateData(False, False) = True Then
                    MsgBox("更新成功！")
                Else
                    MsgBox("更新失败 ！")
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Left-pads num with zeros to formatLen characters, and returns it unchanged when it is
    ''' already longer. For example, ("42", 3) gives "042" and ("1234", 3) gives "1234".
    ''' </summary>
    Public Function formatNum(ByVal num, ByVal formatLen)
        Dim n As String = ""
        Dim inNumLen As Integer = Len(num)
        If formatLen < inNumLen Then
            Return num
        End If
        Dim m As Integer = formatLen - inNumLen
        For i As Integer = 1 To m
            n &= "0"
        Next
        Return n & num
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the form to insert mode, so the next save goes through InsertData.
        objAddkd = True
        Label15.Text = "正在新增..."
        Label33.Text = "未打印"
        Label35.Text = "未收款"
        Try
            ' This date-plus-3-digit default remains when a later step throws, or when modes 8 to
            ' 10 skip their assignment.
            txt_djhm.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 3))
            Dim strReuslt As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
            ' The value of 系统配置 entry 1 selects the layout. Mode 2 is the year plus 6 digits. Mode
            ' 3 is the year, a 2-digit month (for example 7 becomes "07") and 4 digits. Mode 4 is
            ' 10 digits. Mode 5 is "SH" plus 8 digits. Mode 6 is "SH", the year and 6 digits.
            If strReuslt = "1" Then
                txt_djhm.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 3))
            ElseIf strReuslt = "2" Then
                txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "") + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6))
            ElseIf strReuslt = "3" Then
                txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "") + (formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2)) + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 4))
            ElseIf strReuslt = "4" Then
                txt_djhm.Text = (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 10))
            ElseIf strReuslt = "5" Then
                txt_djhm.Text = "SH" + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 8))
            ElseIf strReuslt = "6" Then
                txt_djhm.Text = "SH" + (Now.Year.ToString.Replace("-", "").Replace("/", "")) + (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6))
            ElseIf strReuslt = "7" Then
                ' The width comes from whichever row "top 1" without ORDER BY returns, and
                ' MAX(单据号码) is padded to that width.
                Dim iLen As Integer = objdb.ReturnValue("select top 1 单据号码    from 收款收据").Length
                txt_djhm.Text = (formatNum(objdb.ReturnMaxValue("select MAX(单据号码)   from 收款收据").ToString, iLen))
            ElseIf strReuslt = "8" Then
                ' Modes 8 and 10 behave the same way. objAddkd is already True here, so only a
                ' blank getClientNum result keeps the default.
                If txt_fkrmc.Text.Trim <> "" Then
                    Dim objNum As String = ""
                    objNum = getClientNum()
                    If objNum <> "" And objAddkd Then
                        txt_djhm.Text = objNum
                    End If
                End If
            ElseIf strReuslt = "9" Then
                ' Mode 9 takes its number from getMBNum, and only when a template name is chosen.
                If Com_mb.Text.Trim <> "" Then
                    Dim objNum As String = ""
                    objNum = getMBNum()
                    If objNum <> "" And objAddkd Then
                        txt_djhm.Text = objNum
                    End If
                End If
            ElseIf strReuslt = "10" Then
                If txt_fkrmc.Text.Trim <> "" Then
                    Dim objNum As String = ""
                    objNum = getClientNum()
                    If objNum <> "" And objAddkd Then
                        txt_djhm.Text = objNum
                    End If
                End If
            Else
                ' Any other value is used as a pattern. If it ends in a digit, its last two
                ' characters are replaced, everywhere they occur, by the padded max 编号 with that
                ' digit as the width. For example, a pattern ending "N3" with value 7 ends "007".
                ' Then YYYY, MM and DD are filled in.
                Dim xres As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                If IsNumeric(Microsoft.VisualBasic.Right(xres, 1)) Then
                    xres = xres.Replace(Microsoft.VisualBasic.Right(xres, 2), (formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, Microsoft.VisualBasic.Right(xres, 1))))
                End If
                If xres.Contains("YYYY") Then
                    xres = xres.Replace("YYYY", (Now.Year.ToString.Replace("-", "").Replace("/", "")))
                End If
                If xres.Contains("MM") Then
                    xres = xres.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                If xres.Contains("DD") Then
                    xres = xres.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                txt_djhm.Text = xres
            End If
        Catch ex As Exception
        End Try
        Try
            ' Preselects the template used by the most recent record.
            Dim strMbmc As String = objdb.ReturnValue("select top 1 模板名称   from 收款收据 order by 编号 desc").ToString
            If strMbmc <> "" Then
                Com_mb.SelectedItem = strMbmc
            End If
        Catch ex As Exception
        End Try
        Try
            ' 记帐人, 收款人 and 会计 default to the most recent record's values, falling back to the
            ' current user name when those are blank.
            Com_jzr.Text = objdb.ReturnValue("select top 1 记帐人 from 收款收据 order by 编号 desc")
            If Com_jzr.Text.Trim = "" Then
                Com_jzr.Text = DataStr.username
            End If
            Com_skr.Text = objdb.ReturnValue("select top 1 收款人 from 收款收据 order by 编号 desc")
            If Com_skr.Text.Trim = "" Then
                Com_skr.Text = DataStr.username
            End If
            Com_kj.Text = objdb.ReturnValue("select top 1 会计 from 收款收据 order by 编号 desc")
            If Com_kj.Text.Trim = "" Then
                Com_kj.Text = DataStr.username
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txt_fkrmc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_fkrmc.TextChanged
        ' Runs on every text change. It matches the text anywhere in 客户编码, 单位名称, 姓名 or 拼音编码, and
        ' doubles single quotes so an apostrophe stays inside the literal. Empty text matches
        ' every row whose fields are not null.
        Dim strSearch As String = "SELECT 客户编码, 单位名称, 姓名, 手机, 电话, 省份 + 县市 + 区镇 + 地址 AS 地址 FROM 客户资料 where 客户编码 like '%" & txt_fkrmc.Text.ToString.Replace("'", "''") & "%' or 单位名称 like '%" & txt_fkrmc.Text.ToString.Replace("'", "''") & "%' or 姓名 like '%" & txt_fkrmc.Text.ToString.Replace("'", "''") & "%' or 拼音编码 like '%" & txt_fkrmc.Text.ToString.Replace("'", "''") & "%'"
        DataGridView1.DataSource = (objdb.myds(strSearch)).Tables(0).DefaultView
        ' The grid is shown first and the remark area hidden, then the row count decides which of
        ' the two stays visible.
        DataGridView1.Visible = True
        PictureBox2.Visible = False
        txt_remark.Visible = False
        Label26.Visible = False
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Visible = True
        Else
            ' With no matches the remark controls come back. Label27, Label31 and Label7 are only
            ' made visible here and are never hidden in this method.
            DataGridView1.Visible = False
            Label26.Visible = True
            Label27.Visible = True
            txt_remark.Visible = True
            Label31.Visible = True
            Label7.Visible = True

        End If
    End Sub
End Class
