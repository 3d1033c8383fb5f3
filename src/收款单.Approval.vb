Imports System.Data.SqlClient


Partial Public Class 收款单
    Inherits System.Windows.Forms.Form

    Dim ispostback As Boolean

#Region "审核"


    '审核
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Dim xh As String
        Dim tmp6 As String
        If EstimateSame() Then
            MsgBox("一张单不能存在相同单号！")

        ElseIf CheckData() Then
            Dim str As String
            Dim str1 As New ArrayList

            Dim isPost As String = ""

            If (CheckBox1.Checked) Then
                isPost = "1"
            Else
                isPost = "0"
            End If



            If IsAddModify = True Then
                xh = TempModifyNum '因为编辑保存的时候又让编号自增了，所以要把编号再设置为原来的
                str = "UPDATE 收款单主表"
                str += " SET" + _
                 " 客户编号 ='" & SqlText(Txt_providerNum.Text.Trim) & "'," + _
                " 金额 ='" & SqlText(Txt_金额.Text.Trim) & "'," + _
                " 整单折扣 ='" & SqlText(Txt_折扣.Text.Trim) & "'," + _
                " 实收金额 ='" & SqlText(Txt_实收金额.Text.Trim) & "'," + _
                " 单据日期 ='" & DateTimePicker1.Value & "'," + _
                " 备注 ='" & SqlText(Txt_meno.Text) & "'," + _
                " 收款银行编号 ='" & SqlText(com_bank.SelectedItem) & "', "
                str += "收款类型 ='" & SqlText(Com_type.SelectedItem) & "'," + _
                " 收款方式 ='" & SqlText(Com_mode.SelectedItem) & "'," + _
                " 收款人编号 ='" & SqlText(Com_Payer.SelectedItem) & "'," + _
                " 按单收款 ='" & isPost & "'," + _
                " 是否审核 ='1',审核人='" & SqlText(Tool_handler.Text) & "'" + _
                 " where 编号='" & SqlText(xh) & "'"

                str1.Add(str)

                str1.Add("delete from 收款单明细表 where 收款单号='" & xh & "'")
            Else

                Dim rd As SqlDataReader
                rd = objdb.myrd("SELECT MAX(CAST(REPLACE(编号, '收款单-', '') AS INT)) + 1 AS Expr1 FROM 收款单主表")
                If rd.Read Then
                    If (IsDBNull(rd.GetValue(0))) Then
                        xh = "收款单-1"
                    Else
                        xh = "收款单-" + rd.GetValue(0).ToString
                    End If
                End If
                rd.Close()

                str = "INSERT INTO 收款单主表(编号,客户编号, 金额, 整单折扣, 实收金额, 单据日期, 备注, 收款银行编号, 收款类型, 收款方式, 经手人编号, 收款人编号, 按单收款, 是否审核,审核人)VALUES"

                str += "('" & xh & "','" & SqlText(Txt_providerNum.Text.Trim) & "' ,'" & SqlText(Txt_金额.Text.Trim) & "'  ,'" & SqlText(Txt_折扣.Text.Trim) & "'  , '" & SqlText(Txt_实收金额.Text.Trim) & "' , '" & DateTimePicker1.Value & "' ,'" & SqlText(Txt_meno.Text.Trim) & "'  , '" & SqlText(com_bank.SelectedItem.ToString) & "' ,'" & SqlText(Com_type.SelectedItem) & "'  ,'" & SqlText(Com_mode.SelectedItem) & "'  ,'" & SqlText(Tool_handler.Text) & "'  , '" & SqlText(Com_Payer.SelectedItem) & "' , " & isPost & ",'1','" & SqlText(Tool_handler.Text) & "' )"
                str1.Add(str)
            End If

            If Com_type.SelectedItem.Trim = "应收款" Then
                For row As Integer = 0 To DataGridView1.Rows.Count - 1
                    If (DataGridView1.Rows(row).Cells(0).Value IsNot Nothing And DataGridView1.Rows(row).Cells(5).Value IsNot Nothing) And (Not IsDBNull(DataGridView1.Rows(row).Cells(0).Value)) And (Not IsDBNull(DataGridView1.Rows(row).Cells(5).Value)) Then
                        str1.Add("INSERT INTO 收款单明细表(收款单号, 出库单号, 收款金额, 摘要)VALUES ('" & xh & "','" & SqlText(DataGridView1.Rows(row).Cells(0).Value.ToString.Trim) & "','" & SqlText(DataGridView1.Rows(row).Cells(5).Value.ToString.Trim) & "','" & SqlText(DataGridView1.Rows(row).Cells(6).Value.ToString.Trim) & "')")
                        If CDec(DataGridView1.Rows(row).Cells(3).Value) + CDec(DataGridView1.Rows(row).Cells(5).Value) = CDec(DataGridView1.Rows(row).Cells(2).Value) Then
                            tmp6 = "1"
                        Else
                            tmp6 = "0"
                        End If

                        str1.Add("UPDATE 应收款明细表 SET 已收金额 ='" & CDec(DataGridView1.Rows(row).Cells(3).Value) + CDec(DataGridView1.Rows(row).Cells(5).Value) & "', 是否收清 ='" & tmp6 & "', 收款单号 ='" & xh & "' WHERE 出库单号 ='" & DataGridView1.Rows(row).Cells(0).Value.ToString.Trim & "' and 客户编号='" & Txt_providerNum.Text.Trim & "'")


                    End If
                Next
            End If


            Dim myrd1 As SqlDataReader
            myrd1 = objdb.myrd("SELECT 客户编号,来往金额 FROM 应收款汇总 where 客户编号 ='" & Txt_providerNum.Text.Trim & "'")
            Dim sum_leftcolumn As Decimal = 0
            If myrd1.Read Then
                str1.Add("UPDATE 应收款汇总 SET 来往金额 =来往金额-'" & CDec(Txt_金额.Text.Trim) & "' where 客户编号 ='" & Txt_providerNum.Text.Trim & "'")

                str1.Add("insert into   客户往来帐务明细 (  客户编号, 单据日期, 单据号码, 发生类型, 发生方式, 操作员, 上次金额, 发生金额, 结余金额, 备注)values('" & myrd1.GetValue(0).ToString.Trim & "','" & DateTimePicker1.Value & "','" & xh & "','" & Com_type.Text.Trim & "','" & Com_mode.Text.Trim & "','" & 登陆名 & "','" & myrd1.GetValue(1).ToString.Trim & "','" & -CDec(Txt_金额.Text.Trim) & "','" & CDec(myrd1.GetValue(1)) - CDec(Txt_金额.Text.Trim) & "','" & SqlText(Txt_meno.Text.Trim) & "')")

                If Com_type.SelectedItem.Trim = "预收款" Then
                    If myrd1.GetValue(1) < 0 Then

                        sum_leftcolumn = CDec(Math.Abs(myrd1.GetValue(1))) + CDec(Txt_金额.Text.Trim)
                    Else
                        sum_leftcolumn = CDec(Txt_金额.Text.Trim)

                    End If
                    str1.Add("INSERT INTO    预收款明细表 (单号, 生成预收日期, 客户编号, 预收金额,结算方式, 银行, 开单人, 收款人, 备注)values('" & xh & "','" & DateTimePicker1.Value & "','" & myrd1.GetValue(0).ToString.Trim & "','" & Txt_金额.Text.Trim & "','" & Com_mode.Text.Trim & "','" & com_bank.Text.Trim & "','" & 登陆名 & "','" & Com_Payer.Text.Trim & "','" & SqlText(Txt_meno.Text.Trim) & "')")
                End If
            Else
                If Com_type.SelectedItem.Trim = "预收款" Then
                    str1.Add("INSERT INTO 应收款汇总 (客户编号, 来往金额) VALUES ('" & Txt_providerNum.Text.Trim & "','" & -CDec(Txt_金额.Text.Trim) & "')")
                    str1.Add("insert into   客户往来帐务明细 (  客户编号, 单据日期, 单据号码, 发生类型, 发生方式, 操作员, 上次金额, 发生金额, 结余金额, 备注)values('" & Txt_providerNum.Text.Trim & "','" & DateTimePicker1.Value & "','" & xh & "','" & Com_type.Text.Trim & "','" & Com_mode.Text.Trim & "','" & 登陆名 & "','0','" & -Txt_金额.Text.Trim & "','" & 0 - CDec(Txt_金额.Text.Trim) & "','" & SqlText(Txt_meno.Text.Trim) & "')")
                    sum_leftcolumn = CDec(Txt_金额.Text.Trim)

                    str1.Add("INSERT INTO    预收款明细表 (单号, 生成预收日期, 客户编号, 预收金额,结算方式, 银行, 开单人, 收款人, 备注)values('" & xh & "','" & DateTimePicker1.Value & "','" & Txt_providerNum.Text.Trim & "','" & Txt_金额.Text.Trim & "','" & Com_mode.Text.Trim & "','" & com_bank.Text.Trim & "','" & 登陆名 & "','" & Com_Payer.Text.Trim & "','" & SqlText(Txt_meno.Text.Trim) & "')")
                Else
                    str1.Add("INSERT INTO 应收款汇总 (客户编号, 来往金额) VALUES ('" & Txt_providerNum.Text.Trim & "','" & -CDec(Txt_金额.Text.Trim) & "')")

                    str1.Add("insert into   客户往来帐务明细 (  客户编号, 单据日期, 单据号码, 发生类型, 发生方式, 操作员, 上次金额, 发生金额, 结余金额, 备注)values('" & Txt_providerNum.Text.Trim & "','" & DateTimePicker1.Value & "','" & xh & "','" & Com_type.Text.Trim & "','" & Com_mode.Text.Trim & "','" & 登陆名 & "','0','" & -CDec(Txt_金额.Text.Trim) & "','" & 0 - CDec(Txt_金额.Text.Trim) & "','" & SqlText(Txt_meno.Text.Trim) & "')")
                End If
            End If

            myrd1.Close()


            If Com_type.SelectedItem.Trim = "预收款" Then
                Dim preSQL = ""
                preSQL = "  SELECT 应收款明细表.编号, 应收款明细表.生成应收日期, 应收款明细表.出库单号, "
                preSQL = preSQL & "  应收款明细表.客户编号, 客户清单.名称, 应收款明细表.税价合计, "
                preSQL = preSQL & " 应收款明细表.备注, 应收款明细表.已收金额, 应收款明细表.是否收清, "
                preSQL = preSQL & "  应收款明细表.收款单号,应收款明细表.税价合计-应收款明细表.已收金额 as 剩余金额 FROM 应收款明细表 INNER JOIN"
                preSQL = preSQL & " 客户清单 ON 应收款明细表.客户编号 = 客户清单.客户编号"
                objrd = objdb.myrd(preSQL & " where 应收款明细表.是否收清='0'and 应收款明细表.客户编号='" & Txt_providerNum.Text.Trim & "'")
                While objrd.Read()

                    If (sum_leftcolumn >= objrd("剩余金额")) Then
                        str1.Add("update 应收款明细表 set 已收金额='" & CDec(objrd("已收金额")) + CDec(objrd("剩余金额")) & "', 是否收清 ='1', 备注 ='预付款自动结算',收款单号 ='" & xh & "' where 编号='" & objrd("编号") & "'")
                        sum_leftcolumn = sum_leftcolumn - CDec(objrd("剩余金额"))

                    Else

                        str1.Add("update 应收款明细表 set 已收金额='" & CDec(objrd("已收金额")) + sum_leftcolumn & "', 是否收清 ='0',备注 ='预付款自动结算', 收款单号 ='" & xh & "' where 编号='" & objrd("编号") & "'")
                        Exit While

                    End If
                End While

                objrd.Close()

            End If


            str = "INSERT INTO 帐号变化历史记录"
            str = str & " (相关帐号编号, 上次金额, 发生金额, 结存金额, 单据日期, 单据编号, 经手人, 发生类型, 票据号码, 实时日期, 摘要)"
            str = str + (" VALUES('" & objdb.ReturnValue("select  银行编号 from 银行  where  银行名称='" & com_bank.SelectedItem & "'") & "', '" & objdb.ReturnValue("select  金额 from 银行  where  银行名称='" & com_bank.SelectedItem & "'") & "','" & Txt_实收金额.Text.Trim & "' , '" & CDec(objdb.ReturnValue("select  金额 from 银行  where  银行名称='" & com_bank.SelectedItem & "'")) + CDec(Txt_实收金额.Text.Trim) & "','" & DateTimePicker1.Value & "' , '" & xh & "','" & Tool_handler.Text & "' ,'" & Com_type.SelectedItem & "' , '','" & Now & "' , '" & SqlText(Txt_meno.Text.Trim) & "')")
            str1.Add(str)

            str1.Add("UPDATE 银行  SET 金额=金额+ '" & CDec(Txt_实收金额.Text.Trim) & "' where 银行名称='" & com_bank.SelectedItem & "'")
            If objdb.backTrans2(str1) Then
                MsgBox("审核收款单成功！")

                objdt.Rows.Clear()
                sum = 0

                ToolStripLabel1.Text = sum.ToString '共计：
                ToolStripLabel5.Text = CDec(Txt_实收金额.Text) - CDec(sum * Txt_折扣.Text * 0.01)
                ToolStripLabel7.Text = CDec(sum * Txt_折扣.Text * 0.01)
                DataGridView1.DataSource = objdt
                DataGridView1.Refresh()
                Lab_alertMsg.Text = ""
                IsAddModify = False
                TempModifyNum = ""

            Else
                MsgBox("出错，审核收款单失败！")

            End If

        End If

    End Sub
#End Region


    Private Sub Txt_金额_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_金额.TextChanged
        If (ispostback = True) Then
            If IsNumeric(Txt_金额.Text.Trim) And IsNumeric(Txt_折扣.Text) Then
                Txt_实收金额.Text = Txt_金额.Text.Trim * Txt_折扣.Text * 0.01

                ToolStripLabel5.Text = CDec(Txt_实收金额.Text) - CDec(sum * Txt_折扣.Text * 0.01)
                ToolStripLabel7.Text = CDec(sum * Txt_折扣.Text * 0.01)
            Else
                MsgBox("输入不是数字！")

            End If
        Else
            ispostback = True
        End If
    End Sub


End Class
