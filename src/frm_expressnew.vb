' Declares the controls and working fields of an express-order window as one partial piece of the
' form class, and releases the form's component container when the form is disposed. The controls
' are fields marked WithEvents, so event handlers elsewhere in the class can attach to them with
' Handles clauses, and Friend lets other code in the same assembly reach them. None of the state
' fields has an initializer. Each object reference starts as Nothing and each Boolean as False
' until other code assigns it. Public fields such as the hand-off flag and its information string
' can be set on the form instance by code outside the class. Of the three imports, only System.Net
' is used by a type in this part, through CookieContainer.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_expressnew
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The T_j_ text boxes form one set of party fields, with suffixes gj, zip, phone, xs, mobile,
    ''' qz, address, dwmc, sf and name; zjh, declared further down, also belongs to this set.
    ''' </summary>
    Friend WithEvents T_j_gj As System.Windows.Forms.TextBox
    Friend WithEvents T_j_zip As System.Windows.Forms.TextBox
    Friend WithEvents T_j_phone As System.Windows.Forms.TextBox
    Friend WithEvents T_j_xs As System.Windows.Forms.TextBox
    Friend WithEvents T_j_mobile As System.Windows.Forms.TextBox
    Friend WithEvents T_j_qz As System.Windows.Forms.TextBox
    Friend WithEvents T_j_address As System.Windows.Forms.TextBox
    Friend WithEvents T_j_dwmc As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents T_j_sf As System.Windows.Forms.TextBox
    Friend WithEvents T_j_name As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The T_s_ boxes mirror the T_j_ set suffix for suffix, except that sh stands where T_j_ has
    ''' sf and there is no zjh counterpart; keep the suffixes aligned when adding a field to either
    ''' set.
    ''' </summary>
    Friend WithEvents T_s_gj As System.Windows.Forms.TextBox
    Friend WithEvents T_s_zip As System.Windows.Forms.TextBox
    Friend WithEvents T_s_phone As System.Windows.Forms.TextBox
    Friend WithEvents T_s_xs As System.Windows.Forms.TextBox
    Friend WithEvents T_s_mobile As System.Windows.Forms.TextBox
    Friend WithEvents T_s_qz As System.Windows.Forms.TextBox
    Friend WithEvents T_s_address As System.Windows.Forms.TextBox
    Friend WithEvents T_s_dwmc As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents T_s_sh As System.Windows.Forms.TextBox
    Friend WithEvents T_s_name As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Chk_dy check boxes are five independent Boolean toggles in one group, and nothing here
    ''' links their states, so each must be read on its own.
    ''' </summary>
    Friend WithEvents Chk_dyfjsj As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dymjpz As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyfjrqm As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyspsl As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyspmc As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The T_m_ boxes are plain TextBox controls, so values such as T_m_sl, T_m_zl, T_m_dsje and
    ''' T_m_bjje arrive as text and must be parsed by whatever reads them, with empty or non-numeric
    ''' input as a case to handle.
    ''' </summary>
    Friend WithEvents T_m_mjbz As System.Windows.Forms.TextBox
    Friend WithEvents T_m_njms As System.Windows.Forms.TextBox
    Friend WithEvents T_m_sl As System.Windows.Forms.TextBox
    Friend WithEvents T_m_mjid As System.Windows.Forms.TextBox
    Friend WithEvents T_m_ddbh As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabPage1 and TabPage12 are the two tab pages declared in this part.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Chk_qsdxtz As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents Chb_m_dshk As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_m_bj As System.Windows.Forms.CheckBox
    Friend WithEvents T_m_zl As System.Windows.Forms.TextBox
    Friend WithEvents T_m_dsje As System.Windows.Forms.TextBox
    Friend WithEvents T_m_bjje As System.Windows.Forms.TextBox
    Friend WithEvents T_j_zjh As System.Windows.Forms.TextBox
    Friend WithEvents chb_m_jj As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_ycp As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents T_m_yjzh As System.Windows.Forms.TextBox
    Friend WithEvents Chb_m_sfyj As System.Windows.Forms.CheckBox
    Friend WithEvents T_m_bzh As System.Windows.Forms.TextBox
    Friend WithEvents chb_m_qt As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_fjjp As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_wp As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_wj As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents T_m_kdh As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents T_m_tj As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents T_m_hdh As System.Windows.Forms.TextBox
    Friend WithEvents Chb_m_qhd As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents T_m_ydh As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Com_kdmb and Com_jsfs get no items in this part; until items are added, SelectedItem is
    ''' Nothing and SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents Com_kdmb As System.Windows.Forms.ComboBox
    Friend WithEvents Com_jsfs As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripComboBox hosts a combo box inside a tool strip, and its list is reached through
    ''' its Items and ComboBox properties rather than through a standalone ComboBox field.
    ''' </summary>
    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' DataGridView2, DataGridView4 and DataGridView5 are separate grids, each with its own
    ''' DataSource and columns, so binding one does not affect the others.
    ''' </summary>
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' T_m_ywy is a ComboBox despite the T_m_ prefix shared with text boxes, so code reading it
    ''' should use its Text or selected item.
    ''' </summary>
    Friend WithEvents T_m_ywy As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' One ToolTip component shows hints for every control that is given text through it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' FileName on OpenFileDialog1 is meaningful only after ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton40 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabel15 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so its Tick events run on the UI thread and can touch these
    ''' controls directly; it does nothing until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton55 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Label46 is declared as a ToolStripLabel, not a Label, so it lives inside a tool strip and is
    ''' positioned by that strip rather than on the form.
    ''' </summary>
    Friend WithEvents Label46 As System.Windows.Forms.ToolStripLabel

    '订单
    Dim dt_order As DataTable
    ''' <summary>
    ''' objtb and objdbole start as Nothing, so any method that uses them depends on an earlier step
    ''' having assigned them.
    ''' </summary>
    Dim objtb As TranBase
    Dim objdbole As databaseOle

    ''' <summary>
    ''' objAddkd starts as False, and objbill starts as Nothing rather than an empty string;
    ''' String.IsNullOrEmpty treats both alike.
    ''' </summary>
    Private objAddkd As Boolean
    Private objbill As String
    ''' <summary>
    ''' webcookies maps a string key to a CookieContainer, so separate cookie sets can be kept side
    ''' by side; the dictionary itself is Nothing until it is constructed.
    ''' </summary>
    Private webcookies As Dictionary(Of String, CookieContainer)
    Private tmpprintbill As String

    ''' <summary>
    ''' objtobillnum is public and typed as String, so the page value it holds is text and must be
    ''' converted before any arithmetic.
    ''' </summary>
    Public objtobillnum As String '用于确定的页码
    ''' <summary>
    ''' objarray and tmparray are untyped ArrayLists holding Object items, so each item needs a cast
    ''' when read, and a wrong type fails only at run time.
    ''' </summary>
    Dim objarray As ArrayList

    ''' <summary>
    ''' formsfbill is public and defaults to False, so the hand-off path is off unless the caller
    ''' sets it.
    ''' </summary>
    Public formsfbill As Boolean '是否顺风对接
    ''' <summary>
    ''' fromsfbillInfo stays Nothing unless a caller fills it, so code reading it should check the
    ''' flag or test for Nothing first.
    ''' </summary>
    Public fromsfbillInfo As String '保存顺风对接时传过来的信息

    Private objpic4show As Boolean

    ''' <summary>
    ''' objdb is a second databaseOle reference, separate from objdbole, and assigning one does not
    ''' set the other.
    ''' </summary>
    Dim objdb As databaseOle

    ''' <summary>
    ''' A DataView filters and sorts rows of its underlying DataTable without copying them, so
    ''' changes to the table show through the view; dv is Nothing until a view is created.
    ''' </summary>
    Dim dv As DataView
    Dim tmparray As ArrayList

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws, so the form's controls and window handle are still released.
        Try
            ' components is Nothing when no designer component needed a container. disposing is
            ' False on the finalizer path, where managed objects must not be touched, so the
            ' container is released only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose disposes the child controls and releases the window handle, so
            ' it must run last, after the components.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
