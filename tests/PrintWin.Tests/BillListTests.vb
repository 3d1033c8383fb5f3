Imports PrintWin

''' <summary>Bills as Frm_sksj saves them (收款收据 + 收据明细), for the lists and 收款单.</summary>
Friend Module 送货单
    ''' <summary>A customer 客户编码 K+名称, and a bill for it per (单据号码, 货号, 数量, 单价), dated 2026-12-0n.</summary>
    Sub 开单(ByVal 客户 As String, ParamArray 行() As Object)
        Dim db As New databaseOle
        db.mycmd("insert into 客户资料 (客户编码, 单位名称) values ('K" & 客户 & "', '" & 客户 & "')")
        For i = 0 To 行.Length - 1 Step 4
            db.mycmd("insert into 收款收据 (单据号码, 单据日期, 付款人名称, 应收金额, 实收金额, 模板名称) values ('" & 行(i) & "', '2026-12-0" & (i \ 4 + 1) & " 10:00:00', '" & 客户 & "', " & 行(i + 2) * 行(i + 3) & ", 0, '收款收据')")
            db.mycmd("insert into 收据明细 (单据编号, 货号, 数量, 单价, 金额) values ((select max(编号) from 收款收据), '" & 行(i + 1) & "', " & 行(i + 2) & ", " & 行(i + 3) & ", " & 行(i + 2) * 行(i + 3) & ")")
        Next
        db.mycmd("update 收款收据 set 金额=应收金额, 送货日期=单据日期, 打印时间='', 收款状态='', 付款类型='', 联系电话='', 联系地址='', 备注='', 摘要='', 会计='', 出纳='', 收款人='', 经手人='', 复核人='', 记帐人='', 自定义1='', 自定义2='', 自定义3='', 自定义4='', 自定义5='' where 付款类型 is null")
    End Sub
End Module

