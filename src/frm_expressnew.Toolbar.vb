Imports System.Data.OleDb
''' <summary>
''' The courier screen's missing parts: the objects it uses, the Load (templates, default sender, the
''' 快递单查询 list), the new-bill insert, the print offsets (LinkLabel3), and the toolbar buttons of the
''' waybill and query tabs that have a job.
''' </summary>
Partial Public Class frm_expressnew

    Private Sub frm_expressnew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objtb = New TranBase
        objdbole = New databaseOle
        objdb = objdbole
        objAddkd = True
        DataGridView5.AllowUserToAddRows = False
        模板()
        '默认寄件人
        Dim rd As OleDbDataReader = objdbole.myrd("SELECT top 1 * FROM 寄件人 where 是否默认='1'")
        If rd.Read Then
            For Each kv In New Dictionary(Of String, TextBox) From {{"单位名称", T_j_dwmc}, {"姓名", T_j_name}, {"省份", T_j_sf}, {"县市", T_j_xs}, {"区镇", T_j_qz}, {"地址", T_j_address}, {"手机", T_j_mobile}, {"电话", T_j_phone}, {"邮编", T_j_zip}, {"国家", T_j_gj}, {"证件号", T_j_zjh}}
                kv.Value.Text = rd(kv.Key).ToString
            Next
        End If
        rd.Close()
        ToolStripButton3_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The shown templates of 快递模板, the default one chosen.</summary>
    Private Sub 模板()
        objtb.addJJRItems(Com_kdmb, "SELECT 模板编号, 模板名称  FROM 快递模板  where 是否显示='1' order by 模板名称", "模板名称")
        Com_kdmb.SelectedItem = objdbole.ReturnValue("SELECT top 1 模板名称 FROM 快递模板 where 是否默认='1' and 是否显示='1'")
    End Sub

    ''' <summary>Runs SQL with its ? values bound in order: a select returns its reader (close it), anything else Nothing.</summary>
    Friend Shared Function Query(ByVal text As String, ByVal ParamArray values() As Object) As OleDbDataReader
        Dim cmd As New OleDbCommand(text, New databaseOle().myconnect())
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.Connection.Open()
        If text.TrimStart.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Try
            cmd.ExecuteNonQuery()
        Finally
            cmd.Connection.Close()
        End Try
        Return Nothing
    End Function

    ''' <summary>In add mode, the new 快递单主表 row the save then updates: its creation time and user, empty
    ''' flags, links and buyer remark, and no detail lines, which the save leaves as they are.</summary>
    Private Sub AddBill()
        If Not objAddkd Then Exit Sub
        Query("insert into 快递单主表 (是否打印, 是否打印发货单, 删除标志, 作废标志, 采集明细编号, 出库单编号, 买家ID作为收件人单位名称, 买家备注, 明细行数, 明细总数量, 明细总价钱, 单据生成时间, 创建用户编号) values ('False', 'False', '', '', '', '', '', '', '0', '0', '0', ?, ?)", Now.ToString, DataStr.username)
        objbill = objdbole.ReturnValue("select max(快递单编号) from 快递单主表")
        objAddkd = False
        Label46.Text = "当前正在编辑单据编号: " & objbill
    End Sub

    ''' <summary>保存 (print offsets): 往下偏移/往右偏移 of the chosen template, as Frm_print_kdd reads them.</summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Query("update 快递模板 set 往下偏移=?, 往右偏移=? where 模板名称=?", CInt(Val(TextBox21.Text)), CInt(Val(TextBox22.Text)), Com_kdmb.Text)
    End Sub

    Private Sub Com_kdmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_kdmb.SelectedIndexChanged
        Dim rd As OleDbDataReader = Query("select 往下偏移, 往右偏移 from 快递模板 where 模板名称=?", Com_kdmb.Text)
        If rd.Read Then
            TextBox21.Text = rd(0).ToString
            TextBox22.Text = rd(1).ToString
        End If
        rd.Close()
    End Sub

    Private Sub ToolStripButton28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton28.Click
        updateData()
        ToolStripButton3_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        updateDataPrint()
        ToolStripButton3_Click(Nothing, Nothing)
    End Sub

    '新增快递单
    Private Sub ToolStripButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        objAddkd = True
        Label46.Text = "正在新增..."
        ToolStripButton36_Click(Nothing, Nothing)
    End Sub

    '清空当前录入窗口: the recipient and the bill's own inputs (the sender stays)
    Private Sub ToolStripButton36_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton36.Click
        For Each c As Control In GroupBox6.Controls.Cast(Of Control).Concat(GroupBox4.Controls.Cast(Of Control))
            If c.Name.StartsWith("T_s_") OrElse c.Name.StartsWith("T_m_") Then c.Text = ""
            If c.Name.ToLower.StartsWith("chb_m_") OrElse c Is Chk_qsdxtz Then CType(c, CheckBox).Checked = False
        Next
    End Sub

    ''' <summary>Marks the bills "a;b;" printed (是否打印, 打印时间), as 保存并打印 does.</summary>
    Friend Shared Sub MarkPrinted(ByVal bills As String)
        For Each b In bills.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            Query("update 快递单主表 set 打印时间=?, 是否打印='true' where 快递单编号=?", Now.ToString, b)
        Next
    End Sub

    '选择客户
    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Frm_sjrinfoSelect.objrowID = Nothing
        Call New Frm_sjrinfoSelect().ShowDialog(Me)
        Dim rd As OleDbDataReader = Query("select * from 客户资料 where 地址=? order by 客户编号 desc", If(Frm_sjrinfoSelect.objrowID, ""))
        If rd.Read Then
            For Each kv In New Dictionary(Of String, TextBox) From {{"单位名称", T_s_dwmc}, {"姓名", T_s_name}, {"省份", T_s_sh}, {"县市", T_s_xs}, {"区镇", T_s_qz}, {"地址", T_s_address}, {"手机", T_s_mobile}, {"电话", T_s_phone}, {"邮编", T_s_zip}, {"国家", T_s_gj}}
                kv.Value.Text = rd(kv.Key).ToString
            Next
        End If
        rd.Close()
    End Sub

    '刷新数据
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        dv = objdbole.myds("SELECT * FROM 快递单主表 order by 快递单编号 desc").Tables(0).DefaultView
        DataGridView5.DataSource = dv
        ToolStripComboBox4.Items.Clear()
        For Each c As DataColumn In dv.Table.Columns
            ToolStripComboBox4.Items.Add(c.ColumnName)
        Next
        ToolStripComboBox5.SelectedIndex = -1
        ToolStripLabel8.Text = dv.Count
    End Sub

    '快速筛选: 所有数据/未打印/已打印/未打发货单/已打发货单
    Private Sub ToolStripComboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.SelectedIndexChanged
        If dv Is Nothing OrElse ToolStripComboBox5.SelectedIndex < 0 Then Exit Sub
        dv.RowFilter = {"", "isnull(是否打印,'')<>'true'", "是否打印='true'", "isnull(是否打印发货单,'')<>'true'", "是否打印发货单='true'"}(ToolStripComboBox5.SelectedIndex)
        ToolStripLabel8.Text = dv.Count
    End Sub

    '搜索
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If ToolStripComboBox4.Text = "" Then MsgBox("没有选择要查找的项目！") : Exit Sub
        dv.RowFilter = "Convert([" & ToolStripComboBox4.Text & "], 'System.String') like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "%'"
        ToolStripLabel8.Text = dv.Count
    End Sub

    '全选
    Private Sub ToolStripButton15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        DataGridView5.SelectAll()
    End Sub

    '打印快递单 (the selected rows, one batch)
    Private Sub ToolStripButton16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Dim bills As String = ""
        For Each r As DataGridViewRow In DataGridView5.SelectedRows
            bills = r.Cells("快递单编号").Value.ToString & ";" & bills
        Next
        If bills = "" Then MsgBox("请选择要打印的快递单！") : Exit Sub
        MarkPrinted(bills)
        DataStr.快递单编号 = bills
        Call New Frm_print_kdd().ShowDialog(Me)
        ToolStripButton3_Click(Nothing, Nothing)
    End Sub

    '导出
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim fileUrl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            IO.File.Delete(fileUrl)
            ExprotXLS.ExportDataTableToExcel(dv.ToTable, fileUrl, "URL")
            Process.Start(fileUrl)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '编辑单据打印模板: the template manager of 快递模板, then the template list again
    Private Sub ToolStripButton35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton35.Click
        Call New Frm_kdmb().ShowDialog(Me)
        模板()
    End Sub

    '查询已开单据
    Private Sub ToolStripButton40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton40.Click
        TabControl1.SelectedTab = TabPage12
    End Sub
End Class
