Imports System.IO
Imports PrintWin

''' <summary>The import screens (Frm_dataupdate, Frm_import, Frm_SsXML) and Frm_Setcontrl.</summary>
Public Class ImportScreenTests

    ''' <summary>Answers Mono's open-file dialog with the given file.</summary>
    Friend Shared Sub Pick(ByVal d As Form, ByVal file As String)
        Dim label = d.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
        d.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = file
        d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub DataUpdateFromTheMenuCopiesATableFromAnOldDatabase()
        Using old As New TestDb
            old.Db().mycmd("insert into 系统用户 (用户名) values ('旧用户')")
            Using t As New TestDb, m As New Modal, main As New MDIParent1
                m.OnDialog = Sub(d) Pick(d, old.File)
                main.Show()
                main.数据升级ToolStripMenuItem.PerformClick()
                Using f = Application.OpenForms.OfType(Of Frm_dataupdate).Single()
                    f.ToolStripButton13.PerformClick()
                    Assert.Empty(m.Messages)
                    f.ToolStripComboBox4.SelectedItem = "系统用户"
                    Assert.Empty(m.Messages)
                    Assert.Equal("2", f.ToolStripLabel8.Text)
                    f.ToolStripButton1.PerformClick()
                End Using
                Assert.Equal("admin,旧用户", String.Join(",", t.Db().myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
                Assert.Equal({"追加数据成功!"}, m.Messages)
                main.Hide()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateDeletesTheCurrentRowFromTheImport()
        Using old As New TestDb
            old.Db().mycmd("insert into 系统用户 (用户名) values ('甲'), ('乙')")
            Using t As New TestDb, m As New Modal, f As New Frm_dataupdate
                m.OnDialog = Sub(d) Pick(d, old.File)
                f.Show()
                f.ToolStripButton13.PerformClick()
                f.ToolStripComboBox4.SelectedItem = "系统用户"
                f.DataGridView1.ClearSelection()
                f.DataGridView1.Rows(1).Selected = True
                f.ToolStripButton43.PerformClick()
                f.ToolStripButton1.PerformClick()
                Assert.Equal("admin,乙", String.Join(",", t.Db().myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
                Assert.Equal({" 删除成功！", "追加数据成功!"}, m.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateImportsEveryRowAfterTheLastLineWasClicked()
        Using old As New TestDb
            old.Db().mycmd("insert into 系统用户 (用户名) values ('甲'), ('乙')")
            Using t As New TestDb, m As New Modal, f As New Frm_dataupdate
                m.OnDialog = Sub(d) Pick(d, old.File)
                f.Show()
                f.ToolStripButton13.PerformClick()
                f.ToolStripComboBox4.SelectedItem = "企业资料"
                f.DataGridView1.CurrentCell = f.DataGridView1.Rows(f.DataGridView1.Rows.Count - 1).Cells(0)
                f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
                f.ToolStripComboBox4.SelectedItem = "系统用户"
                f.ToolStripButton1.PerformClick()
                Assert.Equal("admin,甲,乙", String.Join(",", t.Db().myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateKeepsTheOldRecordsWhenTheImportStops()
        Using old As New TestDb
            old.Db().mycmd("insert into 商品清单 (货号, 品名) values ('A1', '钢笔'), ('A2', '')")
            Using t As New TestDb, m As New Modal, f As New Frm_dataupdate
                t.Db().mycmd("insert into 商品清单 (货号, 品名) values ('B1', '铅笔')")
                m.OnDialog = Sub(d) Pick(d, old.File)
                f.Show()
                f.ToolStripButton13.PerformClick()
                f.ToolStripComboBox4.SelectedItem = "商品清单"
                f.ToolStripButton1.PerformClick()
                Assert.Equal("铅笔", t.Value("select 品名 from 商品清单"))
                Assert.Equal({"第 2 行数据填写不正确,请检查货号，品名，单位,是否赠品是否填写！"}, m.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateSaveWithoutATableShowsTheError()
        Using old As New TestDb
            old.Db().mycmd("insert into 系统用户 (用户名) values ('甲')")
            Using t As New TestDb, m As New Modal, f As New Frm_dataupdate
                m.OnDialog = Sub(d) Pick(d, old.File)
                f.Show()
                f.ToolStripButton13.PerformClick()
                f.ToolStripButton1.PerformClick()
                Assert.Single(m.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateRemoveColumnOnAnEmptyGridDoesNothing()
        Using t As New TestDb, f As New Frm_dataupdate
            f.Show()
            f.ToolStripButton18.PerformClick()
            Assert.Empty(f.DataGridView1.Columns)
        End Using
    End Sub

    <Fact>
    Public Sub ImportOpensASpreadsheetAndHandsOverTheTickedRows()
        Using t As New TestDb, m As New Modal
            Dim dt As New DataTable
            dt.Columns.Add("货号")
            dt.Columns.Add("品名")
            dt.Rows.Add("A1", "钢笔")
            Dim xls = Path.Combine(t.Folder, "开单.xls")
            ExprotXLS.ExportDataTableToExcel(dt, xls, "Sheet1")
            m.OnDialog = Sub(d) Pick(d, xls)
            Using f As New Frm_import
                f.Show()
                f.ToolStripButton7.PerformClick()
                f.ToolStripButton8.PerformClick()
                Assert.Equal("钢笔", f.DataGridView1.Rows(0).Cells("品名").Value)
                f.ToolStripButton2.PerformClick()
                f.ToolStripButton7.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.Same(f.DataGridView1, f.objdatagv)
            End Using
            Assert.Equal({"没有选择数据行！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SsXMLFromTheMenuOpensAnXmlFile()
        Using t As New TestDb, m As New Modal, main As New MDIParent1
            Dim xml = Path.Combine(t.Folder, "spbm.xml")
            File.WriteAllText(xml, "<root><row><SPBM>1010101</SPBM><SPMC>谷物</SPMC></row><row><SPBM>1010102</SPBM><SPMC>薯类</SPMC></row></root>")
            m.OnDialog = Sub(d) Pick(d, xml)
            main.Show()
            main.税收商品编码维护ToolStripMenuItem.PerformClick()
            Using f = Application.OpenForms.OfType(Of Frm_SsXML).Single()
                f.ToolStripButton8.PerformClick()
                Assert.Equal("薯类", f.DataGridView1.Rows(1).Cells("SPMC").Value)
            End Using
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub SetcontrlWritesAndAppliesControlLayouts()
        Using f As New Frm_Setcontrl
            f.Show()
            f.Button1.PerformClick()
            Dim b = f.Button1
            Assert.Contains(String.Join("-", b.Left, b.Top, b.Height, b.Width, True, "Button1", ""), f.TextBox2.Text)
            f.TextBox2.Text = String.Join("-", 300, 40, b.Height, b.Width, True, "Button1", "")
            f.Button2.PerformClick()
            Assert.Equal(New Point(300, 40), f.Button1.Location)
        End Using
    End Sub
End Class
