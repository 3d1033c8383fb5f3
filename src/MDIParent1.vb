' This is the main shell window. It inherits TreeShell and gives it GroupBox2 as the panel that
' hosts content. On load it shows the current user, a status string and the home page, and it sets
' whether the registration menu item is visible. Menu and toolbar handlers open tool forms, some
' after a permission check, and start external programs. Other handlers move, minimise, restore or
' close the borderless window. Dragging shares three fields between the title-strip mouse events,
' and restoring flips normalBounds between empty and a saved rectangle.
Imports AxDSOFramer
Imports System.Windows.Forms
Imports System.Data.SQLite
Imports System.Threading
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIParent1
    Inherits TreeShell

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the designer components
        ' throws. The components are only released when disposing is True, not on the finaliser
        ' path.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 系统注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于软件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 软件帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 在线升级ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统配置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网络共享ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据库路径ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置系统首页ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 送货单明细打印SQL查询语句ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 设置是否显示快递单界面中的打印选项ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents 数据升级ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 淘宝店铺ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 在线合作商家名称ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Ts_help As ToolStripMenuItem
    Friend WithEvents 设置总金额保留小数位数ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents Sql语句执行ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置送货单明细累计SQL查询语句ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置是否显示送货单主界面明细行ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 模板下载ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 送货单模板ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 快递单模板ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 管理模板ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 设置开票额度ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 税收商品编码维护ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 发票导入格式生成ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SqlliteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents GroupBox2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton14 As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolStripButton15 As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripButton17 As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents 软件未授权ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 增加系统配置项ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 客户模板ToolStripMenuItem As ToolStripMenuItem

    Dim db As New database
    Dim bs As New basic
    Dim objdb As New database
    ''' <summary>
    ''' objdbole supplies the status-bar text on load and the permission check that guards the
    ''' backup form.
    ''' </summary>
    Dim objdbole As New databaseOle
    Dim istreeview As Boolean
    Private m_ChildFormNumber As Integer
    Dim dic As New Collection
    ''' <summary>
    ''' The closing handler aborts this thread only when it has been assigned and is still alive.
    ''' </summary>
    Dim t1 As Thread
    ''' <summary>
    ''' Set on MouseDown and cleared on MouseUp over the title strip. MouseMove only moves the
    ''' window while it is True.
    ''' </summary>
    Dim drag As Boolean
    ''' <summary>
    ''' This is the cursor's offset from the form's left edge at the moment of the press, so the
    ''' window keeps the same grip point while it follows the cursor.
    ''' </summary>
    Dim mousex As Integer
    Dim mousey As Integer
    ''' <summary>
    ''' Empty means the window is at its own size. A non-empty value is the rectangle to go back to
    ''' on the next restore click.
    ''' </summary>
    Dim normalBounds As Rectangle
    ''' <summary>
    ''' The home page is created lazily by ShowHome and created again if it has been disposed.
    ''' </summary>
    Dim home As mainWin

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overrides TreeShell's ChildPanel so the base class is handed GroupBox2, the same panel that
    ''' ShowHome fills.
    ''' </summary>
    Protected Overrides ReadOnly Property ChildPanel As Control
        Get
            Return GroupBox2
        End Get
    End Property

    ''' <summary>
    ''' Updates the breadcrumb label with the clicked node's text. ShowHome resets it to the home
    ''' page entry.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Label2.Text = "当前位置-->" & e.Node.Text
    End Sub

    ''' <summary>
    ''' ShowHome runs last, after the labels and the menu item visibility have been set.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = "当前用户:" & DataStr.username
        ToolStripStatusLabel1.Text = objdbole.objstr
        软件未授权ToolStripMenuItem.Visible = Not System.IO.File.Exists("C:\WINDOWS\regblue.txt")
        ShowHome()
    End Sub

    ''' <summary>The home page: mainWin's tiles inside GroupBox2 (返回首页 shows it again).</summary>
    Private Sub ShowHome() Handles ToolStripButton7.Click
        ' A disposed home page is rebuilt rather than reused. TopLevel must be False before a Form
        ' can be added to another control's Controls, because WinForms rejects top-level controls
        ' there.
        If home Is Nothing OrElse home.IsDisposed Then
            home = New mainWin
            home.TopLevel = False
            home.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            home.Dock = DockStyle.Fill
            GroupBox2.Controls.Add(home)
        End If
        ' BringToFront puts the home page above any other controls docked in GroupBox2.
        home.Show()
        home.BringToFront()
        Label2.Text = "当前位置-->首页"
    End Sub

    Private Sub MDIParent1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any answer other than Yes cancels the close and leaves the application running.
        If MsgBox("确定要退出系统吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "提示") <> MsgBoxResult.Yes Then
            e.Cancel = True
            Return
        End If
        ' End stops the whole process at once, so no further form closing logic runs after this.
        If t1 IsNot Nothing AndAlso t1.IsAlive Then t1.Abort()
        End
    End Sub

    ''' <summary>
    ''' The dialog is modal, so the registration file is checked again only after it closes. This
    ''' hides the unlicensed menu item once the file exists.
    ''' </summary>
    Private Sub 系统注册_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统注册ToolStripMenuItem.Click, 软件未授权ToolStripMenuItem.Click, ToolStripButton5.Click
        Dim frm As New Frm_Regedit
        frm.ShowDialog(Me)
        软件未授权ToolStripMenuItem.Visible = Not System.IO.File.Exists("C:\WINDOWS\regblue.txt")
    End Sub

    ''' <summary>
    ''' Each click creates a new modeless instance, so several copies of the form can be open at
    ''' once.
    ''' </summary>
    Private Sub 数据升级ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据升级ToolStripMenuItem.Click
        Dim frm As New Frm_dataupdate
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub Sql语句执行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sql语句执行ToolStripMenuItem.Click
        Dim frm As New Frm_sql
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub 税收商品编码维护ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 税收商品编码维护ToolStripMenuItem.Click
        Dim frm As New Frm_SsXML
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' CheckPopedom receives the user name and the permission name. When it returns False,
        ' nothing is opened.
        If objdbole.CheckPopedom(DataStr.username, "数据备分恢复") = False Then
            Exit Sub
        End If
        Dim frm As New Frm_backup
        frm.StartPosition = FormStartPosition.CenterParent
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub 软件帮助_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件帮助ToolStripMenuItem.Click, HelpToolStripButton.Click
        Dim frm As New Frm_help
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub 数据库路径ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据库路径ToolStripMenuItem.Click
        Dim dlg As New OpenFileDialog
        ' Only .dll, .mdb and .db files can be picked.
        dlg.Filter = "所有数库据文件(*.dll,*.mdb,*.db)|*.dll;*.mdb;*.db"
        ' The confirmation message appears only when the user pressed OK and Writetext returned
        ' True. The new path is not applied to the running session.
        If dlg.ShowDialog(Me) = DialogResult.OK AndAlso SoftInfo.Writetext(dlg.FileName) Then
            MsgBox("数据库路径已保存，重新启动软件后生效！")
        End If
    End Sub

    ''' <summary>
    ''' Both close buttons go through Close, so the exit confirmation in FormClosing still applies.
    ''' </summary>
    Private Sub 关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click, ToolStripButton4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both minimise buttons.
    ''' </summary>
    Private Sub 最小化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click, ToolStripButton6.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' 还原: the borderless window fills the screen's working area, or goes back to where it was. It sizes
    ''' itself, as Mono reads WindowState back as Normal while the window manager holds it maximised.
    ''' </summary>
    Private Sub 还原_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        ' Example: the window sits at (100,100) with size 800×600. The first click saves that
        ' rectangle and fills the screen's working area. The second click puts it back to
        ' (100,100,800×600) and empties normalBounds again.
        If normalBounds.IsEmpty Then
            normalBounds = Me.Bounds
            Me.Bounds = Screen.FromControl(Me).WorkingArea
        Else
            Me.Bounds = normalBounds
            normalBounds = Rectangle.Empty
        End If
    End Sub

    ''' <summary>Dragging the title strip moves the borderless window.</summary>
    Private Sub 标题_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseDown, Panel7.MouseDown, Label4.MouseDown
        drag = True
        ' Example: the cursor is at X=500 and Left=300, so mousex=200. When the cursor later moves
        ' to X=650, MouseMove sets Left=450.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    ''' <summary>
    ''' Screen coordinates from Cursor.Position are used instead of e.X and e.Y. Those are relative
    ''' to whichever of the three title controls raised the event, and that control itself moves
    ''' with the form.
    ''' </summary>
    Private Sub 标题_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseMove, Panel7.MouseMove, Label4.MouseMove
        If drag Then
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button over any of the three title controls ends the drag.
    ''' </summary>
    Private Sub 标题_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseUp, Panel7.MouseUp, Label4.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' The toolbar's open button starts the system calculator.
    ''' </summary>
    Private Sub 计算器_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        启动("calc")
    End Sub

    ''' <summary>
    ''' The toolbar's new button starts Notepad.
    ''' </summary>
    Private Sub 记事本_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        启动("notepad")
    End Sub

    ''' <summary>
    ''' Opens Explorer on the folder the application runs from.
    ''' </summary>
    Private Sub 浏览目录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        启动("Explorer", My.Application.Info.DirectoryPath)
    End Sub

    ''' <summary>Starts a program of the toolbar; where it is missing the error shows and the shell goes on.</summary>
    Private Sub 启动(ByVal program As String, Optional ByVal arguments As String = "")
        ' Process.Start looks up the program by name. A failure such as a missing executable
        ' raises an exception, which is shown in a message box instead of stopping the shell.
        Try
            System.Diagnostics.Process.Start(program, arguments)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
