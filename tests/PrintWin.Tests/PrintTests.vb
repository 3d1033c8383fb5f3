Imports System.IO

''' <summary>The print screens, rendering through the templates (report\*.frx beside the exe).</summary>
Public Class PrintTests

    Private Shared ReadOnly Dir As String = Path.GetDirectoryName(GetType(Global.PrintWin.Frm_reports).Assembly.Location)

    <Fact>
    Public Sub ReportsDesignsAndShowsTheTemplateOfReportPatch()
        Global.PrintWin.DataStr.reportPatch = Path.Combine(Dir, "report", "收款收据.frx")
        Dim windows As New List(Of String)
        Using m As New Modal, f As New Global.PrintWin.Frm_reports
            m.OnDialog = Sub(d)
                             windows.Add(d.Text & ":" & d.Controls(0).Text)
                             d.Close()
                         End Sub
            f.Show()
            f.Hide()
        End Using
        Assert.Equal(2, windows.Count)
        Assert.StartsWith("报表设计 收款收据.frx:", windows(0))
        Assert.Contains("<DataBand Name=""Data1"" DataSource=""收款收据"">", windows(0))
        Assert.StartsWith("预览:报表: 收款收据.frx", windows(1))
    End Sub

    <Fact>
    Public Sub ProductListShowsTheProductsAndSavesOffsetsAndDefault()
        Using t As New TestDb, m As New Modal
            Dim db = t.Db()
            db.mycmd("insert into 商品清单 (货号, 品名, 规格, 单位) values ('A01', '铅笔', 'HB', '支')")
            db.mycmd("insert into 商品清单模板 (模板名称, 模板路径, 往下偏移, 往右偏移) values ('小标签', '\report\商品清单.frx', 3, 4)")
            Using f As New Global.PrintWin.Frm_printProduct
                f.objcmdstr = "SELECT *  from 商品清单"
                f.Show()
                Assert.Contains("A01 铅笔 HB 支", f.PreviewControl1.Text)
                Assert.Contains("查询语句 = SELECT *  from 商品清单", f.PreviewControl1.Text)
                f.TextBox21.Text = "5"
                f.Button2.PerformClick()
                Assert.Equal("5", t.Value("select 往下偏移 from 商品清单模板 where 模板名称='商品清单'"))
                Assert.Contains("往下偏移 = 5", f.PreviewControl1.Text)
                f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact("小标签")
                Assert.Contains("往右偏移 = 4", f.PreviewControl1.Text)
                f.Button3.PerformClick()
                Assert.Equal("小标签", t.Value("select 模板名称 from 商品清单模板 where 是否默认='1'"))
                f.Hide()
            End Using
            Assert.Equal({"设置成功！"}, m.Messages)
        End Using
    End Sub
End Class
