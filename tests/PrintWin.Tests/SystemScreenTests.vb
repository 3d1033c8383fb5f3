Imports System.IO
Imports PrintWin

''' <summary>The system screens: rights, users, log, clear data, backup, company data, SQL, registration.</summary>
Public Class SystemScreenTests

    <Fact>
    Public Sub GrantingARightIn员工权限PassesCheckPopedom()
        Dim old = DataStr.username
        Using t As New TestDb, m As New Modal
            Try
                t.Db().mycmd("insert into 系统用户 (用户名) values ('张三')")
                DataStr.username = "张三"
                Assert.False(t.Db().CheckPopedom("张三", "数据清空"))
                Using f As New 员工权限
                    f.Show()
                    f.TreeView1.SelectedNode = f.TreeView1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "张三")
                    Assert.Equal("张三", f.ToolStripLabel2.Text)
                    f.CheckedListBox1.SetItemChecked(f.CheckedListBox1.Items.IndexOf("数据清空"), True)
                    f.Button1.PerformClick()
                End Using
                Assert.True(t.Db().CheckPopedom("张三", "数据清空"))
                Assert.False(t.Db().CheckPopedom("张三", "系统日志"))
                Assert.Equal({"您没有 数据清空 的权限！", "保存成功！", "您没有 系统日志 的权限！"}, m.Messages)
            Finally
                DataStr.username = old
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SystemUserAddsAUser()
        Using t As New TestDb, m As New Modal
            Using f As New Frm_systemUser
                f.Show()
                f.TextBox1.Text = "王五"
                f.Button1.PerformClick()
                Assert.Equal(2, f.DataGridView1.Rows.Count)
            End Using
            Assert.Equal("1", t.Value("select count(*) from 系统用户 where 用户名='王五'"))
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SystemUserRenamesTheUserJustAdded()
        Using t As New TestDb, m As New Modal, f As New Frm_systemUser
            f.Show()
            f.TextBox1.Text = "王五"
            f.Button1.PerformClick()
            f.TextBox1.Text = "赵六"
            f.Button2.PerformClick()
            Assert.Equal("admin,赵六", String.Join(",", t.Db().myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        End Using
    End Sub

    <Fact>
    Public Sub SystemUserSavedAs是否默认IsTheOnlyDefaultAndPreselectedAtTheStart()
        Using t As New TestDb, m As New Modal, f As New Frm_systemUser
            f.Show()
            f.TextBox1.Text = "张三"
            f.Button1.PerformClick()
            Using l As New Frm_login
                l.Show()
                Assert.Equal("张三", l.ComboBox1.Text)
            End Using
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("用户名")
            f.CheckBox1.Checked = True
            f.Button2.PerformClick()
            Assert.Equal("admin", t.Value("select group_concat(用户名) from 系统用户 where 是否默认='1'"))
        End Using
    End Sub

    <Fact>
    Public Sub LogListsTheRowsOf操作日志()
        Using t As New TestDb
            t.Db().mycmd("insert into 操作日志 (登陆名,操作内容,操作时间) values ('admin','修改数据','2024-01-01')")
            Using f As New Frm_log
                f.Show()
                Assert.Equal(1, f.DataGridView1.Rows.Count)
                Assert.Equal("修改数据", f.DataGridView1.Rows(0).Cells("操作内容").Value)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub 数据清空EmptiesBillsOnlyWhenConfirmed()
        Using t As New TestDb, m As New Modal("No", "Yes")
            t.Db().mycmd("insert into 收款收据 (编号, 付款人名称) values (1, '张三')")
            t.Db().mycmd("insert into 收据明细 (单据编号, 货号) values (1, 'A1')")
            Using f As New 数据清空
                f.Show()
                f.Button1.PerformClick()
                Assert.Equal("1", t.Value("select count(*) from 收据明细"))
                f.Button1.PerformClick()
            End Using
            Assert.Equal("0", t.Value("select count(*) from 收款收据"))
            Assert.Equal("0", t.Value("select count(*) from 收据明细"))
            Assert.Equal("清空成功！", m.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub BackupFromTheToolbarCopiesOutAndRestores()
        Using t As New TestDb, m As New Modal("OK", "Yes"), main As New MDIParent1
            main.Show()
            t.Db().mycmd("insert into 系统用户 (用户名) values ('甲')")
            main.ToolStripButton1.PerformClick()
            Using f = Application.OpenForms.OfType(Of Frm_backup).Single()
                f.TextBox1.Text = Path.Combine(t.Folder, "备分.dll")
                f.Button1.PerformClick()
                t.Db().mycmd("delete from 系统用户")
                f.Button2.PerformClick()
            End Using
            Assert.Equal("admin,甲", String.Join(",", t.Db().myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
            Assert.Equal({"备分成功！", "确定要用该备分恢复数据吗？当前数据将被覆盖！", "恢复成功！"}, m.Messages)
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub CompanySavesItsData()
        Using t As New TestDb, m As New Modal
            Using f As New Frm_Company
                f.Show()
                Assert.Equal("示例公司", f.公司名称TextBox.Text)
                f.公司名称TextBox.Text = "新公司"
                f.Txt_linkman.Text = "张三"
                f.Button13.PerformClick()
            End Using
            Assert.Equal("新公司", t.Value("select 公司名称 from 企业资料"))
            Assert.Equal("张三", t.Value("select 联系人 from 企业资料"))
            Assert.Equal({"保存成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SqlFromTheMenuRunsAStatement()
        Using t As New TestDb, m As New Modal, main As New MDIParent1
            main.Show()
            main.Sql语句执行ToolStripMenuItem.PerformClick()
            Using f = Application.OpenForms.OfType(Of Frm_sql).Single()
                Assert.Contains("系统用户", f.ComboBox1.Items.Cast(Of Object).Select(Function(o) o.ToString))
                f.RichTextBox1.Text = "update 系统用户 set 用户名='李四' where 用户编号=1"
                f.Button1.PerformClick()
                f.RichTextBox1.Text = "select * from 无此表"
                f.Button1.PerformClick()
            End Using
            Assert.Equal("李四", t.Value("select 用户名 from 系统用户 where 用户编号=1"))
            Assert.Equal({"执行成功！", "执行出错！"}, m.Messages)
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub SqlRunsAnInsertOnce()
        Using t As New TestDb, m As New Modal, f As New Frm_sql
            f.Show()
            f.RichTextBox1.Text = "insert into 系统用户 (用户名) values ('王五')"
            f.Button1.PerformClick()
            Assert.Equal("1", t.Value("select count(*) from 系统用户 where 用户名='王五'"))
            Assert.Equal({"执行成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAMadeUpCode()
        Using t As New TestDb, m As New Modal
            Using f As New Frm_Regedit
                f.Show()
                Assert.True(f.Button13.Enabled)
                f.Txt_linkman.Text = "张三"
                f.Txt_mobi.Text = "13000000000"
                f.注册码TextBox.Text = "0123456789ABCDEF"
                f.Button13.PerformClick()
                Assert.True(f.Button13.Enabled)
                f.Dispose()
            End Using
            Assert.Equal("注册码不正确，请将您的公司名称，软件授权号发给我们！", m.Messages.Last())
            Assert.False(File.Exists("C:\WINDOWS\regblue.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorInfoShowsTheError()
        Using t As New TestDb
            Dim f = Global.PrintWin.My.MyProject.Forms.ErrorInfo
            f.objex = New InvalidOperationException("坏了")
            f.Show()
            Assert.Contains("坏了", f.TextBox1.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DatabasePathMenuWritesTheChosenFileToRegsoft()
        Dim reg = Path.Combine(Global.PrintWin.My.MyProject.Application.Info.DirectoryPath, "regsoft.txt")
        Dim before = File.ReadAllBytes(reg)
        Using t As New TestDb, m As New Modal, main As New MDIParent1
            Try
                t.Value("select 1")
                m.OnDialog = Sub(d) ImportScreenTests.Pick(d, t.File)
                main.Show()
                main.数据库路径ToolStripMenuItem.PerformClick()
                Assert.Equal(t.File, SoftInfo.readtext(12))
                Assert.Equal({"数据库路径已保存，重新启动软件后生效！"}, m.Messages)
                main.Hide()
            Finally
                File.WriteAllBytes(reg, before)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HelpSwallowsAVideoThatCannotStart()
        Using f As New Frm_help
            f.Show()
            f.ListBox1.SelectedIndex = 0
            f.Button1.PerformClick()
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
