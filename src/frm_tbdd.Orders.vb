Imports System.Data.OleDb
Imports System.Text.RegularExpressions
''' <summary>
''' 取淘宝订单: the Load and the handlers of shared/EVENTS.md. The order rows (dt_order) collected from the
''' shop's pages become waybills on the courier screen (frm_expressnew); the pages are read through
''' WebBrowser1-3, which have no engine under Mono.
''' </summary>
Partial Public Class frm_tbdd

    Private Sub frm_tbdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        addCol()
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.DataSource = dt_order
        For Each c As DataColumn In dt_order.Columns
            ToolStripComboBox1.Items.Add(c.ColumnName)
        Next
        ToolStripComboBox2.SelectedIndex = 0
        Txt_tbzh.Text = objdbole.ReturnValue("select 项值 from 系统配置 where 配置项='淘宝帐号'")
        Txt_tbmm.Text = objdbole.ReturnValue("select 项值 from 系统配置 where 配置项='淘宝密码'")
    End Sub

    ''' <summary>Whether a DocumentCompleted is the top page's (it also comes for each frame).</summary>
    Private Shared Function PageDone(ByVal wb As WebBrowser, ByVal e As WebBrowserDocumentCompletedEventArgs) As Boolean
        Return wb.ReadyState = WebBrowserReadyState.Complete AndAlso e.Url.ToString() = wb.Url.ToString()
    End Function

    ''' <summary>The "名称：值" pairs of an order page whose names are dt_order's columns.</summary>
    Private Function ReadOrder(ByVal html As String) As Dictionary(Of String, String)
        Dim text As String = stripHtml2(Regex.Replace(html, "<(br|/td|/tr|/p|/div|/li)[^>]*>", vbLf, RegexOptions.IgnoreCase))
        Dim d As New Dictionary(Of String, String)
        For Each c As DataColumn In dt_order.Columns
            Dim m As Match = Regex.Match(text, Regex.Escape(c.ColumnName) & "[：:][ \t]*([^\r\n]*)")
            If m.Success Then d(c.ColumnName) = m.Groups(1).Value.Trim
        Next
        Return d
    End Function

    ''' <summary>A new dt_order row from an order page, unless its 订单编号 is there already.</summary>
    Private Sub AddOrder(ByVal html As String)
        Dim d = ReadOrder(html)
        If Not d.ContainsKey("订单编号") OrElse dt_order.Select("订单编号='" & d("订单编号").Replace("'", "''") & "'").Length > 0 Then Exit Sub
        Dim r As DataRow = dt_order.NewRow()
        For Each kv In d
            r(kv.Key) = kv.Value
        Next
        dt_order.Rows.Add(r)
        ToolStripLabel9.Text = dt_order.Rows.Count
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For Each url As String In objarray
            If Not tmparray.Contains(url) Then
                tmparray.Add(url)
                WebBrowser2.Navigate(url)
                Exit Sub
            End If
        Next
        Timer1.Enabled = False
        ToolStripLabel9.Text = dt_order.Rows.Count
        TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        If Not PageDone(WebBrowser2, e) Then Exit Sub
        AddOrder(WebBrowser2.Document.Body.InnerHtml)
    End Sub

    Private Sub WebBrowser3_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser3.DocumentCompleted
        If Not PageDone(WebBrowser3, e) Then Exit Sub
    End Sub

    '分析当前并复制HTML
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            RichTextBox1.Text = WebBrowser2.Document.Body.InnerHtml
            AddOrder(RichTextBox1.Text)
        Catch ex As Exception
        End Try
    End Sub

    '1.打开网址
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComboBox1.Text = "" Then MsgBox("请选择地址!") : Exit Sub
        WebBrowser2.Navigate(ComboBox1.Text)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Button2_Click(sender, e)
    End Sub

    ''' <summary>The page source into RichTextBox1 and the clipboard.</summary>
    Private Sub CopySource(ByVal wb As WebBrowser)
        RichTextBox1.Text = wb.DocumentText
        If RichTextBox1.Text <> "" Then Clipboard.SetText(RichTextBox1.Text)
    End Sub

    '复制源码 (订单详细分析页)
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        CopySource(WebBrowser2)
    End Sub

    '复制源码 (已卖出宝贝)
    Private Sub button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button14.Click
        CopySource(WebBrowser1)
    End Sub

    '取买家地址: the recipient of the page in WebBrowser2 into the current row
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView3.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim d = ReadOrder(WebBrowser2.Document.Body.InnerHtml)
            For Each c In {"收货人", "收货人手机", "收货人地址", "邮编"}
                If d.ContainsKey(c) Then CType(DataGridView3.CurrentRow.DataBoundItem, DataRowView)(c) = d(c)
            Next
        Catch ex As Exception
        End Try
    End Sub

    '复制源码 (html)
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        If RichTextBox1.Text <> "" Then Clipboard.SetText(RichTextBox1.Text)
    End Sub

    '复制选中文本
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        If RichTextBox1.SelectedText <> "" Then Clipboard.SetText(RichTextBox1.SelectedText)
    End Sub

    '保 存 (淘宝帐号, 密码)
    Private Sub LinkLabel12_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        frm_expressnew.Query("delete from 系统配置 where 配置项 in ('淘宝帐号','淘宝密码')")
        frm_expressnew.Query("insert into 系统配置 (编号, 配置项, 项值) values ((select max(编号)+1 from 系统配置), '淘宝帐号', ?)", Txt_tbzh.Text.Trim)
        frm_expressnew.Query("insert into 系统配置 (编号, 配置项, 项值) values ((select max(编号)+1 from 系统配置), '淘宝密码', ?)", Txt_tbmm.Text.Trim)
        MsgBox("保存成功！")
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is TabPage2 Then
            DataGridView3.DataSource = dt_order
            ToolStripLabel9.Text = dt_order.DefaultView.Count
        End If
    End Sub

    ''' <summary>The order rows selected in DataGridView3, top to bottom.</summary>
    Private Function Selected() As List(Of DataRow)
        Return DataGridView3.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) r.DataBoundItem IsNot Nothing).OrderBy(Function(r) r.Index).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList
    End Function

    ''' <summary>The courier screen in add mode with the orders' recipient, order numbers, buyer, quantity and items.</summary>
    Private Function 开单(ByVal rows As List(Of DataRow)) As frm_expressnew
        Dim f As New frm_expressnew
        f.MdiParent = MdiParent
        f.Show()
        f.T_s_name.Text = rows(0)("收货人").ToString
        f.T_s_mobile.Text = rows(0)("收货人手机").ToString
        f.T_s_address.Text = rows(0)("收货人地址").ToString
        f.T_s_zip.Text = rows(0)("邮编").ToString
        f.T_m_mjid.Text = rows(0)("昵称").ToString
        f.T_m_ddbh.Text = String.Join(",", rows.Select(Function(r) r("订单编号").ToString))
        f.T_m_sl.Text = rows.Sum(Function(r) Val(r("数量").ToString))
        f.T_m_njms.Text = String.Join(",", rows.Select(Function(r) r("宝贝名称").ToString))
        Return f
    End Function

    '开单
    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If DataGridView3.CurrentRow Is Nothing OrElse DataGridView3.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        开单(New List(Of DataRow) From {CType(DataGridView3.CurrentRow.DataBoundItem, DataRowView).Row})
    End Sub

    '合并订单
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If Selected.Count = 0 Then MsgBox("请选择要合并的订单！") : Exit Sub
        开单(Selected)
    End Sub

    ''' <summary>Prints the waybills "a;b;" in one batch, marked printed.</summary>
    Private Sub PrintBills(ByVal bills As String)
        If bills = "" Then MsgBox("没有可打印的快递单！") : Exit Sub
        frm_expressnew.MarkPrinted(bills)
        DataStr.快递单编号 = bills
        Call New Frm_print_kdd().ShowDialog(Me)
    End Sub

    '生成并打印: one waybill per selected row, saved as the courier screen saves, then printed together
    Private Sub ToolStripButton41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton41.Click
        Dim bills As String = ""
        For Each r In Selected()
            Dim f = 开单(New List(Of DataRow) From {r})
            f.ToolStripButton28.PerformClick()
            If f.Label46.Text.StartsWith("当前正在编辑单据编号: ") Then bills &= f.Label46.Text.Replace("当前正在编辑单据编号: ", "") & ";"
            f.Close()
        Next
        PrintBills(bills)
    End Sub

    '打印快递单: the waybills already made from the selected orders
    Private Sub ToolStripButton47_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton47.Click
        Dim bills As String = ""
        For Each r In Selected()
            Dim rd As OleDbDataReader = frm_expressnew.Query("select 快递单编号 from 快递单主表 where 订单编号 like ?", "%" & r("订单编号").ToString & "%")
            While rd.Read
                bills &= rd(0).ToString & ";"
            End While
            rd.Close()
        Next
        PrintBills(bills)
    End Sub

    '打印出货单
    Private Sub ToolStripButton46_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton46.Click
        MsgBox("没有发货单打印模板！")
    End Sub

    '全选
    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        DataGridView3.SelectAll()
    End Sub

    '删除行
    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        For Each r In Selected()
            dt_order.Rows.Remove(r)
        Next
        ToolStripLabel9.Text = dt_order.DefaultView.Count
        MsgBox(" 删除成功！")
    End Sub

    ''' <summary>Opens a shop page for the current order in 淘宝业务处理 (WebBrowser3), on the server
    ''' regsoft.txt line 11 names (SoftInfo.SoftIPAddress: this machine).</summary>
    Private Sub ShopPage(ByVal path As String)
        Dim url As String = "http://" & SoftInfo.SoftIPAddress & path
        If DataGridView3.CurrentRow Is Nothing OrElse DataGridView3.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        TabControl1.SelectedTab = TabPage3
        TabControl2.SelectedTab = TabPage8
        WebBrowser3.Navigate(url & CType(DataGridView3.CurrentRow.DataBoundItem, DataRowView)("订单编号").ToString)
    End Sub

    '订单 (订单详情)
    Private Sub ToolStripButton22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        ShopPage("/trade/detail/trade_item_detail.htm?bizOrderId=")
    End Sub

    '发货 (发货处理)
    Private Sub ToolStripButton24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton24.Click
        ShopPage("/user/consign.htm?trade_id=")
    End Sub

    '物流 (查询物流)
    Private Sub ToolStripButton25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton25.Click
        ShopPage("/user/order_detail_new.htm?trade_id=")
    End Sub

    '买家 (买家联系), as Frm_sjrinfoSelect's 与买家联系
    Private Sub ToolStripButton23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click
        If DataGridView3.CurrentRow Is Nothing OrElse DataGridView3.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        Try
            Process.Start("iexplore", "http://amos1.taobao.com/msg.ww?v=2&uid=" & CType(DataGridView3.CurrentRow.DataBoundItem, DataRowView)("昵称").ToString & "&site=cntaobao&s=1")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '导出
    Private Sub ToolStripButton26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton26.Click
        Dim fileUrl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            IO.File.Delete(fileUrl)
            ExprotXLS.ExportDataTableToExcel(dt_order.DefaultView.ToTable, fileUrl, "URL")
            Process.Start(fileUrl)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '搜索
    Private Sub ToolStripButton27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton27.Click
        If ToolStripComboBox1.Text = "" Then MsgBox("没有选择要查找的项目！") : Exit Sub
        dt_order.DefaultView.RowFilter = "[" & ToolStripComboBox1.Text & "] like '%" & ToolStripTextBox2.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "%'"
        ToolStripLabel9.Text = dt_order.DefaultView.Count
    End Sub

    '刷新
    Private Sub ToolStripButton38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton38.Click
        ToolStripComboBox2.SelectedIndex = 0
        dt_order.DefaultView.RowFilter = ""
        DataGridView3.DataSource = dt_order
        ToolStripLabel9.Text = dt_order.DefaultView.Count
    End Sub

    '筛选: 订单状态
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        dt_order.DefaultView.RowFilter = If(ToolStripComboBox2.SelectedIndex > 0, "订单状态 like '%" & ToolStripComboBox2.Text & "%'", "")
        ToolStripLabel9.Text = dt_order.DefaultView.Count
    End Sub

    Private Sub ToolStripComboBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.Click
    End Sub
End Class
