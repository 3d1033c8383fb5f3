Imports System.IO
Imports System.Reflection
Imports PrintWin

''' <summary>商品资料 (Frm_showproduct), opened as mainWin opens it, driven through its own buttons.</summary>
Public Class ShowproductTests

    Public Sub New()
        DataStr.username = "admin" ' as the shells' Load sets it
    End Sub

    ''' <summary>Answers a file dialog (Mono's) with the given file.</summary>
    Friend Shared Sub PickFile(d As Form, file As String)
        d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        CType(d.AcceptButton, Button).PerformClick()
    End Sub

    Friend Shared Sub Seed(t As TestDb)
        t.Db().mycmd("insert into 商品清单 (货号,品名,单位,类别,最低售价,图像) values ('A001','苹果','个','水果',5,10)")
        t.Db().mycmd("insert into 商品清单 (货号,品名,单位,类别,最低售价,图像) values ('A002','钢笔','支','文具',9,10)")
    End Sub

    <Fact>
    Public Sub AddSavesTheNewProduct()
        Using t As New TestDb, f As New Frm_showproduct, m As New Modal()
            f.Show()
            Assert.Equal("正在新增...", f.Label5.Text)
            f.txt_pm.Text = "苹果"
            f.Com_单位.Text = "个"
            f.txt_zdsj.Text = "5"
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"保存成功！"}, m.Messages)
            Assert.Equal("个", t.Value("select 单位 from 商品清单 where 品名='苹果'"))
            Assert.Equal("1", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditLoadsTheRowAndSavesItWithAPicture()
        Using t As New TestDb
            Seed(t)
            Dim pic = Path.Combine(t.Folder, "p.bmp")
            Using b As New Bitmap(4, 4)
                b.Save(pic)
            End Using
            Dim upPic = Path.Combine(Application.StartupPath, "upPic") ' the folder the program ships with
            Dim made = Not Directory.Exists(upPic)
            Directory.CreateDirectory(upPic)
            Using f As New Frm_showproduct, m As New Modal()
                f.Show()
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(1).Cells("品名")
                f.ToolStripButton13.PerformClick()
                Assert.Equal({"A001", "苹果", "水果"}, {f.txt_hh.Text, f.txt_pm.Text, f.Com_类别.Text})
                m.OnDialog = Sub(d) PickFile(d, pic)
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
                f.txt_pm.Text = "青苹果"
                f.ToolStripButton28.PerformClick()
                Assert.Equal({"更新成功！"}, m.Messages)
                Assert.Equal("青苹果", t.Value("select 品名 from 商品清单 where 货号='A001'"))
                Assert.True(CInt(t.Value("select length(图像) from 商品清单 where 货号='A001'")) > 10)
            End Using
            If made Then Directory.Delete(upPic, True)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteCurrentRemovesTheProductBeingEdited()
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct, m As New Modal("Yes")
                f.Show()
                f.ToolStripButton32.PerformClick()
                Assert.Equal("A001", f.txt_hh.Text)
                f.ToolStripButton33.PerformClick()
                Assert.Equal({"是否删除！", "删除成功！"}, m.Messages)
                Assert.Equal("0", t.Value("select count(*) from 商品清单 where 货号='A001'"))
                Assert.Equal("1", f.ToolStripLabel8.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SearchAndTreeFilterTheList()
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct
                f.Show()
                f.ToolStripComboBox4.Text = "类别"
                f.ToolStripTextBox1.Text = "文具"
                f.ToolStripButton1.PerformClick()
                Assert.Equal("钢笔", f.DataGridView5.Rows(0).Cells("品名").Value)
                Assert.Equal("1", f.ToolStripLabel8.Text)
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "水果")
                Assert.Equal("苹果", f.DataGridView5.Rows(0).Cells("品名").Value)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SearchBoxKeepsItsDesignedWidth()
        Using t As New TestDb, f As New Frm_showproduct
            f.Show()
            Assert.Equal(200, f.ToolStripTextBox1.Width) ' Mono sizes an empty box from its text: 0 px
        End Using
    End Sub

    <Fact>
    Public Sub ASecondReloadKeepsARenamedCaption()
        Using t As New TestDb
            Seed(t)
            t.Db().mycmd("update 自定义字段对应表 set 转换后列名='商品名称' where 表名='商品资料' and 字段名='品名'")
            Using f As New Frm_showproduct
                f.Show()
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0)
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
                Assert.Equal("商品名称", f.DataGridView5.Columns("品名").HeaderText)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAfterASearchRemovesTheProduct()
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct, m As New Modal("Yes")
                f.Show()
                f.ToolStripComboBox4.Text = "类别"
                f.ToolStripTextBox1.Text = "文具"
                f.ToolStripButton1.PerformClick()
                f.DataGridView5.Rows(0).Selected = True
                f.ToolStripButton43.PerformClick()
                Assert.Equal({"是否删除！", "删除成功！"}, m.Messages)
                Assert.Equal("A001", t.Value("select group_concat(货号) from 商品清单"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ImportAnXlsAndSaveIt()
        Using t As New TestDb, f As New Frm_showproduct, m As New Modal("No")
            Dim xls = Path.Combine(t.Folder, "in.xls")
            Dim dt As New DataTable
            For Each c In {"货号", "品名", "单位", "是否赠品", "销售价"}
                dt.Columns.Add(c)
            Next
            dt.Rows.Add("B001", "橡皮", "块", "false", "")
            dt.Rows.Add("B002", "尺子", "把", "true", "3")
            ExprotXLS.ExportDataTableToExcel(dt, xls, "URL")
            f.Show()
            m.OnDialog = Sub(d) PickFile(d, xls)
            f.ToolStripButton7.PerformClick()
            Assert.Equal(2, f.DataGridView1.Rows.Count - 1)
            f.ToolStripButton8.PerformClick()
            Assert.Contains("追加数据成功!", m.Messages)
            Assert.Equal("1", t.Value("select 是否赠品 from 商品清单 where 货号='B002'"))
            Assert.Equal("2", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddRefusesACodeThatExists()
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct, m As New Modal()
                f.Show()
                f.txt_hh.Text = "A001"
                f.txt_pm.Text = "梨"
                f.Com_单位.Text = "个"
                f.ToolStripButton28.PerformClick()
                Assert.Equal({"该货号已存在，不能再保存！"}, m.Messages)
                Assert.Equal("2", t.Value("select count(*) from 商品清单"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PinyinCodesFollowTheNamesUnderAChineseCulture()
        Dim old = Threading.Thread.CurrentThread.CurrentCulture
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct, m As New Modal("Yes")
                f.Show()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-CN")
                f.DataGridView5.SelectAll()
                Try
                    f.ToolStripButton11.PerformClick()
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = old
                End Try
                Assert.Equal("PG", t.Value("select 拼音编码 from 商品清单 where 货号='A001'"))
                Assert.Equal("GB", t.Value("select 拼音编码 from 商品清单 where 货号='A002'"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PrintCurrentRowShowsThatProduct()
        Using t As New TestDb
            Seed(t)
            Using f As New Frm_showproduct, m As New Modal()
                f.Show()
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(1).Cells("品名")
                f.ToolStripButton9.PerformClick()
                Dim p = Global.PrintWin.My.MyProject.Forms.Frm_printProduct
                Assert.Contains("A001", p.PreviewControl1.Text)
                Assert.DoesNotContain("A002", p.PreviewControl1.Text)
                p.Close()
            End Using
        End Using
    End Sub
End Class

''' <summary>The product pickers.</summary>
Public Class ProductPickerTests

    <Fact>
    Public Sub SelectProductReturnsTheCurrentRow()
        Using t As New TestDb
            ShowproductTests.Seed(t)
            Using f As New frm_selectProduct
                f.Show()
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells("品名")
                f.ToolStripButton5.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.Equal({"A002", "钢笔"}, {frm_selectProduct.objrowID, frm_selectProduct.objrowname})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SelectproReturnsEverySelectedCode()
        Using t As New TestDb
            ShowproductTests.Seed(t)
            Using f As New Frm_selectpro
                f.Show()
                f.DataGridView5.SelectAll()
                f.ToolStripButton5.PerformClick()
                Assert.Equal({"A002", "A001"}, f.objdataarray.Cast(Of String))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CategoryRenameChangesEveryProduct()
        Using t As New TestDb
            ShowproductTests.Seed(t)
            Using f As New 类别, m As New Modal()
                f.Show()
                f.ListBox1.SelectedIndex = f.ListBox1.FindStringExact("水果")
                f.TextBox1.Text = "鲜果"
                f.Button1.PerformClick()
                Assert.Equal({"修改成功！"}, m.Messages)
                Assert.Equal("鲜果", t.Value("select 类别 from 商品清单 where 货号='A001'"))
                Assert.Equal(-1, f.ListBox1.FindStringExact("水果"))
            End Using
        End Using
    End Sub
End Class
