Imports PrintWin

''' <summary>Steps the three receivable lists share on their grid DataGridView5.</summary>
Friend Module 列表
    Function 出库单号(ByVal g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("出库单号").Value.ToString).ToArray
    End Function

    Sub 选中(ByVal g As DataGridView, ByVal 行 As Integer)
        g.ClearSelection()
        g.CurrentCell = g.Rows(行).Cells(0)
        g.Rows(行).Selected = True
    End Sub

    ''' <summary>打印 on row 行: the preview's text.</summary>
    Function 打印(ByVal g As DataGridView, ByVal 行 As Integer, ByVal 按钮 As ToolStripButton) As String
        选中(g, 行)
        按钮.PerformClick()
        Dim p = Application.OpenForms.OfType(Of Frm_printsksj).Single
        打印 = p.PreviewControl1.Text
        p.Close()
    End Function
End Module

Public Class Frm_shysqkTests

    <Fact>
    Public Sub 列出搜索打印删除单据()
        Using db As New TestDb, m As New Modal("Yes"), f As New Frm_shysqk
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            开单("乙", "E1", "A", 2, 10)
            f.Show()
            Assert.Equal({"E1", "D2", "D1"}, 出库单号(f.DataGridView5))
            Assert.Equal("170", f.ToolStripLabel5.Text)
            f.ToolStripComboBox4.Text = "客户名称"
            f.ToolStripTextBox1.Text = "甲"
            f.ToolStripButton6.PerformClick()
            Assert.Equal({"D1", "D2"}, 出库单号(f.DataGridView5))
            Assert.Contains("单号:D2", 打印(f.DataGridView5, 1, f.ToolStripButton8))
            Assert.NotEqual("", db.Value("select 打印时间 from 收款收据 where 单据号码='D2'"))
            选中(f.DataGridView5, 0)
            f.ToolStripButton3.PerformClick()
            Assert.Equal({"E1", "D2"}, 出库单号(f.DataGridView5))
            Assert.Equal("0", db.Value("select count(*) from 收据明细 where 单据编号=1"))
            Assert.Equal({"是否删除！", "删除成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 从送货单打开时返回所选单据()
        Using db As New TestDb, f As New Frm_shysqk
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            Frm_shysqk.isfromsksj = True
            f.Show()
            选中(f.DataGridView5, 1)
            f.ToolStripButton1.PerformClick()
            Assert.Equal("1", f.objbill)
            Assert.False(Frm_shysqk.isfromsksj)
        End Using
    End Sub

    <Fact>
    Public Sub 打开单据到送货单()
        Using db As New TestDb, m As New Modal, f As New Frm_shysqk
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            Dim 打开的 As String = Nothing
            DataStr.username = "admin"
            m.OnDialog = Sub(d)
                             Dim s = CType(d, Frm_sksj)
                             打开的 = s.txt_fkrmc.Text & ":" & s.Label15.Text
                             s.Close()
                         End Sub
            选中(f.DataGridView5, 1)
            f.ToolStripButton1.PerformClick()
            Assert.Equal("甲:当前单据:1", 打开的)
        End Using
    End Sub

    <Fact>
    Public Sub 自定义列名与显示()
        Using db As New TestDb, m As New Modal("OK"), f As New Frm_shysqk
            开单("甲", "D1", "A", 10, 10)
            f.Show()
            m.OnDialog = Sub(d) d.BeginInvoke(Sub()
                                                  Dim z = CType(d, Frm_zdy)
                                                  Dim row = z.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("字段名").Value) = "客户名称")
                                                  row.Cells("转换后列名").Value = "客户"
                                                  z.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("字段名").Value) = "收款单号").Cells("是否显示").Value = False
                                                  z.Button2.PerformClick()
                                              End Sub)
            f.ToolStripButton31.PerformClick()
            Assert.Equal("客户", f.DataGridView5.Columns("客户名称").HeaderText)
            Assert.False(f.DataGridView5.Columns("收款单号").Visible)
        End Using
    End Sub
End Class

