Imports System.IO

''' <summary>Frm_sksj's menus: settings, presets, row operations, and the POS panel (小票打印).</summary>
Public Class SksjMenuTests

    Public Sub New()
        Global.PrintWin.DataStr.username = "admin"
    End Sub

    ''' <summary>Clicks a settings item and saves value in the Frm_systemconfig it opens.</summary>
    Private Shared Sub Setting(item As ToolStripItem, value As String, m As Modal)
        m.OnDialog = Sub(d)
                         Dim c = CType(d, Global.PrintWin.Frm_systemconfig)
                         c.BeginInvoke(New Action(Sub()
                                                      c.Txt_configvlaue.Text = value
                                                      c.Button2.PerformClick()
                                                      c.Button4.PerformClick()
                                                  End Sub))
                     End Sub
        item.PerformClick()
    End Sub

    Private Shared Sub Edit(f As Global.PrintWin.Frm_sksj, r As DataGridViewRow, col As String)
        f.DataGridView5.CurrentCell = r.Cells(col)
        f.DataGridView5.BeginEdit(True)
        f.DataGridView5.EndEdit()
    End Sub

    <Fact>
    Public Sub SettingsChangeTheirCalculation()
        Using t As New TestDb, m As New Modal
            SksjTests.AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                SksjTests.MakeBill(f, m)
                Dim r = f.DataGridView5.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("货号").Value = "A01")
                Setting(f.设置平方是否参加运ToolStripMenuItem, "1", m)
                r.Cells("数量").Value = 2
                r.Cells("平方数").Value = 3
                Edit(f, r, "单价")
                Assert.Equal(2 * 2.5D * 3, CDec(r.Cells("金额").Value))
                f.物业管理ToolStripMenuItem.PerformClick()
                Setting(f.设置水电月度行表运算模式ToolStripMenuItem, "1", m)
                r.Cells("备注1").Value = 150
                r.Cells("备注2").Value = 30
                Edit(f, r, "备注2")
                Assert.Equal(120D, CDec(r.Cells("数量").Value))
                f.Hide()
            End Using
            Assert.Equal("1", t.Value("select 项值 from 系统配置 where 编号=26"))
        End Using
    End Sub

    <Fact>
    Public Sub PropertyPresetCaptionsAndLastMonthsReadings()
        Using t As New TestDb, m As New Modal
            SksjTests.AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.物业管理ToolStripMenuItem.PerformClick()
                Assert.Equal({"收费项目", "本月行数", "上月行数", "用量"}, {"品名", "备注1", "备注2", "数量"}.Select(Function(c) f.DataGridView5.Columns(c).HeaderText))
                SksjTests.MakeBill(f, m)
                f.DataGridView5.Rows(0).Cells("备注1").Value = 150
                f.ToolStripButton9.PerformClick()
                f.ToolStripButton14.PerformClick()
                SksjTests.MakeBill(f, m)
                Dim r = f.DataGridView5.Rows(0)
                r.Cells("备注1").Value = 200
                f.填充上月行数数据ToolStripMenuItem.PerformClick()
                Assert.Equal("150", r.Cells("备注2").Value)
                Assert.Equal(50D, CDec(r.Cells("数量").Value))
                f.Hide()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MappingExportWritesBothTables()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.物业管理ToolStripMenuItem.PerformClick()
                f.导出数据库中列与自定义对应表ToolStripMenuItem.PerformClick()
                f.Hide()
            End Using
            Dim names = Function(file As String) t.Db().CSVToDataTable(Path.Combine(Path.GetTempPath(), file)).Rows.Cast(Of DataRow).Select(Function(r) r("转换后列名").ToString)
            Assert.Contains("收费项目", names("fileUrl.xls"))
            Assert.Contains("客户名称", names("fileUrl2.xls"))
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CopiedLineIsInsertedAboveTheCurrentOne()
        Using t As New TestDb, m As New Modal
            SksjTests.AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                SksjTests.MakeBill(f, m)
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells("货号")
                f.复制当前行ToolStripMenuItem.PerformClick()
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(1).Cells("货号")
                f.插入行将复制的行插入到当前行前面ToolStripMenuItem.PerformClick()
                Dim lines = f.DataGridView5.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells("货号").Value.ToString).ToList
                Assert.Equal({lines(0), lines(0), lines(2)}, lines)
                Assert.Equal(If(lines(0) = "A01", "6.5", "5.5"), f.txt_je.Text)
                f.Hide()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeletingTheSelectedLinesRecountsTheTotals()
        Using t As New TestDb, m As New Modal
            SksjTests.AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                SksjTests.MakeBill(f, m)
                Dim g = f.DataGridView5
                g.ClearSelection()
                g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("货号").Value = "A01").Selected = True
                f.删除行.PerformClick()
                Assert.Equal({"B02"}, g.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells("货号").Value.ToString))
                Assert.Equal({"1", "1.5", "壹元伍角"}, {f.ToolStripLabel8.Text, f.txt_je.Text, f.txt_dx.Text})
                g.SelectAll()
                f.ToolStripButton3.PerformClick()
                Assert.True(g.Rows.Cast(Of DataGridViewRow).Single.IsNewRow)
                Assert.Equal({"0", "0"}, {f.ToolStripLabel8.Text, f.txt_je.Text})
                f.Hide()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SettlingASaleWritesTheReceiptToThePort()
        Dim port = Path.Combine(Path.GetDirectoryName(GetType(Global.PrintWin.Frm_sksj).Assembly.Location), "LPT1")
        File.Delete(port)
        Using t As New TestDb, m As New Modal("Yes")
            SksjTests.AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                SksjTests.MakeBill(f, m)
                Assert.Equal("肆元整", f.txt_dx.Text)
                f.ToolStripButton11.PerformClick()
                f.txt_sfje.Text = "10"
                f.Button7.PerformClick()
                Application.OpenForms.OfType(Of Global.PrintWin.Frm_printsksj).Single.Close()
                f.Button8.PerformClick()
                Assert.False(f.GroupBox1.Visible)
                f.txt_je.Text = "100010"
                Assert.Equal("壹拾万零壹拾元整", f.txt_dx.Text)
                f.Hide()
            End Using
            Assert.Equal("1", t.Value("select count(*) from 收款收据"))
        End Using
        Dim receipt = File.ReadAllText(port)
        File.Delete(port)
        Assert.Contains("铅笔", receipt)
        Assert.Contains("实收:10", receipt)
        Assert.Contains("找零:6", receipt)
        Assert.Contains(ChrW(27) & "p", receipt)
    End Sub

    <Fact>
    Public Sub WaybillTakesTheCustomer()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.txt_fkrmc.Text = "张三商店"
                f.Txt_lxr.Text = "张三"
                f.Txt_phone.Text = "13000000000"
                f.txt_address.Text = "示例路1号"
                f.ToolStripButton32.PerformClick()
                Dim w = Application.OpenForms.OfType(Of Global.PrintWin.frm_expressnew).Single
                Assert.Equal({"张三商店", "张三", "13000000000", "示例路1号"}, {w.T_s_dwmc.Text, w.T_s_name.Text, w.T_s_mobile.Text, w.T_s_address.Text})
                w.Close()
                f.Hide()
            End Using
        End Using
    End Sub
End Class
