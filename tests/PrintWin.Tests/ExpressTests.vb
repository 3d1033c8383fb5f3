Imports PrintWin

''' <summary>The courier screen (frm_expressnew): waybills saved, found in 快递单查询, printed, and the print offsets.</summary>
Public Class ExpressTests

    ''' <summary>A default sender and the form shown with a recipient filled in.</summary>
    Private Shared Function 快递单(ByVal t As TestDb) As frm_expressnew
        t.Db().mycmd("insert into 寄件人 (姓名, 手机, 地址, 是否默认) values ('李寄', '139', '寄件路1号', '1')")
        Dim f As New frm_expressnew
        f.Show()
        f.T_s_name.Text = "王收"
        f.T_s_mobile.Text = "138"
        f.T_s_address.Text = "中山路1号"
        Return f
    End Function

    ''' <summary>Two bills saved (the second through 新增快递单), then the query tab.</summary>
    Private Shared Sub 两张(ByVal f As frm_expressnew)
        f.ToolStripButton28.PerformClick()
        f.ToolStripButton11.PerformClick()
        f.T_s_name.Text = "赵收" : f.T_s_mobile.Text = "137" : f.T_s_address.Text = "中山路2号"
        f.ToolStripButton28.PerformClick()
        f.TabControl1.SelectedTab = f.TabPage12
    End Sub

    <Fact>
    Public Sub 新快递单保存后从查询打开修改并打印()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            Assert.Equal("李寄", f.T_j_name.Text)
            f.T_m_ydh.Text = "SF001"
            f.ToolStripButton28.PerformClick()
            Assert.Equal("王收", t.Value("select 姓名 from 快递单主表 where 运单号='SF001'"))
            Assert.Equal("1", f.ToolStripLabel8.Text)
            f.ToolStripButton11.PerformClick()
            f.T_m_ydh.Text = ""
            f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells("运单号")
            f.ToolStripButton13.PerformClick()
            Assert.Equal("SF001", f.T_m_ydh.Text)
            f.T_m_ydh.Text = "SF002"
            Dim shown As String = Nothing
            m.OnDialog = Sub(d)
                             shown = CType(d, Frm_print_kdd).PreviewControl1.Text
                             CType(d, Frm_print_kdd).Button7.PerformClick()
                         End Sub
            f.ToolStripButton12.PerformClick()
            Assert.Contains("运单号:SF002 寄件人:李寄", shown)
            Assert.Equal("1", t.Value("select count(*) from 快递单主表"))
            Assert.Equal("true", t.Value("select 是否打印 from 快递单主表 where 运单号='SF002'"))
            Assert.Equal({"保存成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 保存并打印时存下打印偏移()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            f.TextBox21.Text = "5"
            Dim shown As String = Nothing
            m.OnDialog = Sub(d)
                             shown = CType(d, Frm_print_kdd).TextBox21.Text
                             d.Close()
                         End Sub
            f.ToolStripButton12.PerformClick()
            Assert.Equal("5", t.Value("select 往下偏移 from 快递模板 where 模板名称='快递单'"))
            Assert.Equal("5", shown)
        End Using
    End Sub

    <Fact>
    Public Sub 编辑单据打印模板后模板列表重读()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            m.OnDialog = Sub(d)
                             t.Db().mycmd("insert into 快递模板 (模板名称, 模板路径) values ('圆通', '\report\快递单.frx')")
                             d.Close()
                         End Sub
            f.ToolStripButton35.PerformClick()
            Assert.Equal({"圆通", "快递单"}, f.Com_kdmb.Items.Cast(Of String))
            Assert.Equal("快递单", f.Com_kdmb.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 筛选无结果后所有数据只列出已存的快递单()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            两张(f)
            f.ToolStripComboBox5.SelectedIndex = 4
            Assert.Equal("0", f.ToolStripLabel8.Text)
            f.ToolStripComboBox5.SelectedIndex = 0
            Assert.Equal("2", f.ToolStripLabel8.Text)
            Assert.Equal(2, f.DataGridView5.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub 查询页打印两张快递单后都标为已打印()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            两张(f)
            m.OnDialog = Sub(d) d.Close()
            f.ToolStripButton15.PerformClick()
            f.ToolStripButton16.PerformClick()
            Assert.Equal("2|2", t.Value("select sum(是否打印='true')||'|'||count(打印时间) from 快递单主表"))
            f.ToolStripComboBox5.SelectedIndex = 1
            Assert.Equal("0", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 新增快递单清空收件人和本单录入()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            f.T_s_zip.Text = "200000"
            f.T_m_kdh.Text = "12"
            f.ToolStripButton28.PerformClick()
            f.ToolStripButton11.PerformClick()
            Assert.Equal("||李寄", f.T_s_name.Text & "|" & f.T_s_zip.Text & f.T_m_kdh.Text & "|" & f.T_j_name.Text)
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"保存成功！", "收件人没有填写，请选择收件人！"}, m.Messages)
            Assert.Equal("1", t.Value("select count(*) from 快递单主表"))
        End Using
    End Sub

    <Fact>
    Public Sub 修改快递单保留作废标志关联单号创建信息明细合计和买家备注()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            f.ToolStripButton28.PerformClick()
            Assert.Equal("admin|", t.Value("select 创建用户编号||'|'||作废标志 from 快递单主表 where 单据生成时间<>''"))
            t.Db().mycmd("update 快递单主表 set 删除标志='1', 作废标志='1', 采集明细编号='7', 出库单编号='8', 买家ID作为收件人单位名称='True', 单据生成时间='2020-01-01 10:00:00', 创建用户编号='张三', 明细行数='2', 明细总数量='5', 明细总价钱='9.5', 买家备注='周末送'")
            f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells("运单号")
            f.ToolStripButton13.PerformClick()
            f.T_m_ydh.Text = "SF002"
            f.ToolStripButton28.PerformClick()
            m.OnDialog = Sub(d) d.Close()
            f.ToolStripButton12.PerformClick()
            Assert.Equal("SF002|1|1|7|8|True|2020-01-01 10:00:00|张三|2|5|9.5|周末送", t.Value("select 运单号||'|'||删除标志||'|'||作废标志||'|'||采集明细编号||'|'||出库单编号||'|'||买家ID作为收件人单位名称||'|'||单据生成时间||'|'||创建用户编号||'|'||明细行数||'|'||明细总数量||'|'||明细总价钱||'|'||买家备注 from 快递单主表"))
            t.Db().mycmd("update 快递单主表 set 卖家备注=null")
            f.ToolStripButton13.PerformClick()
            Assert.StartsWith("读取单据失败！", m.Messages.Last)
        End Using
    End Sub

    <Fact>
    Public Sub 收件人不全不保存()
        Using t As New TestDb, m As New Modal(), f = 快递单(t)
            f.T_s_mobile.Text = ""
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"收件人手机没有填写 ！"}, m.Messages)
            Assert.Equal("0", t.Value("select count(*) from 快递单主表"))
        End Using
    End Sub
End Class

''' <summary>取淘宝订单 (frm_tbdd): the collected order rows become waybills.</summary>
Public Class TaobaoOrderTests

    Private Shared Function 订单(ByVal t As TestDb) As frm_tbdd
        t.Db().mycmd("insert into 寄件人 (姓名, 手机, 地址, 是否默认) values ('李寄', '139', '寄件路1号', '1')")
        Dim f As New frm_tbdd
        f.Show()
        Dim dt = CType(f.DataGridView3.DataSource, DataTable)
        For Each n In {"1001", "1002"}
            Dim r = dt.NewRow()
            r("昵称") = "买家甲" : r("订单编号") = n : r("收货人") = "王收" : r("收货人手机") = "138"
            r("收货人地址") = "中山路1号" : r("宝贝名称") = "铅笔" & n : r("数量") = n.Substring(3)
            dt.Rows.Add(r)
        Next
        f.DataGridView3.SelectAll()
        Return f
    End Function

    <Fact>
    Public Sub 送货单的取淘宝订单打开它()
        Using t As New TestDb, m As New Modal(), f As New Frm_sksj
            DataStr.username = "admin"
            f.Show()
            f.ToolStripButton13.PerformClick()
            Dim o = Application.OpenForms.OfType(Of frm_tbdd).Single
            Assert.Equal("所有数据", o.ToolStripComboBox2.Text)
            Assert.Equal(0, o.DataGridView3.Rows.Count)
            o.Close()
        End Using
    End Sub

    <Fact>
    Public Sub 两个订单合并成一张快递单()
        Using t As New TestDb, m As New Modal(), f = 订单(t)
            f.ToolStripButton4.PerformClick()
            Dim k = Application.OpenForms.OfType(Of frm_expressnew).Single
            Assert.Equal("3", k.T_m_sl.Text)
            k.ToolStripButton28.PerformClick()
            k.Close()
            Assert.Equal("1001,1002|铅笔1001,铅笔1002|买家甲|王收", t.Value("select 订单编号||'|'||内件描述||'|'||买家ID||'|'||姓名 from 快递单主表"))
        End Using
    End Sub

    <Fact>
    Public Sub 生成并打印每个订单一张快递单一起打印()
        Using t As New TestDb, m As New Modal(), f = 订单(t)
            Dim shown As String = Nothing
            m.OnDialog = Sub(d)
                             shown = CType(d, Frm_print_kdd).PreviewControl1.Text
                             d.Close()
                         End Sub
            f.ToolStripButton41.PerformClick()
            Assert.Equal("2", t.Value("select count(*) from 快递单主表 where 是否打印='true'"))
            Assert.Contains("铅笔1001", shown)
            Assert.Contains("铅笔1002", shown)
            Assert.Equal({"保存成功！", "保存成功！"}, m.Messages)
            Assert.Empty(Application.OpenForms.OfType(Of frm_expressnew))
        End Using
    End Sub
End Class
