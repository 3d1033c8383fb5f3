Imports System.Reflection

Public Class ShellTests

    Private Shared Function MainFormOf(ParamArray args As String()) As Form
        Dim app As New Global.PrintWin.My.MyApplication
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        GetType(Global.PrintWin.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Return GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
    End Function

    <Fact>
    Public Sub StartMakesMDIParent1OrWithExpressMDIexpressTheMainForm()
        Using t As New TestDb, m As New Modal With {.OnDialog = Sub(d) CType(d, Global.PrintWin.Frm_login).Button1.PerformClick()}
            Assert.IsType(Of Global.PrintWin.MDIParent1)(MainFormOf())
            Assert.Equal("admin", Global.PrintWin.DataStr.登陆名)
            t.Db().mycmd("insert into 系统用户 (用户名) values ('张三')")
            m.OnDialog = Sub(d)
                             Dim f = CType(d, Global.PrintWin.Frm_login)
                             f.ComboBox1.SelectedItem = "张三"
                             f.Button1.PerformClick()
                         End Sub
            Using f = CType(MainFormOf("express"), Global.PrintWin.MDIexpress)
                f.Show()
                Assert.Equal("当前用户:张三", f.Label1.Text)
                Assert.Equal("张三", Global.PrintWin.DataStr.登陆名)
                f.Hide()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HomePageTilesOpenTheirScreens()
        Using t As New TestDb, f As New Global.PrintWin.MDIParent1
            f.Show()
            Dim home = f.GroupBox2.Controls.OfType(Of Global.PrintWin.mainWin)().Single()
            Assert.True(home.Visible)
            home.Hide()
            f.ToolStripButton7.PerformClick()
            Assert.True(home.Visible)
            Assert.Same(home, f.GroupBox2.Controls.OfType(Of Global.PrintWin.mainWin)().Single())
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home.PictureBox9, {EventArgs.Empty})
            Dim opened = Application.OpenForms.OfType(Of Global.PrintWin.Frm_sjrinfo)().Single()
            opened.Dispose()
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub ExpressTreeOpensAScreenOnceInItsPanel()
        Using t As New TestDb, f As New Global.PrintWin.MDIexpress
            f.Show()
            Assert.Equal("当前用户:admin", f.Label1.Text)
            Dim click = Sub(text As String) ClickNode(f.TreeView1, text)
            click("客户资料")
            click("公司资料")
            click("客户资料")
            Dim panel = f.SplitContainer1.Panel2.Controls
            Assert.Single(panel.OfType(Of Global.PrintWin.Frm_sjrinfo)())
            Assert.IsType(Of Global.PrintWin.Frm_sjrinfo)(panel(0))
            click("库存查询")
            Dim first = panel.OfType(Of Global.PrintWin.Frm_kccc)().Single()
            click("库存查询")
            Assert.True(first.IsDisposed)
            Assert.Single(panel.OfType(Of Global.PrintWin.Frm_kccc)())
            click("送货汇总")
            click("送货汇总")
            Assert.Single(panel.OfType(Of Global.PrintWin.Frm_shhz)())
            click("用户权限")
            click("用户权限")
            Assert.Single(panel.OfType(Of Global.PrintWin.员工权限)())
            click("类别")
            Assert.IsType(Of Global.PrintWin.类别)(panel(0))
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub ExpressQueryShowsEveryToolbarItemAboveItsList()
        Using t As New TestDb, m As New Modal, f As New Global.PrintWin.MDIexpress
            f.Show()
            ClickNode(f.TreeView1, "快递单")
            Dim express = f.SplitContainer1.Panel2.Controls.OfType(Of Global.PrintWin.frm_expressnew)().Single()
            express.TabControl1.SelectedTab = express.TabPage12
            Dim strip = express.ToolStrip7
            Assert.Empty(strip.Items.Cast(Of ToolStripItem).Where(Function(i) i.IsOnOverflow OrElse Not strip.ClientRectangle.Contains(i.Bounds)).Select(Function(i) i.Name))
            Assert.True(express.DataGridView5.Top >= strip.Bottom)
            Assert.Equal(express.ToolStrip8.Top, express.DataGridView5.Bottom)
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub MDIParent1TreeOpensAScreenOnceInGroupBox2()
        Using t As New TestDb, f As New Global.PrintWin.MDIParent1
            f.Show()
            Dim click = Sub(text As String) ClickNode(f.TreeView1, text)
            click("公司资料")
            Dim company = f.GroupBox2.Controls.OfType(Of Global.PrintWin.Frm_Company)().Single()
            Assert.Equal("当前位置-->公司资料", f.Label2.Text)
            click("支票")
            Assert.IsType(Of Global.PrintWin.Frm_zp)(f.GroupBox2.Controls(0))
            click("公司资料")
            Assert.Same(company, f.GroupBox2.Controls(0))
            Assert.Single(f.GroupBox2.Controls.OfType(Of Global.PrintWin.Frm_Company)())
            f.ToolStripButton7.PerformClick()
            Assert.IsType(Of Global.PrintWin.mainWin)(f.GroupBox2.Controls(0))
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub ScreensLargerThanGroupBox2KeepTheirDesignedSizeToScroll()
        Using t As New TestDb, m As New Modal, f As New Global.PrintWin.MDIParent1
            f.Show()
            Dim click = Sub(text As String) ClickNode(f.TreeView1, text)
            click("收据\送货单")
            click("公司资料")
            Dim sksj = f.GroupBox2.Controls.OfType(Of Global.PrintWin.Frm_sksj)().Single()
            Dim company = f.GroupBox2.Controls.OfType(Of Global.PrintWin.Frm_Company)().Single()
            Using designed As New Global.PrintWin.Frm_sksj, designedCompany As New Global.PrintWin.Frm_Company
                Assert.Equal({designed.ClientSize, designedCompany.ClientSize}, {sksj.AutoScrollMinSize, company.AutoScrollMinSize})
                Assert.Equal(designed.DataGridView5.Height, sksj.DataGridView5.Height)
            End Using
            f.Hide()
        End Using
    End Sub

    ''' <summary>A left click on the node of that text, as TreeView raises it.</summary>
    Private Shared Sub ClickNode(tree As TreeView, text As String)
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(AllNodes(tree.Nodes).First(Function(n) n.Text = text), MouseButtons.Left, 1, 0, 0)})
    End Sub

    Private Shared Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub LoadShowsUserAndDatabase()
        Using f As New Global.PrintWin.MDIParent1
            f.Show()
            Assert.Equal("当前用户:" & Global.PrintWin.DataStr.username, f.Label1.Text)
            Assert.Contains("printwin.dll", f.ToolStripStatusLabel1.Text)
            Assert.True(f.软件未授权ToolStripMenuItem.Visible)
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub ClosingAnsweredNoKeepsTheWindow()
        Using f As New Global.PrintWin.MDIParent1, m As New Modal("No")
            f.Show()
            f.ToolStripButton4.PerformClick()
            Assert.Equal({"确定要退出系统吗？"}, m.Messages)
            Assert.True(f.Visible)
            Assert.False(f.IsDisposed)
            f.Hide()
        End Using
    End Sub
End Class
