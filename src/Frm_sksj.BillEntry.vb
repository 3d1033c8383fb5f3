' Members Frm_sksj calls that no file holds (notes/sksj.md §4), and the form's Load.
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    '明细列（收据明细），与 UpdateData 的列相同
    Private Shared ReadOnly mxcols() As String = {"让利", "货号", "重量", "批次", "颜色", "条码", "数量", "单价", "金额", "折扣", "折后金额", "备注", "备注1", "备注2", "备注3", "备注4", "加工单价", "加工金额", "其它费用", "税率", "税额", "总金额", "单位", "规格", "平方数", "总平方数", "备注5", "备注6", "备注7", "备注8", "备注9", "备注10"}

    Private Sub Frm_sksj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LinkLabel5_LinkClicked()
        adddrp()
        TranFrom()
        If objtobillnum <> "" Then
            getBilldata()
        Else
            Button1_Click(sender, e)
        End If
    End Sub

    '执行带参数的 SQL（值按位置对应 ?）
    Private Function pcmd(ByVal conn As OleDb.OleDbConnection, ByVal tr As OleDb.OleDbTransaction, ByVal sql As String, ByVal ParamArray v() As Object) As OleDb.OleDbCommand
        Dim cmd As New OleDb.OleDbCommand(sql, conn)
        cmd.Transaction = tr
        For i As Integer = 0 To v.Length - 1
            cmd.Parameters.AddWithValue("?" & i, v(i))
        Next
        Return cmd
    End Function

    Private Sub pinsert(ByVal conn As OleDb.OleDbConnection, ByVal tr As OleDb.OleDbTransaction, ByVal table As String, ByVal cols() As String, ByVal v() As Object)
        pcmd(conn, tr, "INSERT INTO " & table & " (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", Enumerable.Repeat("?", cols.Length)) & ")", v).ExecuteNonQuery()
    End Sub

    '新增单据：UpdateData 的镜像
    Public Function InsertData(ByVal isprint As Boolean, ByVal isFK As Boolean) As Boolean
        If Not CheckData() Then Return False
        Dim bh As Integer = objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 收款收据")
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        Dim tr As OleDb.OleDbTransaction = conn.BeginTransaction
        Try
            pinsert(conn, tr, "收款收据", Split("编号,业务员,送货日期,收款时间,收款状态,打印时间,打印人,应收金额,实收金额,找零金额,模板名称,单据号码,单据日期,付款类型,付款人名称,联系电话,联系地址,备注,摘要,会计,出纳,收款人,经手人,复核人,记帐人,金额,自定义1,自定义2,自定义3,自定义4,自定义5,联系人,送货方式", ","),
                    New Object() {bh, Com_ywy.Text.Trim, dtp_shrq.Value.ToShortDateString, If(isFK, Now.ToString, ""), If(isFK, "已收", ""), If(isprint, Now.ToString, ""), If(isprint, DataStr.username, ""), txt_je.Text, txt_sfje.Text, txt_zl.Text,
                    Com_mb.Text, txt_djhm.Text, 开单日期DateTimePicker.Value.ToString, Com_fklx.Text.Trim, txt_fkrmc.Text.Trim, Txt_phone.Text.Trim, txt_address.Text.Trim, txt_remark.Text, Com_zy.Text.Trim, Com_kj.Text, Com_cn.Text, Com_skr.Text, Com_jsr.Text, Com_fhr.Text, Com_jzr.Text, txt_je.Text.Trim,
                    Txt_zdy1.Text, Txt_zdy2.Text, Txt_zdy3.Text, Txt_zdy4.Text, Txt_zdy5.Text, Txt_lxr.Text, Com_shfs.Text})
            For Each r As DataGridViewRow In DataGridView5.Rows
                If r.Cells(0).Value IsNot Nothing Then
                    Dim v As New List(Of Object) From {bh}
                    For Each c As String In mxcols
                        v.Add(If(r.Cells(c).Value, "").ToString.Trim)
                    Next
                    pinsert(conn, tr, "收据明细", ("单据编号," & String.Join(",", mxcols)).Split(","c), v.ToArray)
                End If
            Next
            Dim ip As String = ""
            Try
                ip = Net.Dns.GetHostEntry(Net.Dns.GetHostName()).AddressList(0).ToString
            Catch ex As Exception
            End Try
            pinsert(conn, tr, "操作日志", Split("登陆名,操作内容,操作时间,系统日志,操作模块,备注,IP,操作系统", ","),
                    New Object() {DataStr.username, "新增数据 单据编号:" & txt_djhm.Text & " 付款人名称:" & txt_fkrmc.Text & " 金额:" & txt_je.Text, Now.ToString(), "新增", "新增", "备注", ip, My.Computer.Info.OSFullName})
            tr.Commit()
            Return True
        Catch ex As Exception
            tr.Rollback()
            MessageBox.Show(ex.Message)
            Return False
        Finally
            conn.Close()
        End Try
    End Function

    '明细合计
    Public Sub rowcount()
        Dim cols() As String = {"数量", "金额", "加工金额", "税额", "总金额", "折后金额"}
        Dim labs() As ToolStripLabel = {ToolStripLabel8, ToolStripLabel10, ToolStripLabel23, ToolStripLabel21, ToolStripLabel25, ToolStripLabel12}
        Dim sum(5) As Decimal
        For Each r As DataGridViewRow In DataGridView5.Rows
            For k As Integer = 0 To 5
                If IsNumeric(r.Cells(cols(k)).Value) Then sum(k) += CDec(r.Cells(cols(k)).Value)
            Next
        Next
        For k As Integer = 0 To 5
            labs(k).Text = sum(k).ToString
        Next
        txt_je.Text = sum(5).ToString
    End Sub

    '新商品货号（系统配置 17）
    Public Function GetNum() As String
        Dim n As String = objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString
        Dim y As String = Now.Year.ToString, m As String = formatNum(Now.Month.ToString, 2)
        Dim s As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17")
        Select Case s
            Case "1" : Return Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") & formatNum(n, 3)
            Case "2" : Return y & formatNum(n, 6)
            Case "3" : Return y & m & formatNum(n, 4)
            Case "4" : Return formatNum(n, 10)
            Case "5" : Return "SH" & formatNum(n, 8)
            Case "6" : Return "SH" & y & formatNum(n, 6)
        End Select
        If IsNumeric(Strings.Right(s, 1)) Then s = s.Replace(Strings.Right(s, 2), formatNum(n, Strings.Right(s, 1)))
        Return s.Replace("YYYY", y).Replace("MM", m).Replace("DD", formatNum(Now.Day.ToString, 2))
    End Function

    '下拉框取历史值
    Private Sub adddrp()
        Dim drp() As Object = {Com_fklx, "付款类型", Com_zy, "摘要", Com_shfs, "送货方式", txt_remark, "备注", Com_ywy, "业务员", Com_fhr, "复核人", Com_skr, "收款人", Com_jzr, "记帐人", Com_cn, "出纳", Com_jsr, "经手人", Com_kj, "会计"}
        For i As Integer = 0 To drp.Length - 1 Step 2
            Dim c As ComboBox = drp(i)
            Dim t As String = c.Text
            c.Items.Clear()
            Dim sql As String = "select distinct " & drp(i + 1) & " from 收款收据 where " & drp(i + 1) & "<>''"
            If i >= 8 Then sql &= " union select 用户名 from 系统用户"
            Dim rd As OleDb.OleDbDataReader = objdb.myrd(sql)
            Do While rd.Read
                If Not IsDBNull(rd(0)) Then c.Items.Add(rd(0).ToString)
            Loop
            rd.Close()
            c.Text = t
        Next
    End Sub

    '按商品填一行：价格取系统配置 2
    Private Sub fillrow(ByVal r As DataGridViewRow, ByVal hh As String)
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        Try
            Dim rd As OleDb.OleDbDataReader = pcmd(conn, Nothing, "select * from 商品清单 where 货号=?", hh).ExecuteReader
            If rd.Read Then
                Dim price() As String = {"销售价", "销售价", "最低售价", "最高售价", "会员价", "含税售价", "进货价"}
                Dim k As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=2")
                Dim col As String = If(IsNumeric(k) AndAlso CInt(k) >= 1 AndAlso CInt(k) <= 6, price(CInt(k)), "销售价")
                For Each f As String In New String() {"货号", "品名", "规格", "单位", "条码", "颜色", "批次", "重量", "折扣", "税率"}
                    r.Cells(f).Value = If(IsDBNull(rd(f)), "", rd(f).ToString)
                Next
                r.Cells("单价").Value = If(IsDBNull(rd(col)), 0, rd(col))
                For Each f As String In New String() {"平方数", "数量"}
                    If Not IsNumeric(r.Cells(f).Value) Then r.Cells(f).Value = 1
                Next
                For Each f As String In New String() {"加工单价", "其它费用", "让利"}
                    If Not IsNumeric(r.Cells(f).Value) Then r.Cells(f).Value = 0
                Next
                If Not IsNumeric(r.Cells("折扣").Value) Then r.Cells("折扣").Value = 100
                If Not IsNumeric(r.Cells("税率").Value) Then r.Cells("税率").Value = 0
                calcrow(r)
            End If
            rd.Close()
        Finally
            conn.Close()
        End Try
    End Sub

    '一行的金额（cellTranDataNoPingFangMi 的公式）
    Private Sub calcrow(ByVal r As DataGridViewRow)
        Dim sl As Decimal = r.Cells("数量").Value
        r.Cells("总平方数").Value = sl * CDec(r.Cells("平方数").Value)
        r.Cells("金额").Value = sl * CDec(r.Cells("单价").Value)
        r.Cells("加工金额").Value = sl * CDec(r.Cells("加工单价").Value)
        r.Cells("税额").Value = (CDec(r.Cells("金额").Value) + CDec(r.Cells("加工金额").Value) + CDec(r.Cells("其它费用").Value)) * CDec(r.Cells("税率").Value) / 100
        r.Cells("总金额").Value = CDec(r.Cells("金额").Value) + CDec(r.Cells("加工金额").Value) + CDec(r.Cells("其它费用").Value) + CDec(r.Cells("税额").Value)
        r.Cells("折后金额").Value = CDec(r.Cells("总金额").Value) * CDec(r.Cells("折扣").Value) / 100 - CDec(r.Cells("让利").Value)
    End Sub

    '把选中的商品（selectint）放到当前行；isnew 为 True 时加新行
    Private Sub additem(ByVal isnew As Boolean)
        If selectint Is Nothing OrElse selectint.Trim = "" Then Exit Sub
        Dim r As DataGridViewRow
        If isnew OrElse DataGridView5.CurrentRow Is Nothing Then
            r = DataGridView5.Rows(DataGridView5.Rows.Add())
        Else
            If DataGridView5.CurrentRow.IsNewRow Then DataGridView5.Rows.Add()
            r = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex)
        End If
        fillrow(r, selectint)
        rowcount()
    End Sub

    Private Sub getProductAdditems(ByVal hh As String)
        fillrow(DataGridView5.Rows(DataGridView5.Rows.Add()), hh)
    End Sub

    '清空当前数据，新建一张单据
    Private Sub AddnewBill()
        DataGridView5.Rows.Clear()
        For Each c As Control In New Control() {txt_fkrmc, Txt_lxr, Txt_phone, txt_address, txt_remark, Txt_zdy1, Txt_zdy2, Txt_zdy3, Txt_zdy4, Txt_zdy5, txt_sfje}
            c.Text = If(c Is txt_sfje, "0", "")
        Next
        objbill = ""
        rowcount()
        Button1_Click(Nothing, Nothing)
    End Sub

    '按系统配置选择明细运算方式
    Private Sub cellTranData()
        Dim cfg = Function(n As Integer) objdb.ReturnValue("select 项值 from 系统配置 where 编号=" & n)
        If cfg(32) = "1" Then
            cellTranDatageshulian()
        ElseIf cfg(25) <> "1" Then
            cellTranDataNoPingFangMi()
        ElseIf DataGridView5.Columns("加工单价").HeaderText = "平边单价" Then
            cellTranData_BOli()
        ElseIf cfg(29) = "1" Then
            cellTranDataPingFangMiXiShu()
        Else
            cellTranDataPingFangMi()
        End If
    End Sub

    Private Sub txt_je_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txt_je.Focus()
        txt_je.SelectAll()
    End Sub

    '已收金额 = 应收金额
    Private Sub txt_sfje_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sfje.DoubleClick
        txt_sfje.Text = Lab_yfje.Text
    End Sub

    '找零 = 已收 - 应收
    Private Sub txt_sfje_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sfje.TextChanged
        If IsNumeric(txt_sfje.Text) And IsNumeric(Lab_yfje.Text) Then
            txt_zl.Text = (CDec(txt_sfje.Text) - CDec(Lab_yfje.Text)).ToString
        Else
            txt_zl.Text = "0"
        End If
    End Sub

    '结算打印
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        If checkRegedit() = False Then
            MessageBox.Show("试用时间已到！")
            Dim Regedit As New Frm_Regedit
            Regedit.ShowDialog()
            Exit Sub
        End If
        PostranPrint()
        print(objbill, Com_Print.Text)
        kaiqianxiang()
    End Sub

    '整单拆扣
    Private Sub PictureBox1_Click()
        Dim zk As Decimal = Val(ComboBox2.Text) * 100
        For Each r As DataGridViewRow In DataGridView5.Rows
            If Not r.IsNewRow AndAlso IsNumeric(r.Cells("总金额").Value) Then
                r.Cells("折扣").Value = zk
                r.Cells("折后金额").Value = CDec(r.Cells("总金额").Value) * zk / 100 - Val(r.Cells("让利").Value & "")
            End If
        Next
        rowcount()
    End Sub

    '按当前的列设置重排窗体
    Private Sub TranFrom()
        showbillitem()
        ChangeColumn3("送货单明细")
        ChangeColumn5("送货单明细", DataGridView5)
        ChangeColumn("送货单")
        ChangeproductFilde()
    End Sub

    '下一张单据（上一张 ToolStripButton25 的镜像）
    Private Sub ToolStripButton26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton26.Click
        If objdb.CheckPopedom(DataStr.username, "查询") = False OrElse objbill = "" Then Exit Sub
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        Dim bill As String = pcmd(conn, Nothing, "select min(编号) FROM 收款收据 Where 编号>?", CInt(objbill)).ExecuteScalar.ToString
        conn.Close()
        If bill = "" Then
            MsgBox("最后一张了！")
        Else
            Readbill(bill)
        End If
    End Sub

    '关闭小票面板：恢复 Button6 隐藏的项目
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GroupBox1.Visible = False
        PictureBox2.Visible = True
        ChangeColumn("送货单")
    End Sub

    '车位项目
    Private Sub ToolStripButton33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton33.Click
        Dim frm As New Frm_CheWei
        frm.ShowDialog(Me)
    End Sub

    '系统配置：27 双击表头隐藏列，25 平方参与金额运算，26 水电月度行数运算
    Private Sub 设置运算_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 是否启用双击明细表头隐藏列ToolStripMenuItem.Click, 设置平方是否参加运ToolStripMenuItem.Click, 设置水电月度行表运算模式ToolStripMenuItem.Click
        Dim dlg As New Frm_systemconfig
        dlg.objint = If(sender Is 设置平方是否参加运ToolStripMenuItem, "25", If(sender Is 设置水电月度行表运算模式ToolStripMenuItem, "26", "27"))
        dlg.ShowDialog(Me)
    End Sub

    '隐藏当前列（送货单明细）
    Private Sub 隐藏当前列ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏当前列ToolStripMenuItem.Click
        If DataGridView5.CurrentCell Is Nothing OrElse DataGridView5.CurrentCell.ColumnIndex = 0 Then Exit Sub
        hidecolumn(DataGridView5, "送货单明细")
    End Sub

    Private Sub hidecolumn(ByVal dgv As DataGridView, ByVal table As String)
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        pcmd(conn, Nothing, "update 自定义字段对应表 set 是否显示='0' where 表名=? and 字段名=?", table, dgv.Columns(dgv.CurrentCell.ColumnIndex).Name).ExecuteNonQuery()
        conn.Close()
        ChangeColumn5(table, dgv)
    End Sub

    '填充上月行数：备注2 = 该客户同一货号上一张单据的 备注1（本月行数）
    Private Sub 填充上月行数数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 填充上月行数数据ToolStripMenuItem.Click
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        For Each r As DataGridViewRow In DataGridView5.Rows
            If Not r.IsNewRow AndAlso r.Cells("货号").Value & "" <> "" Then
                Dim v As Object = pcmd(conn, Nothing, "select 收据明细.备注1 from 收据明细 inner join 收款收据 on 收据明细.单据编号=收款收据.编号 where 收款收据.付款人名称=? and 收据明细.货号=? and 收款收据.编号<>? order by 收款收据.编号 desc", txt_fkrmc.Text.Trim, r.Cells("货号").Value.ToString, Val(objbill)).ExecuteScalar
                If v IsNot Nothing Then
                    r.Cells("备注2").Value = v.ToString
                    If DataGridView5.Columns("备注2").Visible Then
                        DataGridView5.CurrentCell = r.Cells("备注2")
                        cellTranData()
                    End If
                End If
            End If
        Next
        conn.Close()
        rowcount()
    End Sub

    '商品列表（DataGridView2）的右键菜单：增加商品后刷新
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ToolStripButton17_Click(sender, e)
        ToolStripComboBox4_TextChanged(sender, e)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim frm As New Frm_zdy
        frm.tableStr = "送货单商品明细"
        frm.dgv = DataGridView2
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ChangeColumn5("送货单商品明细", DataGridView2)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim conn As New OleDb.OleDbConnection(objdb.objstr)
        conn.Open()
        For Each c As DataGridViewColumn In DataGridView2.Columns
            pcmd(conn, Nothing, "update 自定义字段对应表 set 字段顺序=?,宽度=? where 字段名=? and 表名='送货单商品明细'", c.DisplayIndex.ToString, c.Width.ToString, c.Name).ExecuteNonQuery()
        Next
        conn.Close()
        MsgBox("保存成功 ！")
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If DataGridView2.CurrentCell IsNot Nothing Then hidecolumn(DataGridView2, "送货单商品明细")
    End Sub

    Private Sub 导出明细数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出明细数据ToolStripMenuItem.Click
        objdb.DatagridViewToExcelOrderDisp(DataGridView2)
    End Sub

    '开快递单：当前客户信息交给快递单（frm_expressnew 的 formsfbill/fromsfbillInfo）
    Private Sub ToolStripButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton32.Click
        Dim frm As New frm_expressnew
        frm.formsfbill = True
        frm.fromsfbillInfo = String.Join(vbTab, New String() {txt_fkrmc.Text.Trim, Txt_lxr.Text.Trim, Txt_phone.Text.Trim, txt_address.Text.Trim})
        frm.Show()
    End Sub
End Class
