Imports WEBNPOI20131223
Imports Common
Imports FastReport
Imports System.Data.SqlClient
Imports System.Net
Imports System.Web
Imports System.Collections

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    Public Function UpdateData(ByVal isprint As Boolean, ByVal isFK As Boolean) As Boolean
        Dim mysqlList As New ArrayList
        If CheckData() Then
            '更新单据
            Try
                Dim strtemp As String = ""
                Dim strtime As String = ""
                Dim strzt As String = ""
                Dim strfktime As String = ""
                If isprint = True Then
                    strtemp = DataStr.username
                    strtime = Now.ToString
                End If
                If isFK = True Then
                    strzt = "已收"
                    strfktime = Now.ToString
                End If
                Dim strSsql As String = "update 收款收据 set " & _
                                                    " 业务员=?, 送货日期=?,收款时间=?,收款状态=?,打印时间=?,打印人=?,应收金额=?,实收金额=?,找零金额=?, " & _
                                                    " 模板名称=?, " & _
                                                    "单据号码=?, 单据日期=?, 付款类型=?, 付款人名称=?, 联系电话=?, 联系地址= ?, " & _
                                                    "备注=?, 摘要=?, 会计=?, 出纳=? , 收款人=?, 经手人=?, 复核人=?, 记帐人=?, 金额= ?, 自定义1=? , 自定义2=?, " & _
                                                    " 自定义3=? , 自定义4=?, 自定义5=?,联系人=?,送货方式=? " & _
                                                    " where 编号=" & objbill
                mysqlList.Add(New Object() {strSsql, Com_ywy.Text.Trim, dtp_shrq.Value.ToShortDateString, strfktime, strzt, strtime, strtemp, txt_je.Text, txt_sfje.Text, txt_zl.Text, Com_mb.Text, txt_djhm.Text, 开单日期DateTimePicker.Value.ToString, Com_fklx.Text.Trim, txt_fkrmc.Text.Trim, Txt_phone.Text.Trim, txt_address.Text.Trim, txt_remark.Text, Com_zy.Text.Trim, Com_kj.Text, Com_cn.Text, Com_skr.Text, Com_jsr.Text, Com_fhr.Text, Com_jzr.Text, txt_je.Text.Trim, Txt_zdy1.Text, Txt_zdy2.Text, Txt_zdy3.Text, Txt_zdy4.Text, Txt_zdy5.Text, Txt_lxr.Text, Com_shfs.Text})
                mysqlList.Add("delete from 收据明细 where 单据编号=" & objbill)
                For i As Integer = 0 To DataGridView5.RowCount - 1
                    If Not DataGridView5.Rows(i).Cells(0).Value Is Nothing Then
                        Dim strsql As String = "INSERT INTO 收据明细"
                        For j As Integer = 0 To DataGridView5.Columns.Count - 1
                            If DataGridView5.Rows(i).Cells(j).Value Is Nothing Then
                                DataGridView5.Rows(i).Cells(j).Value = ""
                            End If
                        Next

                        strsql = strsql & " (让利,货号, 重量,批次,颜色,条码,数量, 单价, 金额, 折扣, 折后金额, 备注,备注1,备注2,备注3,备注4,单据编号,加工单价,加工金额,其它费用,税率,税额,总金额,单位,规格,平方数,总平方数,备注5,备注6,备注7,备注8,备注9,备注10)"
                        '填入客户资料
                        strsql = strsql & "  VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                        mysqlList.Add(New Object() {strsql, DataGridView5.Rows(i).Cells("让利").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("货号").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("重量").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("批次").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("颜色").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("条码").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("数量").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("单价").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("金额").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("折扣").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("折后金额").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注1").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注2").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注3").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注4").Value.ToString.Trim(), objbill, DataGridView5.Rows(i).Cells("加工单价").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("加工金额").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("其它费用").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("税率").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("税额").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("总金额").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("单位").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("规格").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("平方数").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("总平方数").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注5").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注6").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注7").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注8").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注9").Value.ToString.Trim(), DataGridView5.Rows(i).Cells("备注10").Value.ToString.Trim()})
                    End If
                Next
            Catch ex As Exception
                Return False
            End Try
            Dim ipHost As IPHostEntry = Dns.GetHostByName(Dns.GetHostName())
            Dim ipAddr As IPAddress = ipHost.AddressList(0)
            mysqlList.Add(New Object() {"insert into 操作日志 (登陆名,操作内容,操作时间,系统日志,操作模块,备注,IP,操作系统)values(?,?,?,'删除','删除','备注',?,?)", DataStr.username, "修改数据 单据编号:" & txt_djhm.Text.ToString & " 付款人名称:" & txt_fkrmc.Text.ToString & " 金额:" & txt_je.Text.ToString, Now.ToString(), ipAddr.ToString, My.Computer.Info.OSFullName})
            If objdb.backTrans2(mysqlList) Then
                Return True '成功
            Else
                Return False '错误
            End If
        Else
            Return False '错误

        End If
    End Function


    Public Function CheckData() As Boolean
        Dim ok As Boolean = False
        Try
            If Not Com_fklx.Text = "" Then
                If Not txt_fkrmc.Text = "" Then
                    If Not txt_je.Text = "" Then
                        If Not txt_je.Text = "" And IsNumeric(txt_je.Text) Then
                            If Not Com_jsr.Text = "" Then
                                If Not Com_mb.Text = "" Then
                                    ok = True
                                Else
                                    MsgBox("模板没有选择！")
                                    Com_mb.Focus()
                                End If
                            Else
                                MsgBox("经手人没有填写！")
                                Com_jsr.Focus()
                            End If
                        Else
                            MsgBox("金额没有填写或者不是数字！")
                        End If
                    Else
                        MsgBox("金额没有填写！")
                    End If
                Else
                    MsgBox("付款人名称没有填写！")
                    txt_fkrmc.Focus()
                End If
            Else
                MsgBox("付款类型没有选择！")
                Com_fklx.Focus()
            End If
            Return ok
        Catch ex As Exception
        End Try
    End Function
    Private Sub addbillnum()
        '添加单据编号
        Dim str As String
        str = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
        If str = "1" Then
            '日期加流水号
            txt_djhm.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 3)
        ElseIf str = "2" Then
            '年加流水
            txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6)
        ElseIf str = "3" Then
            '年 月 流水
            txt_djhm.Text = Now.Year.ToString.Replace("-", "").Replace("/", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", "").Replace("/", ""), 2) + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 4)
        ElseIf str = "4" Then
            '流水号
            txt_djhm.Text = formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 10)
        ElseIf str = "5" Then
            txt_djhm.Text = "SH" + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 8)
        ElseIf str = "6" Then
            txt_djhm.Text = "SH" + Now.Year.ToString.Replace("-", "").Replace("/", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, 6)
        ElseIf str = "7" Then
            Dim num As Integer = objdb.ReturnValue("select top 1 单据号码    from 收款收据").Length
            txt_djhm.Text = formatNum(objdb.ReturnMaxValue("select MAX(单据号码)   from 收款收据").ToString, num)
        ElseIf str = "8" Then '收款人编号
            If txt_fkrmc.Text.Trim <> "" Then
                Dim cnum As String = ""
                cnum = getClientNum()
                If cnum <> "" And objAddkd = True Then
                    txt_djhm.Text = cnum
                End If
            End If
        ElseIf str = "9" Then
            If Com_mb.Text.Trim <> "" Then
                Dim mbnum As String = ""
                mbnum = getMBNum()
                If mbnum <> "" And objAddkd = True Then
                    txt_djhm.Text = mbnum
                End If

            End If
        ElseIf str = "10" Then '客户编号
            If txt_fkrmc.Text.Trim <> "" Then
                Dim Ksum As String = ""
                Ksum = getClientNum()
                If Ksum <> "" And objAddkd = True Then
                    txt_djhm.Text = Ksum
                End If

            End If
        Else
            Dim danhao As String
            danhao = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
            '流水号
            If IsNumeric(Microsoft.VisualBasic.Right(danhao, 1)) Then
                danhao = danhao.Replace(Microsoft.VisualBasic.Right(danhao, 2), formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据").ToString, Microsoft.VisualBasic.Right(danhao, 1)))
            End If
            '年
            If danhao.Contains("YYYY") Then
                danhao = danhao.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
            End If
            '月
            If danhao.Contains("MM") Then
                danhao = danhao.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
            End If
            '日
            If danhao.Contains("DD") Then
                danhao = danhao.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
            End If
            txt_djhm.Text = danhao
        End If

    End Sub

    Public Function GetkfNum() As String
        Dim danhao As String = ""
        Try
            danhao = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 3)
            Dim danhaostyle As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=30")
            If danhaostyle = "1" Then
                '日期加流水号
                danhao = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 3)
            ElseIf danhaostyle = "2" Then
                '年加流水
                danhao = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 6)
            ElseIf danhaostyle = "3" Then
                '年 月 流水
                danhao = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 4)
            ElseIf danhaostyle = "4" Then
                '流水号
                danhao = formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 10)
            ElseIf danhaostyle = "5" Then
                danhao = "SH" + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 8)
            ElseIf danhaostyle = "6" Then
                danhao = "SH" + Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString, 6)
            Else
                Dim strnum As String
                strnum = objdb.ReturnValue("select 项值 from 系统配置 where 编号=30")
                If IsNumeric(Microsoft.VisualBasic.Right(strnum, 1)) Then
                    Dim bnum As String = Microsoft.VisualBasic.Right(objdb.ReturnValue("select top 1 客户编码   from 客户资料 where 客户编码<> '' order by 客户编号 desc").ToString, CInt(Microsoft.VisualBasic.Right(strnum, 1)))
                    If bnum = "" Then
                        bnum = 0
                    End If
                    bnum = CInt(bnum) + 1
                    strnum = strnum.Replace(Microsoft.VisualBasic.Right(strnum, 2), formatNum(bnum, Microsoft.VisualBasic.Right(strnum, 1)))
                End If
                '年
                If strnum.Contains("YYYY") Then
                    strnum = strnum.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
                End If
                '月
                If strnum.Contains("MM") Then
                    strnum = strnum.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                '日
                If strnum.Contains("DD") Then
                    strnum = strnum.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                danhao = strnum
            End If
            Return danhao
        Catch ex As Exception
        End Try
    End Function

    Private Sub addclient()
        Dim trns As New TranBase
        If trns.CheckJJR("SELECT 客户编号, 单位名称  FROM 客户资料 where 单位名称=?", txt_fkrmc.Text.Trim) = False Then
            Try
                If trns.InsertJJR("INSERT INTO 客户资料(客户编码, 单位名称, 姓名, 地址,电话,拼音编码,手机,省份,县市,区镇)VALUES (?,?,?,?,?,?,'','','','')", GetkfNum(), txt_fkrmc.Text.Trim, Txt_lxr.Text.Trim, txt_address.Text.Trim, Txt_phone.Text.Trim, databaseOle.PinYinGet(txt_fkrmc.Text)) = True Then
                Else
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
