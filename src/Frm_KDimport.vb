' Importing the OleDb namespace lets OleDbConnection, OleDbCommand and related types be written
' without qualification anywhere in this class.
Imports System.Data.OleDb
Imports System.Data.DataRow
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_KDimport
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any handler with a Handles clause naming it
    ''' is attached to whatever instance the field holds. Assigning a new control to the field
    ''' detaches the handler from the old instance and attaches it to the new one.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The single CheckBox on the form. Its Checked value stays False until the user or other code
    ''' changes it.
    ''' </summary>
    Friend WithEvents Chk_ismr As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Container for the mapping controls that follow; every ComboBox from here through Com_fgh
    ''' comes with a Label declared next to it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each ComboBox below is paired with the Label declared right after it, and the label numbers
    ''' count down as the list goes on. Keeping that pairing makes it clear which caption describes
    ''' which box when controls are added or renamed.
    ''' </summary>
    Friend WithEvents Com_zdy5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Com_zdy4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Com_zdy3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Com_zdy2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Com_zdy1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Com_je As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Com_jzr As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Com_fhr As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Com_jsr As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Com_skr As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Com_cn As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Com_kj As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Com_zy As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Com_bz As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Com_address As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Com_lxdh As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Com_lxr As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Com_fkrmc As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Com_fklx As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Com_sffs As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox like the others; whatever it lists is supplied at run time, since nothing in this
    ''' class fills it.
    ''' </summary>
    Friend WithEvents Com_date As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Com_djhm As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared next to Com_fgh. Both are kept apart from the ComboBox and Label pairs above by the
    ''' extra Label2 declared below them.
    ''' </summary>
    Friend WithEvents Com_filegs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Com_fgh As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Com_mbmc is declared after Label2 and before Label1, so the Label-after-ComboBox pattern is
    ''' broken here; check the layout before assuming which label captions it.
    ''' </summary>
    Friend WithEvents Com_mbmc As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The only TextBox outside the tool strip, declared alongside the OpenFileDialog that is
    ''' listed further down.
    ''' </summary>
    Friend WithEvents Txt_filename As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Four buttons are declared in descending order, Button4 to Button2, with Button1 above and
    ''' Button5 further down; their order here says nothing about their order on screen.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A second run of ComboBox and Label pairs. This one counts upward from Label30 to Label40,
    ''' the reverse of the first run.
    ''' </summary>
    Friend WithEvents Com_ywy As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Com_skzt As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Com_sksj As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Com_sfrq As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Com_shsj As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Com_shr As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Com_dyr As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Com_dysj As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Com_zlje As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Com_ssje As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Com_ysje As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Com_fileEnd is paired with Label27, which falls outside the Label30 to Label40 numbering of
    ''' its neighbours.
    ''' </summary>
    Friend WithEvents Com_fileEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until ShowDialog returns OK, its FileName property holds whatever default it was given
    ''' rather than a file the user picked.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Com_djbh is followed by two labels, Label28 and Label29, so one of them has no ComboBox
    ''' beside it.
    ''' </summary>
    Friend WithEvents Com_djbh As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' The only grid on the form. The DataGridViewTextBoxColumn fields declared at the end of this
    ''' list are the column objects it can hold.
    ''' </summary>
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Tool strip whose items are declared individually below. A ToolStripItem sits on a strip only
    ''' once it has been added to that strip's Items collection.
    ''' </summary>
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Unlike the form-level combo boxes, this one and the text box after it are ToolStripItem
    ''' wrappers, so their inner controls are reached through the ComboBox and TextBox properties.
    ''' </summary>
    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Com_djmb and Label41 are declared after the tool strip items, apart from the other ComboBox
    ''' and Label pairs.
    ''' </summary>
    Friend WithEvents Com_djmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid column fields keep the names they have here; renaming one changes the field name but
    ''' not the column's Name or HeaderText property.
    ''' </summary>
    Friend WithEvents 编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单据号码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单据日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送货方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付款类型 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付款人名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系电话 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 摘要 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出纳 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 经手人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 复核人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 记帐人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 找零金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 打印时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 打印人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审核人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审核时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 业务员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送货日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 模板名称 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Field initializers run inside New before the constructor body, so this object already exists
    ''' before InitializeComponent. A failure in the databaseOle constructor therefore stops the
    ''' form from being built at all.
    ''' </summary>
    Private objdb As databaseOle = New databaseOle
    ''' <summary>
    ''' Starts as False, the Boolean default, until code assigns it.
    ''' </summary>
    Private objAddkd As Boolean
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so compare it with Nothing or
    ''' String.IsNullOrEmpty before using it.
    ''' </summary>
    Private objbill As String

    ''' <summary>
    ''' Every control field above stays Nothing until InitializeComponent assigns it. Any code that
    ''' reads a control, including code moved into this constructor, must run after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base Form disposal, which releases the window handle
        ' and child controls, even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized. The container is then left alone. The Nothing
            ' check covers a form that never needed a component container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' The base call has to run exactly once on every path; leaving it out would keep the
            ' native window and its child controls alive after the form is closed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
