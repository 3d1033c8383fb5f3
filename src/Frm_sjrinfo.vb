' Declares part of a partial Windows Forms form class: the controls it holds, its cleanup of the
' designer component container, a few database and state fields, and a constructor that builds the
' controls. Every control field is declared WithEvents, so any Handles clause in the class binds
' to whatever instance the field currently holds. The two databaseOle objects and the string and
' flag fields are created or set when the form is constructed, before the constructor body runs.
' All other behaviour of the form comes from members of the class not declared here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_sjrinfo
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release the window handle and child controls even if
        ' disposing the component container throws.
        Try
            ' disposing is False when this runs from the finalizer, and then other managed objects
            ' must not be touched. components stays Nothing until something assigns it, so the
            ' check also avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every component that was added to it.
                ' Components held only in fields, and never added, are not released here.
                components.Dispose()
            End If
        Finally
            ' Always called last, whatever happened above, so the base Form's own cleanup is never
            ' skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend, so other code in the same assembly can reach it. WithEvents
    ''' means that assigning a new instance moves the Handles-clause handlers to the new object, and
    ''' assigning Nothing detaches them. Renaming a field therefore also means renaming it in every
    ''' Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_zfb As System.Windows.Forms.TextBox
    Friend WithEvents Txt_qq As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_mail As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ww As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents T_s_gj As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents T_s_zip As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents T_s_phone As System.Windows.Forms.TextBox
    Friend WithEvents T_s_xs As System.Windows.Forms.TextBox
    Friend WithEvents T_s_mobile As System.Windows.Forms.TextBox
    Friend WithEvents T_s_qz As System.Windows.Forms.TextBox
    Friend WithEvents T_s_address As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents T_s_dwmc As System.Windows.Forms.TextBox
    Friend WithEvents T_s_sh As System.Windows.Forms.TextBox
    Friend WithEvents T_s_name As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_pybm As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_sh As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Despite the Txt_ prefix, Txt_zdy1 through Txt_zdy5 are ComboBox controls. Code using them
    ''' can read Items and SelectedIndex as well as Text.
    ''' </summary>
    Friend WithEvents Txt_zdy5 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy4 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy3 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy2 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_zdy1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_bz As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Com_lb, Com_zk and Com_khdj are also ComboBoxes. What they list, and the list style, are set
    ''' when the controls are built, not here.
    ''' </summary>
    Friend WithEvents Com_lb As System.Windows.Forms.ComboBox
    Friend WithEvents Com_zk As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Com_khdj As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip1 is a component rather than a control, so it never appears in any Controls
    ''' collection. Tooltips are attached per control through its SetToolTip method.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Unlike the other LabelN fields, Label4 is a ToolStripLabel. It sits inside a tool strip and
    ''' does not derive from Control, so members such as Location or Controls do not exist on it.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Txt_khbm As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip shows only when it is assigned to a control's ContextMenuStrip property
    ''' or opened explicitly with Show.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The menu-item fields from here to 隐藏当前列ToolStripMenuItem use non-ASCII identifiers, which
    ''' Visual Basic accepts. Their names must stay in step with any Handles clauses that refer to
    ''' them.
    ''' </summary>
    Friend WithEvents 编辑当前行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除行 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全选 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自动生成选中行的拼音编码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 设置表格列名与显示顺序 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存当前列显示顺序 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏当前列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' objdbole and objdb are two separate databaseOle instances, each created by its field
    ''' initializer. Field initializers run after the base Form constructor and before the body of
    ''' New, so both objects exist before InitializeComponent runs. objdbole is Protected and
    ''' visible to derived forms. objdb is declared with Dim, so it is Private to this class.
    ''' </summary>
    Protected objdbole As New databaseOle
    ''' <summary>
    ''' objAddkd starts as True for every new form instance. Nothing in this part of the class
    ''' changes it.
    ''' </summary>
    Protected objAddkd As Boolean = True
    ''' <summary>
    ''' SELECT4 and objbill have no initializer, so they start as Nothing rather than as an empty
    ''' string. Code reading them before assignment must allow for Nothing.
    ''' </summary>
    Protected SELECT4 As String
    Dim objdb As New databaseOle
    Protected objbill As String
    ''' <summary>
    ''' fullfile is Private and, unlike SELECT4 and objbill, is initialized. String instance methods
    ''' called on it before any assignment therefore do not throw a NullReferenceException.
    ''' </summary>
    Dim fullfile As String = ""

    ''' <summary>
    ''' An explicit constructor in a designer form must call InitializeComponent. Without that call
    ''' every control field stays Nothing and no WithEvents handler is attached. Any setup that
    ''' touches the controls has to go after this call, not before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
