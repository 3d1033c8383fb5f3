' Declares the controls of one Windows Forms window and a few private and public state fields;
' none of it runs on its own. Every control is a Friend WithEvents field, so any code in the same
' assembly can reach it and event handlers can bind to it through Handles clauses. Controls fall
' into families by name prefix (T_j_, T_s_, T_m_, Chk_dy, Chb_m_), which the comments below track.
' The state fields at the end start as Nothing or False and must be assigned before their members
' are used. The Imports lines let DataTable, DataView and the SqlClient types be named without
' their namespaces.
Imports System.Data
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_express
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents means Visual Basic wires any method declared with Handles on this field
    ''' automatically. Reassigning the field to a new object moves those handlers from the old
    ''' object to the new one, so replacing a control instance keeps its events working.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The T_j_ text boxes here through T_j_name, plus T_j_zjh further down, form one family. The
    ''' T_s_ boxes below repeat the suffixes gj, zip, phone, xs, mobile, qz, address, dwmc and name,
    ''' so code that fills or reads one family can be checked against the other by suffix.
    ''' </summary>
    Friend WithEvents T_j_gj As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_j_zip As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_j_phone As System.Windows.Forms.TextBox
    Friend WithEvents T_j_xs As System.Windows.Forms.TextBox
    Friend WithEvents T_j_mobile As System.Windows.Forms.TextBox
    Friend WithEvents T_j_qz As System.Windows.Forms.TextBox
    Friend WithEvents T_j_address As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_j_dwmc As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents T_j_sf As System.Windows.Forms.TextBox
    Friend WithEvents T_j_name As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Mirror of the T_j_ family with the same suffix set, except that T_s_sh stands where T_j_sf
    ''' does and there is no counterpart of T_j_zjh.
    ''' </summary>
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
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents T_s_dwmc As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents T_s_sh As System.Windows.Forms.TextBox
    Friend WithEvents T_s_name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox21, TextBox22, Label24 and Label25 carry only generic names, so code that uses them
    ''' can be found only by searching for these exact identifiers.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The five Chk_dy check boxes are separate fields, not a collection, so each Checked value is
    ''' read on its own, and adding a sixth option means a new field plus new code to read it.
    ''' </summary>
    Friend WithEvents Chk_dyfjsj As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dymjpz As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyfjrqm As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyspsl As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dyspmc As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Six DataGridView fields are declared, DataGridView1 to DataGridView6. A grid bound through
    ''' DataSource to a DataTable or DataView shows that source's rows, so filtering or sorting the
    ''' view changes what the grid displays without touching the grid itself.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The T_m_ fields are spread through the declarations up to T_m_ywy. Most are TextBox, but
    ''' T_m_ywy is a ComboBox, so only members common to both, such as Text, behave alike across the
    ''' whole family.
    ''' </summary>
    Friend WithEvents T_m_mjbz As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents T_m_njms As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents T_m_sl As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents T_m_mjid As System.Windows.Forms.TextBox
    Friend WithEvents T_m_ddbh As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' button10, button14, button16 and button17 start lower-case while Button1 to Button6 start
    ''' upper-case. Visual Basic identifiers are case-insensitive, so a new button named Button10
    ''' would clash with button10.
    ''' </summary>
    Friend WithEvents button14 As System.Windows.Forms.Button
    Friend WithEvents button10 As System.Windows.Forms.Button
    Friend WithEvents button16 As System.Windows.Forms.Button
    Friend WithEvents button17 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' WebBrowser1, WebBrowser2 and WebBrowser3 host the Windows browser control. Navigate returns
    ''' before the page has loaded, so code that reads Document must wait for DocumentCompleted, and
    ''' the control has to be used from the UI thread.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Txt_tbmm As System.Windows.Forms.TextBox
    Friend WithEvents Txt_tbzh As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Chk_qsdxtz As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Chb_m_ and chb_m_ are one prefix to the compiler because identifiers ignore case. The family
    ''' holds ten check boxes: dshk, bj, jj, ycp, sfyj, qt, fjjp, wp, wj and qhd. Each is
    ''' independent, not part of a single-choice group.
    ''' </summary>
    Friend WithEvents Chb_m_dshk As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_m_bj As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents T_m_zl As System.Windows.Forms.TextBox
    Friend WithEvents T_m_dsje As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents T_m_bjje As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents T_j_zjh As System.Windows.Forms.TextBox
    Friend WithEvents chb_m_jj As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_ycp As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents T_m_yjzh As System.Windows.Forms.TextBox
    Friend WithEvents Chb_m_sfyj As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents T_m_bzh As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chb_m_qt As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_fjjp As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_wp As System.Windows.Forms.CheckBox
    Friend WithEvents chb_m_wj As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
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
    ''' Com_kdmb and Com_jsfs are ComboBoxes. When no entry is chosen, SelectedIndex is -1 and
    ''' SelectedItem is Nothing, so code reading them has to handle the empty selection.
    ''' </summary>
    Friend WithEvents Com_kdmb As System.Windows.Forms.ComboBox
    Friend WithEvents Com_jsfs As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' ToolStripSeparator items only draw a divider between neighbouring toolbar items, so adding
    ''' or removing one changes layout only.
    ''' </summary>
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Eight ToolStrip fields exist, ToolStrip1 to ToolStrip8. Their buttons, labels, combo boxes
    ''' and text boxes are ToolStripItem objects held in each strip's Items collection, not in the
    ''' form's Controls collection.
    ''' </summary>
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
    ''' ToolStripComboBox1 to ToolStripComboBox6 each wrap an ordinary ComboBox. Any member the
    ''' wrapper does not expose is reachable through its ComboBox property.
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
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' T_m_ywy is a ComboBox despite the T_ prefix used for text boxes. A TextBox-typed variable
    ''' such as tmpcon below cannot hold it.
    ''' </summary>
    Friend WithEvents T_m_ywy As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ToolTip1 is a component, not a visible control. It attaches hover text to other controls
    ''' through SetToolTip, one text per control.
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
    ''' OpenFileDialog1.ShowDialog returns a DialogResult, and FileName holds the chosen path when
    ''' that result is OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton50 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel22 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel23 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel24 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel25 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel26 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton51 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton44 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton45 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripButton40 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton46 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton47 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabel15 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton48 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton52 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton53 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton54 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so its Tick event runs on the UI thread and handlers may
    ''' touch controls directly. It raises nothing until Enabled is True or Start is called, and a
    ''' slow Tick handler freezes the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton49 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The four PictureBox fields keep a reference to their Image. Disposing an image still
    ''' assigned to one of them makes that control fail when it next repaints.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton55 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox6 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Label46 is a ToolStripLabel, not a Label, despite its name. It lives in a ToolStrip's Items,
    ''' so a loop over Me.Controls looking for labels will not find it.
    ''' </summary>
    Friend WithEvents Label46 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton56 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ListBox1 and ListBox2 hold items as Object and show each item's ToString result, so custom
    ''' objects need a meaningful ToString or a DisplayMember to appear readably.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Dim at class level makes this field, and every other field declared with Dim below, Private.
    ''' dt_order starts as Nothing, so reading Rows or Columns before a table is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Dim dt_order As DataTable   '仓库快递单

    ''' <summary>
    ''' Two fields share one Dim. objtb and objdbole are separate references, and both are Nothing
    ''' until assigned.
    ''' </summary>
    Dim objtb As TranBase, objdbole As databaseOle
    ''' <summary>
    ''' A Boolean field starts as False and stays so until code sets it True.
    ''' </summary>
    Dim objAddkd As Boolean   '新增快递单
    ''' <summary>
    ''' objbill starts as Nothing, not as an empty string. The = operator and Len treat the two
    ''' alike, but calling an instance member such as Trim or Length on it before assignment throws.
    ''' </summary>
    Dim objbill As String

    ''' <summary>
    ''' webcookies keeps one System.Net.CookieContainer per string key. The declaration creates no
    ''' dictionary, so it must be made with New before Add or indexing. Add with an existing key
    ''' throws, while assigning through the indexer replaces the entry.
    ''' </summary>
    Dim webcookies As Dictionary(Of String, System.Net.CookieContainer)
    Dim tmpprintbill As String  '对单标识
    ''' <summary>
    ''' Public, unlike the Dim fields, so code outside the class can set objtobillnum on a form
    ''' instance. It starts as Nothing.
    ''' </summary>
    Public objtobillnum As String '物流对接跳转过来号（如百世物流)
    ''' <summary>
    ''' ArrayList stores every element as Object, so each read needs a cast such as CType or
    ''' DirectCast back to the stored type. A wrong type surfaces only at run time, never at compile
    ''' time.
    ''' </summary>
    Dim objarray As ArrayList   'O_S_index：行索引号、F_name:属性
    ''' <summary>
    ''' Public Boolean that starts as False. Code outside the class can set it on a form instance,
    ''' and reads inside the class see whatever was last assigned.
    ''' </summary>
    Public formsfbill As Boolean '顺丰对接调用标志位

    ''' <summary>
    ''' Public String that starts as Nothing. Like objtobillnum, it can be written from outside the
    ''' class, so its value depends on the caller having assigned it.
    ''' </summary>
    Public fromsfbillInfo As String '快递单赋值
    ''' <summary>
    ''' Private Boolean, False until assigned.
    ''' </summary>
    Dim objpic4show As Boolean
    ''' <summary>
    ''' objdb has the same type as objdbole but is a separate field. Assigning one leaves the other
    ''' Nothing, so code must use whichever one was actually set.
    ''' </summary>
    Dim objdb As databaseOle
    ''' <summary>
    ''' A DataView is a live view over one DataTable. RowFilter and Sort change which rows it
    ''' exposes and in what order without copying them, and edits made through the view land in that
    ''' table.
    ''' </summary>
    Dim dv As DataView
    ''' <summary>
    ''' Another untyped ArrayList, separate from objarray; the same casting rule applies to its
    ''' elements.
    ''' </summary>
    Dim tmparray As ArrayList
    ''' <summary>
    ''' tmpcon holds a reference to one TextBox, not a copy, so setting its Text changes the
    ''' referenced control on screen. It cannot refer to a ComboBox such as T_m_ywy.
    ''' </summary>
    Dim tmpcon As System.Windows.Forms.TextBox

End Class