Public Class 收款单Tests

    Private Shared Sub 填写(ByVal f As 收款单, ByVal 金额 As String)
        f.Txt_providerNum.Text = "K甲"
        f.Txt_provider.Text = "甲"
        f.Txt_金额.Text = 金额
        f.Com_type.SelectedItem = "应收款"
        f.Com_mode.SelectedItem = "现金"
        f.com_bank.SelectedItem = "现金"
        f.Com_Payer.SelectedItem = "admin"
        f.CheckBox1.Checked = True
    End Sub

    ''' <summary>The detail rows the grid is bound to (Mono's grid lags behind rows added to its table).</summary>
    Private Shared Function 明细(ByVal f As 收款单) As IEnumerable(Of String)
        Return CType(f.DataGridView1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0) & ":" & r(4) & ":" & r(5)))
    End Function

    <Fact>
    Public Sub 按单收款保存后选择收款单再打开()
        Using db As New TestDb, m As New Modal, f As New 收款单
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            填写(f, "120")
            Assert.Equal({"D1:100:100", "D2:50:20"}, 明细(f))
            f.ToolStripButton7.PerformClick()
            Assert.Equal("2", db.Value("select count(*) from 收款单明细表 where 收款单号='收款单-1'"))
            m.OnDialog = Sub(d) d.Controls.OfType(Of Button).First.PerformClick()
            f.ToolStripButton5.PerformClick()
            Assert.Equal("当前修改的单据编号为: 收款单-1", f.Lab_alertMsg.Text)
            Assert.Equal("甲", f.Txt_provider.Text)
            Assert.Equal({"D1:100:100", "D2:50:20"}, 明细(f))
            Assert.Equal({"保存收款单成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 保存的收款单选择收款单打开后审核记入单据()
        Using db As New TestDb, m As New Modal
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            Using f As New 收款单
                f.Show()
                填写(f, "150")
                f.ToolStripButton7.PerformClick()
            End Using
            Using f As New 收款单
                f.Show()
                m.OnDialog = Sub(d) d.Controls.OfType(Of Button).First.PerformClick()
                f.ToolStripButton5.PerformClick()
                f.ToolStripButton4.PerformClick()
            End Using
            Assert.Equal({"保存收款单成功！", "审核收款单成功！"}, m.Messages)
            Assert.Equal("已收,已收", String.Join(",", db.Db().myds("select 收款状态 from 收款收据 order by 单据号码").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        End Using
    End Sub

    <Fact>
    Public Sub 应收金额链接填入金额后实收金额按折扣()
        Using db As New TestDb, m As New Modal, f As New 收款单
            开单("甲", "D1", "A", 10, 10)
            f.Show()
            f.Txt_providerNum.Text = "K甲"
            f.Txt_provider.Text = "甲"
            f.Txt_折扣.Text = "90"
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
            f.Panel1.Refresh()
            Assert.Equal({"100", "90"}, {f.Txt_金额.Text, f.Txt_实收金额.Text})
            f.CheckBox1.Checked = True
            Assert.Equal({"D1:100:100"}, 明细(f))
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 审核收款记入单据和银行()
        Using db As New TestDb, m As New Modal, f As New 收款单
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            填写(f, "120")
            f.ToolStripButton4.PerformClick()
            Assert.Equal({"审核收款单成功！"}, m.Messages)
            Assert.Equal("已收|100", db.Value("select 收款状态 || '|' || CAST(实收金额 AS INTEGER) from 收款收据 where 单据号码='D1'"))
            Assert.Equal(30.0, CDbl(db.Value("select 来往金额 from 应收款汇总 where 客户编号='K甲'")))
            Assert.Equal(120.0, CDbl(db.Value("select 金额 from 银行")))
            m.OnDialog = Sub(d) d.Controls.OfType(Of Button).First.PerformClick()
            f.ToolStripButton5.PerformClick()
            Assert.EndsWith("已审核，无法修改！", f.Lab_alertMsg.Text)
            Assert.False(f.ToolStripButton7.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub 备注带撇号的收款单审核记入往来帐()
        Using db As New TestDb, m As New Modal, f As New 收款单
            开单("甲", "D1", "A", 10, 10)
            f.Show()
            填写(f, "100")
            f.Txt_meno.Text = "O'Neil 货款"
            f.ToolStripButton4.PerformClick()
            Assert.Equal({"审核收款单成功！"}, m.Messages)
            Assert.Equal("O'Neil 货款|-100", db.Value("select 备注 || '|' || CAST(发生金额 AS INTEGER) from 客户往来帐务明细 where 单据号码='收款单-1'"))
        End Using
    End Sub
End Class

Public Class Frm_shmxTests

    Private Shared Sub 期间(ByVal f As Frm_shmx)
        f.DateTimePicker1.Value = New Date(2026, 12, 1)
        f.DateTimePicker2.Value = New Date(2026, 12, 2)
    End Sub

    <Fact>
    Public Sub 对帐单列出一个客户的明细并打印其单据()
        Using db As New TestDb, m As New Modal, f As New Frm_shmx
            开单("甲", "D1", "A", 10, 10, "D2", "B", 5, 10, "D3", "A", 1, 10)
            开单("乙", "E1", "A", 2, 10)
            f.Show()
            期间(f)
            f.ToolStripComboBox4.Text = "甲"
            f.ToolStripButton6.PerformClick()
            Assert.Equal({"D1:A", "D2:B"}, f.DataGridView5.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("单据号码").Value & ":" & r.Cells("货号").Value)))
            Assert.Equal("150", f.ToolStripLabel5.Text)
            f.ToolStripButton8.PerformClick()
            Dim p = Application.OpenForms.OfType(Of Frm_printsksj).Single
            Assert.Contains("D2", p.PreviewControl1.Text)
            Assert.DoesNotContain("D3", p.PreviewControl1.Text)
            p.Close()
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 送货汇总合计两张单据并导出()
        Using db As New TestDb, m As New Modal, f As New Frm_shhz
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            期间(f)
            f.ToolStripButton6.PerformClick()
            Assert.Equal({"甲:A:15:150"}, f.DataGridView5.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("付款人名称").Value & ":" & r.Cells("货号").Value & ":" & r.Cells("数量").Value & ":" & r.Cells("金额").Value)))
            f.ToolStripButton4.PerformClick()
            Dim t = db.Db().CSVToDataTable(IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls"))
            Assert.Equal("15", t.Rows(0)("数量").ToString)
        End Using
    End Sub
End Class

Public Class Frm_kcccTests

    <Fact>
    Public Sub 库存按单据扣减搜索打印导出()
        Using db As New TestDb, m As New Modal, f As New Frm_kccc
            db.Db().mycmd("insert into 商品清单 (货号, 品名, 期初库存, 进货价) values ('A', '铅笔', 20, 2), ('B', '橡皮', 8, 1)")
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            Assert.Equal("5", db.Value("select 库存数量 from 商品清单 where 货号='A'"))
            Assert.Equal("13", f.ToolStripLabel9.Text)
            f.ToolStripComboBox4.Text = "品名"
            f.ToolStripTextBox1.Text = "铅"
            f.ToolStripButton3.PerformClick()
            Assert.Equal("1", f.ToolStripLabel8.Text)
            Assert.Equal("15", f.ToolStripLabel2.Text)
            f.ToolStripButton17.PerformClick()
            Dim p = Application.OpenForms.OfType(Of Frm_printKccc).Single
            Assert.Contains("A 铅笔", p.PreviewControl1.Text)
            Assert.Contains("期初:20 销售:15 结余:5 金额:10", p.PreviewControl1.Text)
            Assert.DoesNotContain("橡皮", p.PreviewControl1.Text)
            p.Close()
            f.ToolStripButton15.PerformClick()
            Dim t = db.Db().CSVToDataTable(IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls"))
            Assert.Equal("铅笔", t.Rows(0)("品名").ToString)
            Dim 表格 = Function() IO.Directory.GetFiles(IO.Path.GetTempPath(), "PrintWin_*.xls").Length
            Dim n = 表格()
            f.ToolStripButton16.PerformClick()
            Assert.Equal(n + 1, 表格())
        End Using
    End Sub
End Class