Public Class Frm_kfyshzTests

    <Fact>
    Public Sub 每个客户一行并打印其最近单据()
        Using db As New TestDb, m As New Modal, f As New Frm_kfyshz
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            开单("乙", "E1", "A", 2, 10)
            f.Show()
            Dim g = f.DataGridView5.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
            Assert.Equal({"乙:20", "甲:150"}, g.Select(Function(r) CStr(r.Cells("客户名称").Value & ":" & r.Cells("来往金额").Value)))
            Assert.Equal("170", f.ToolStripLabel5.Text)
            Assert.Contains("单号:D2", 打印(f.DataGridView5, 1, f.ToolStripButton8))
            f.ToolStripComboBox4.Text = "出库单号"
            f.ToolStripTextBox1.Text = "E"
            f.ToolStripButton6.PerformClick()
            Assert.Equal({"E1"}, 出库单号(f.DataGridView5))
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 日期范围含结束日的单据()
        Using db As New TestDb, m As New Modal, f As New Frm_kfyshz
            开单("甲", "D1", "A", 10, 10, "D2", "A", 5, 10)
            f.Show()
            f.CheckBox1.Checked = True
            f.DateTimePicker1.Value = #12/1/2026#
            f.DateTimePicker2.Value = #12/2/2026#
            f.ToolStripTextBox1.Text = "甲"
            f.ToolStripButton6.PerformClick()
            Assert.Equal({"D1", "D2"}, 出库单号(f.DataGridView5))
            Assert.Empty(m.Messages)
        End Using
    End Sub
End Class

Public Class Frm_kfwlzwmxTests

    <Fact>
    Public Sub 帐务明细与今日单据并导出()
        Using db As New TestDb, m As New Modal, f As New Frm_kfwlzwmx
            开单("甲", "D1", "A", 10, 10)
            db.Db().mycmd("insert into 收款收据 (单据号码, 单据日期, 付款人名称, 应收金额) values ('D9', '" & Now.ToString & "', '甲', 7)")
            db.Db().mycmd("insert into 客户往来帐务明细 (客户编号, 单据号码, 发生金额) values ('K甲', '收款单-1', 100)")
            f.Show()
            Assert.Equal("收款单-1", f.DataGridView5.Rows(0).Cells("单据号码").Value)
            f.ComboBox1.Text = "今日"
            Assert.Equal({"D9"}, 出库单号(f.DataGridView5))
            f.ToolStripButton13.PerformClick()
            Assert.Equal({"D1", "D9"}, 出库单号(f.DataGridView5))
            f.ToolStripButton4.PerformClick()
            Dim t = db.Db().CSVToDataTable(IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls"))
            Assert.Equal({"D1", "D9", ""}, t.Rows.Cast(Of DataRow).Select(Function(r) r("出库单号").ToString))
        End Using
    End Sub

    <Fact>
    Public Sub 金额合计发生金额()
        Using db As New TestDb, m As New Modal, f As New Frm_kfwlzwmx
            db.Db().mycmd("insert into 客户往来帐务明细 (客户编号, 发生金额) values ('K甲', -300), ('K甲', -88.5), ('K乙', -150)")
            f.Show()
            Assert.Equal("-538.5", f.ToolStripLabel5.Text)
            f.ToolStripButton13.PerformClick()
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub 帐务明细的删除不删同编号的单据()
        Using db As New TestDb, m As New Modal("Yes"), f As New Frm_kfwlzwmx
            开单("甲", "D1", "A", 10, 10)
            db.Db().mycmd("insert into 客户往来帐务明细 (客户编号, 单据号码, 发生金额) values ('K甲', '收款单-1', 100)")
            f.Show()
            选中(f.DataGridView5, 0)
            f.ToolStripButton3.PerformClick()
            Assert.Equal("1", db.Value("select count(*) from 收款收据"))
            Assert.Equal("1", db.Value("select count(*) from 收据明细"))
        End Using
    End Sub
End Class

''' <summary>A bill made and saved in Frm_sksj shows in the lists.</summary>
Public Class 送货单到列表Tests

    <Fact>
    Public Sub 送货单开的单据出现在应收与明细中()
        Using db As New TestDb, m As New Modal
            DataStr.username = "admin"
            db.Db().mycmd("insert into 商品清单 (货号, 品名, 规格, 单位, 销售价, 折扣, 税率) values ('A01', '铅笔', 'HB', '支', 2.5, 100, 0)")
            Using s As New Frm_sksj
                s.Show()
                m.OnDialog = Sub(d)
                                 Dim p = CType(d, Frm_selectpro)
                                 p.DataGridView5.SelectAll()
                                 p.DialogResult = DialogResult.OK
                             End Sub
                s.txt_fkrmc.Text = "张三商店"
                s.Com_fklx.Text = "现金"
                s.Com_jsr.Text = "admin"
                s.ToolStripButton36.PerformClick()
                s.ToolStripButton9.PerformClick()
                s.Hide()
            End Using
            Using f As New Frm_shysqk
                f.Show()
                Assert.Equal("张三商店", f.DataGridView5.Rows(0).Cells("客户名称").Value)
                Assert.Equal("2.5", f.ToolStripLabel5.Text)
            End Using
            Using f As New Frm_shmx
                f.Show()
                Assert.Equal({"A01:铅笔"}, f.DataGridView5.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("货号").Value & ":" & r.Cells("品名").Value)))
            End Using
        End Using
    End Sub
End Class
