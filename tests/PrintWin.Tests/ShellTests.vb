Imports System.Reflection

Public Class ShellTests

    <Fact>
    Public Sub StartMakesMDIParent1TheMainForm()
        Dim app As New Global.PrintWin.My.MyApplication
        GetType(Global.PrintWin.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.IsType(Of Global.PrintWin.MDIParent1)(main)
    End Sub

    <Fact>
    Public Sub LoadShowsUserAndDatabase()
        Using f As New Global.PrintWin.MDIParent1
            f.Show()
            Assert.Equal("admin", Global.PrintWin.DataStr.username)
            Assert.Equal("当前用户:admin", f.Label1.Text)
            Assert.Contains("printwin.dll", f.ToolStripStatusLabel1.Text)
            Assert.True(f.软件未授权ToolStripMenuItem.Visible)
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub ClosingAnsweredNoKeepsTheWindow()
        Using f As New Global.PrintWin.MDIParent1, m As New Modal("No")
            f.Show()
            f.Close()
            Assert.Equal({"确定要退出系统吗？"}, m.Messages)
            Assert.True(f.Visible)
            Assert.False(f.IsDisposed)
            f.Hide()
        End Using
    End Sub
End Class
