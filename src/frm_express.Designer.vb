Partial Class frm_express
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_express))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.Label42 = New System.Windows.Forms.Label
        Me.T_j_zjh = New System.Windows.Forms.TextBox
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.T_j_gj = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.T_j_zip = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.T_j_phone = New System.Windows.Forms.TextBox
        Me.T_j_xs = New System.Windows.Forms.TextBox
        Me.T_j_mobile = New System.Windows.Forms.TextBox
        Me.T_j_qz = New System.Windows.Forms.TextBox
        Me.T_j_address = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.T_j_dwmc = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.T_j_sf = New System.Windows.Forms.TextBox
        Me.T_j_name = New System.Windows.Forms.TextBox
        Me.Chk_qsdxtz = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.T_s_gj = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.T_s_zip = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.T_s_phone = New System.Windows.Forms.TextBox
        Me.T_s_xs = New System.Windows.Forms.TextBox
        Me.T_s_mobile = New System.Windows.Forms.TextBox
        Me.T_s_qz = New System.Windows.Forms.TextBox
        Me.T_s_address = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.T_s_dwmc = New System.Windows.Forms.TextBox
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.T_s_sh = New System.Windows.Forms.TextBox
        Me.T_s_name = New System.Windows.Forms.TextBox
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.Label23 = New System.Windows.Forms.Label
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.Com_kdmb = New System.Windows.Forms.ComboBox
        Me.Com_jsfs = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.T_m_yjzh = New System.Windows.Forms.TextBox
        Me.T_m_ydh = New System.Windows.Forms.TextBox
        Me.Chb_m_sfyj = New System.Windows.Forms.CheckBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Chk_dyfjsj = New System.Windows.Forms.CheckBox
        Me.Chk_dymjpz = New System.Windows.Forms.CheckBox
        Me.Chk_dyfjrqm = New System.Windows.Forms.CheckBox
        Me.Chk_dyspsl = New System.Windows.Forms.CheckBox
        Me.Chk_dyspmc = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.T_m_ywy = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.chb_m_jj = New System.Windows.Forms.CheckBox
        Me.chb_m_ycp = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.T_m_bzh = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.chb_m_qt = New System.Windows.Forms.CheckBox
        Me.chb_m_fjjp = New System.Windows.Forms.CheckBox
        Me.chb_m_wp = New System.Windows.Forms.CheckBox
        Me.chb_m_wj = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.T_m_kdh = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.T_m_tj = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.T_m_hdh = New System.Windows.Forms.TextBox
        Me.Chb_m_qhd = New System.Windows.Forms.CheckBox
        Me.Chb_m_dshk = New System.Windows.Forms.CheckBox
        Me.Chb_m_bj = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.T_m_zl = New System.Windows.Forms.TextBox
        Me.T_m_dsje = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.T_m_bjje = New System.Windows.Forms.TextBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton49 = New System.Windows.Forms.ToolStripButton
        Me.Label30 = New System.Windows.Forms.Label
        Me.T_m_mjbz = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.T_m_njms = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.T_m_sl = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.T_m_mjid = New System.Windows.Forms.TextBox
        Me.T_m_ddbh = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Txt_tbmm = New System.Windows.Forms.TextBox
        Me.Txt_tbzh = New System.Windows.Forms.TextBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.button14 = New System.Windows.Forms.Button
        Me.button10 = New System.Windows.Forms.Button
        Me.button16 = New System.Windows.Forms.Button
        Me.button17 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton42 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton47 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton46 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton41 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton56 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton55 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.Label46 = New System.Windows.Forms.ToolStripLabel
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton50 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton51 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton44 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton45 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton48 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton53 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton52 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton54 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel
        Me.DataGridView6 = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.DataGridView4)
        Me.GroupBox1.Controls.Add(Me.LinkLabel13)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.T_j_zjh)
        Me.GroupBox1.Controls.Add(Me.LinkLabel11)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.T_j_gj)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.T_j_zip)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_j_phone)
        Me.GroupBox1.Controls.Add(Me.T_j_xs)
        Me.GroupBox1.Controls.Add(Me.T_j_mobile)
        Me.GroupBox1.Controls.Add(Me.T_j_qz)
        Me.GroupBox1.Controls.Add(Me.T_j_address)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.T_j_dwmc)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.T_j_sf)
        Me.GroupBox1.Controls.Add(Me.T_j_name)
        Me.GroupBox1.Location = New System.Drawing.Point(653, 150)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(641, 258)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "寄件人"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(429, 9)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 142
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "设置是否显示寄件人模块")
        '
        'DataGridView4
        '
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(92, 65)
        Me.DataGridView4.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowTemplate.Height = 23
        Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView4.Size = New System.Drawing.Size(545, 185)
        Me.DataGridView4.TabIndex = 135
        Me.DataGridView4.Visible = False
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Location = New System.Drawing.Point(264, 15)
        Me.LinkLabel13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel13.TabIndex = 135
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "编辑寄件人"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(308, 81)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 15)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "证件号"
        '
        'T_j_zjh
        '
        Me.T_j_zjh.Location = New System.Drawing.Point(375, 74)
        Me.T_j_zjh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_zjh.Name = "T_j_zjh"
        Me.T_j_zjh.Size = New System.Drawing.Size(257, 25)
        Me.T_j_zjh.TabIndex = 49
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(471, 15)
        Me.LinkLabel11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel11.TabIndex = 16
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "删除"
        Me.LinkLabel11.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(427, 15)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel2.TabIndex = 15
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "保存"
        Me.LinkLabel2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 222)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "邮编"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(488, 212)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "国家"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(317, 112)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "区镇"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 146)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "地址"
        '
        'T_j_gj
        '
        Me.T_j_gj.Location = New System.Drawing.Point(535, 208)
        Me.T_j_gj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_gj.Name = "T_j_gj"
        Me.T_j_gj.Size = New System.Drawing.Size(99, 25)
        Me.T_j_gj.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 178)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "电话"
        '
        'T_j_zip
        '
        Me.T_j_zip.Location = New System.Drawing.Point(92, 209)
        Me.T_j_zip.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_zip.Name = "T_j_zip"
        Me.T_j_zip.Size = New System.Drawing.Size(207, 25)
        Me.T_j_zip.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 189)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "手机"
        '
        'T_j_phone
        '
        Me.T_j_phone.Location = New System.Drawing.Point(377, 178)
        Me.T_j_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_phone.Name = "T_j_phone"
        Me.T_j_phone.Size = New System.Drawing.Size(257, 25)
        Me.T_j_phone.TabIndex = 10
        '
        'T_j_xs
        '
        Me.T_j_xs.Location = New System.Drawing.Point(92, 109)
        Me.T_j_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_xs.Name = "T_j_xs"
        Me.T_j_xs.Size = New System.Drawing.Size(207, 25)
        Me.T_j_xs.TabIndex = 6
        '
        'T_j_mobile
        '
        Me.T_j_mobile.Location = New System.Drawing.Point(92, 178)
        Me.T_j_mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_mobile.Name = "T_j_mobile"
        Me.T_j_mobile.Size = New System.Drawing.Size(207, 25)
        Me.T_j_mobile.TabIndex = 9
        '
        'T_j_qz
        '
        Me.T_j_qz.Location = New System.Drawing.Point(377, 109)
        Me.T_j_qz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_qz.Name = "T_j_qz"
        Me.T_j_qz.Size = New System.Drawing.Size(255, 25)
        Me.T_j_qz.TabIndex = 7
        '
        'T_j_address
        '
        Me.T_j_address.Location = New System.Drawing.Point(92, 142)
        Me.T_j_address.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_address.Name = "T_j_address"
        Me.T_j_address.Size = New System.Drawing.Size(540, 25)
        Me.T_j_address.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 112)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "县市"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(319, 211)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "省份"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "姓名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "单位名称"
        '
        'T_j_dwmc
        '
        Me.T_j_dwmc.Location = New System.Drawing.Point(92, 38)
        Me.T_j_dwmc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_dwmc.Name = "T_j_dwmc"
        Me.T_j_dwmc.Size = New System.Drawing.Size(540, 25)
        Me.T_j_dwmc.TabIndex = 3
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(359, 15)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "设为默认"
        '
        'T_j_sf
        '
        Me.T_j_sf.Location = New System.Drawing.Point(377, 209)
        Me.T_j_sf.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_sf.Name = "T_j_sf"
        Me.T_j_sf.Size = New System.Drawing.Size(101, 25)
        Me.T_j_sf.TabIndex = 5
        '
        'T_j_name
        '
        Me.T_j_name.Location = New System.Drawing.Point(92, 75)
        Me.T_j_name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_name.Name = "T_j_name"
        Me.T_j_name.Size = New System.Drawing.Size(207, 25)
        Me.T_j_name.TabIndex = 4
        '
        'Chk_qsdxtz
        '
        Me.Chk_qsdxtz.AutoSize = True
        Me.Chk_qsdxtz.Location = New System.Drawing.Point(685, 20)
        Me.Chk_qsdxtz.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_qsdxtz.Name = "Chk_qsdxtz"
        Me.Chk_qsdxtz.Size = New System.Drawing.Size(119, 19)
        Me.Chk_qsdxtz.TabIndex = 40
        Me.Chk_qsdxtz.Text = "签收短信通知"
        Me.Chk_qsdxtz.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.LinkLabel15)
        Me.GroupBox2.Controls.Add(Me.LinkLabel8)
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Controls.Add(Me.LinkLabel9)
        Me.GroupBox2.Controls.Add(Me.LinkLabel5)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.T_s_gj)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.T_s_zip)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.T_s_phone)
        Me.GroupBox2.Controls.Add(Me.T_s_xs)
        Me.GroupBox2.Controls.Add(Me.T_s_mobile)
        Me.GroupBox2.Controls.Add(Me.T_s_qz)
        Me.GroupBox2.Controls.Add(Me.T_s_address)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.T_s_dwmc)
        Me.GroupBox2.Controls.Add(Me.LinkLabel4)
        Me.GroupBox2.Controls.Add(Me.T_s_sh)
        Me.GroupBox2.Controls.Add(Me.T_s_name)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 148)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(585, 258)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "收件人"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(320, 126)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(63, 109)
        Me.ListBox1.TabIndex = 177
        Me.ListBox1.Visible = False
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.Location = New System.Drawing.Point(247, 16)
        Me.LinkLabel15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel15.TabIndex = 135
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "粘贴地址"
        Me.ToolTip1.SetToolTip(Me.LinkLabel15, "粘贴收件人地址")
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(325, 16)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel8.TabIndex = 134
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "编辑客户"
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(92, 65)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(485, 191)
        Me.DataGridView2.TabIndex = 133
        Me.DataGridView2.Visible = False
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(547, 16)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel9.TabIndex = 17
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "保存"
        Me.LinkLabel9.Visible = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(404, 16)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel5.TabIndex = 16
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "选择客户"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(32, 214)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 15)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "邮编"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(317, 211)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "国家"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(317, 109)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 15)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "区镇"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(32, 142)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "地址"
        '
        'T_s_gj
        '
        Me.T_s_gj.Location = New System.Drawing.Point(377, 204)
        Me.T_s_gj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_gj.Name = "T_s_gj"
        Me.T_s_gj.Size = New System.Drawing.Size(199, 25)
        Me.T_s_gj.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(317, 174)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "电话"
        '
        'T_s_zip
        '
        Me.T_s_zip.Location = New System.Drawing.Point(92, 205)
        Me.T_s_zip.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_zip.Name = "T_s_zip"
        Me.T_s_zip.Size = New System.Drawing.Size(207, 25)
        Me.T_s_zip.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(32, 185)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 15)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "手机"
        '
        'T_s_phone
        '
        Me.T_s_phone.Location = New System.Drawing.Point(377, 174)
        Me.T_s_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_phone.Name = "T_s_phone"
        Me.T_s_phone.Size = New System.Drawing.Size(199, 25)
        Me.T_s_phone.TabIndex = 10
        '
        'T_s_xs
        '
        Me.T_s_xs.Location = New System.Drawing.Point(92, 105)
        Me.T_s_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_xs.Name = "T_s_xs"
        Me.T_s_xs.Size = New System.Drawing.Size(207, 25)
        Me.T_s_xs.TabIndex = 6
        '
        'T_s_mobile
        '
        Me.T_s_mobile.Location = New System.Drawing.Point(92, 174)
        Me.T_s_mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_mobile.Name = "T_s_mobile"
        Me.T_s_mobile.Size = New System.Drawing.Size(207, 25)
        Me.T_s_mobile.TabIndex = 9
        '
        'T_s_qz
        '
        Me.T_s_qz.Location = New System.Drawing.Point(377, 105)
        Me.T_s_qz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_qz.Name = "T_s_qz"
        Me.T_s_qz.Size = New System.Drawing.Size(196, 25)
        Me.T_s_qz.TabIndex = 7
        '
        'T_s_address
        '
        Me.T_s_address.Location = New System.Drawing.Point(92, 139)
        Me.T_s_address.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_address.Name = "T_s_address"
        Me.T_s_address.Size = New System.Drawing.Size(481, 25)
        Me.T_s_address.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(32, 109)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "县市"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(317, 75)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 15)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "省份"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(24, 74)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 15)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "姓名"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(13, 40)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 15)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "单位名称"
        '
        'T_s_dwmc
        '
        Me.T_s_dwmc.Location = New System.Drawing.Point(92, 36)
        Me.T_s_dwmc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_dwmc.Name = "T_s_dwmc"
        Me.T_s_dwmc.Size = New System.Drawing.Size(481, 25)
        Me.T_s_dwmc.TabIndex = 3
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(476, 16)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel4.TabIndex = 2
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "设为默认"
        '
        'T_s_sh
        '
        Me.T_s_sh.Location = New System.Drawing.Point(377, 71)
        Me.T_s_sh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_sh.Name = "T_s_sh"
        Me.T_s_sh.Size = New System.Drawing.Size(196, 25)
        Me.T_s_sh.TabIndex = 5
        '
        'T_s_name
        '
        Me.T_s_name.Location = New System.Drawing.Point(92, 71)
        Me.T_s_name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_name.Name = "T_s_name"
        Me.T_s_name.Size = New System.Drawing.Size(207, 25)
        Me.T_s_name.TabIndex = 4
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(913, 54)
        Me.LinkLabel10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel10.TabIndex = 18
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "隐藏寄件人"
        Me.LinkLabel10.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(1211, 60)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel3.TabIndex = 15
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "保存"
        Me.LinkLabel3.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.ListBox2)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.LinkLabel14)
        Me.GroupBox4.Controls.Add(Me.LinkLabel7)
        Me.GroupBox4.Controls.Add(Me.LinkLabel10)
        Me.GroupBox4.Controls.Add(Me.Chk_qsdxtz)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.LinkLabel6)
        Me.GroupBox4.Controls.Add(Me.Com_kdmb)
        Me.GroupBox4.Controls.Add(Me.Com_jsfs)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.T_m_yjzh)
        Me.GroupBox4.Controls.Add(Me.T_m_ydh)
        Me.GroupBox4.Controls.Add(Me.Chb_m_sfyj)
        Me.GroupBox4.Controls.Add(Me.LinkLabel3)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(1282, 80)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "打印选项"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Location = New System.Drawing.Point(506, 41)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(169, 34)
        Me.ListBox2.TabIndex = 178
        Me.ListBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(815, 15)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 143
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "设置是否显示打印选项模块")
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.Location = New System.Drawing.Point(401, 22)
        Me.LinkLabel14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel14.TabIndex = 71
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "刷新"
        Me.ToolTip1.SetToolTip(Me.LinkLabel14, "刷新模板")
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(819, 54)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel7.TabIndex = 70
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "隐藏收件人"
        Me.LinkLabel7.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(11, 21)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 15)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "快递单模板选择"
        Me.ToolTip1.SetToolTip(Me.Label23, "选择合适的模板后，请点 默认  保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可滚动 鼠标滑轮 连续查看样图")
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(365, 22)
        Me.LinkLabel6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel6.TabIndex = 18
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "默认"
        Me.ToolTip1.SetToolTip(Me.LinkLabel6, "把当前模板设为默认")
        '
        'Com_kdmb
        '
        Me.Com_kdmb.FormattingEnabled = True
        Me.Com_kdmb.Location = New System.Drawing.Point(137, 18)
        Me.Com_kdmb.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_kdmb.Name = "Com_kdmb"
        Me.Com_kdmb.Size = New System.Drawing.Size(223, 23)
        Me.Com_kdmb.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Com_kdmb, "选择合适的模板后，请点 默认  保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可滚动 鼠标滑轮 连续查看样图")
        '
        'Com_jsfs
        '
        Me.Com_jsfs.FormattingEnabled = True
        Me.Com_jsfs.Items.AddRange(New Object() {"寄方付", "月结", "收方付", "第三方付", "现金", "协议结算", "其它"})
        Me.Com_jsfs.Location = New System.Drawing.Point(135, 50)
        Me.Com_jsfs.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_jsfs.Name = "Com_jsfs"
        Me.Com_jsfs.Size = New System.Drawing.Size(225, 23)
        Me.Com_jsfs.TabIndex = 69
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(1092, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 15)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "往下偏移"
        Me.Label24.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(439, 19)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 15)
        Me.Label45.TabIndex = 68
        Me.Label45.Text = "运单号"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(427, 51)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 15)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "月结帐号"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(911, 21)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 15)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "往右偏移"
        Me.Label25.Visible = False
        '
        'T_m_yjzh
        '
        Me.T_m_yjzh.Location = New System.Drawing.Point(501, 48)
        Me.T_m_yjzh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_yjzh.Name = "T_m_yjzh"
        Me.T_m_yjzh.Size = New System.Drawing.Size(175, 25)
        Me.T_m_yjzh.TabIndex = 60
        '
        'T_m_ydh
        '
        Me.T_m_ydh.Location = New System.Drawing.Point(501, 14)
        Me.T_m_ydh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_ydh.Name = "T_m_ydh"
        Me.T_m_ydh.Size = New System.Drawing.Size(175, 25)
        Me.T_m_ydh.TabIndex = 67
        '
        'Chb_m_sfyj
        '
        Me.Chb_m_sfyj.AutoSize = True
        Me.Chb_m_sfyj.Location = New System.Drawing.Point(685, 50)
        Me.Chb_m_sfyj.Margin = New System.Windows.Forms.Padding(4)
        Me.Chb_m_sfyj.Name = "Chb_m_sfyj"
        Me.Chb_m_sfyj.Size = New System.Drawing.Size(89, 19)
        Me.Chb_m_sfyj.TabIndex = 59
        Me.Chb_m_sfyj.Text = "是否月结"
        Me.Chb_m_sfyj.UseVisualStyleBackColor = True
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(1171, 14)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(79, 25)
        Me.TextBox21.TabIndex = 14
        Me.TextBox21.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(989, 14)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(80, 25)
        Me.TextBox22.TabIndex = 11
        Me.TextBox22.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(61, 56)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 15)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "结算方式"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Chk_dyfjsj)
        Me.GroupBox5.Controls.Add(Me.Chk_dymjpz)
        Me.GroupBox5.Controls.Add(Me.Chk_dyfjrqm)
        Me.GroupBox5.Controls.Add(Me.Chk_dyspsl)
        Me.GroupBox5.Controls.Add(Me.Chk_dyspmc)
        Me.GroupBox5.Location = New System.Drawing.Point(1293, 196)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(569, 80)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "打印选项"
        Me.GroupBox5.Visible = False
        '
        'Chk_dyfjsj
        '
        Me.Chk_dyfjsj.AutoSize = True
        Me.Chk_dyfjsj.Location = New System.Drawing.Point(337, 16)
        Me.Chk_dyfjsj.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_dyfjsj.Name = "Chk_dyfjsj"
        Me.Chk_dyfjsj.Size = New System.Drawing.Size(119, 19)
        Me.Chk_dyfjsj.TabIndex = 4
        Me.Chk_dyfjsj.Text = "打印发件时间"
        Me.Chk_dyfjsj.UseVisualStyleBackColor = True
        '
        'Chk_dymjpz
        '
        Me.Chk_dymjpz.AutoSize = True
        Me.Chk_dymjpz.Location = New System.Drawing.Point(12, 48)
        Me.Chk_dymjpz.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_dymjpz.Name = "Chk_dymjpz"
        Me.Chk_dymjpz.Size = New System.Drawing.Size(119, 19)
        Me.Chk_dymjpz.TabIndex = 3
        Me.Chk_dymjpz.Text = "打印卖家备注"
        Me.Chk_dymjpz.UseVisualStyleBackColor = True
        '
        'Chk_dyfjrqm
        '
        Me.Chk_dyfjrqm.AutoSize = True
        Me.Chk_dyfjrqm.Location = New System.Drawing.Point(173, 44)
        Me.Chk_dyfjrqm.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_dyfjrqm.Name = "Chk_dyfjrqm"
        Me.Chk_dyfjrqm.Size = New System.Drawing.Size(134, 19)
        Me.Chk_dyfjrqm.TabIndex = 2
        Me.Chk_dyfjrqm.Text = "打印发件人签名"
        Me.Chk_dyfjrqm.UseVisualStyleBackColor = True
        '
        'Chk_dyspsl
        '
        Me.Chk_dyspsl.AutoSize = True
        Me.Chk_dyspsl.Location = New System.Drawing.Point(175, 16)
        Me.Chk_dyspsl.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_dyspsl.Name = "Chk_dyspsl"
        Me.Chk_dyspsl.Size = New System.Drawing.Size(119, 19)
        Me.Chk_dyspsl.TabIndex = 1
        Me.Chk_dyspsl.Text = "打印商品数量"
        Me.Chk_dyspsl.UseVisualStyleBackColor = True
        '
        'Chk_dyspmc
        '
        Me.Chk_dyspmc.AutoSize = True
        Me.Chk_dyspmc.Location = New System.Drawing.Point(12, 20)
        Me.Chk_dyspmc.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_dyspmc.Name = "Chk_dyspmc"
        Me.Chk_dyspmc.Size = New System.Drawing.Size(119, 19)
        Me.Chk_dyspmc.TabIndex = 0
        Me.Chk_dyspmc.Text = "打印商品名称"
        Me.Chk_dyspmc.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.T_m_ywy)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.chb_m_jj)
        Me.GroupBox6.Controls.Add(Me.chb_m_ycp)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.T_m_bzh)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.chb_m_qt)
        Me.GroupBox6.Controls.Add(Me.chb_m_fjjp)
        Me.GroupBox6.Controls.Add(Me.chb_m_wp)
        Me.GroupBox6.Controls.Add(Me.chb_m_wj)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.T_m_kdh)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.T_m_tj)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.T_m_hdh)
        Me.GroupBox6.Controls.Add(Me.Chb_m_qhd)
        Me.GroupBox6.Controls.Add(Me.Chb_m_dshk)
        Me.GroupBox6.Controls.Add(Me.Chb_m_bj)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.T_m_zl)
        Me.GroupBox6.Controls.Add(Me.T_m_dsje)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.T_m_bjje)
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Controls.Add(Me.ComboBox4)
        Me.GroupBox6.Controls.Add(Me.ToolStrip2)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.T_m_mjbz)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.T_m_njms)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.DataGridView1)
        Me.GroupBox6.Controls.Add(Me.T_m_sl)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.T_m_mjid)
        Me.GroupBox6.Controls.Add(Me.T_m_ddbh)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 412)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(1286, 342)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "订单明细"
        '
        'T_m_ywy
        '
        Me.T_m_ywy.FormattingEnabled = True
        Me.T_m_ywy.Items.AddRange(New Object() {"重要物品，请联系本人签收！！！！！", "玻璃制品，小心轻放！！！", "重要文件，请速与收件人联系！！"})
        Me.T_m_ywy.Location = New System.Drawing.Point(87, 115)
        Me.T_m_ywy.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_ywy.Name = "T_m_ywy"
        Me.T_m_ywy.Size = New System.Drawing.Size(223, 23)
        Me.T_m_ywy.TabIndex = 71
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(1084, 84)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(179, 19)
        Me.CheckBox1.TabIndex = 70
        Me.CheckBox1.Text = "明细商品作为内件描述"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chb_m_jj
        '
        Me.chb_m_jj.AutoSize = True
        Me.chb_m_jj.Location = New System.Drawing.Point(729, 120)
        Me.chb_m_jj.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_jj.Name = "chb_m_jj"
        Me.chb_m_jj.Size = New System.Drawing.Size(59, 19)
        Me.chb_m_jj.TabIndex = 65
        Me.chb_m_jj.Text = "加急"
        Me.chb_m_jj.UseVisualStyleBackColor = True
        '
        'chb_m_ycp
        '
        Me.chb_m_ycp.AutoSize = True
        Me.chb_m_ycp.Location = New System.Drawing.Point(641, 120)
        Me.chb_m_ycp.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_ycp.Name = "chb_m_ycp"
        Me.chb_m_ycp.Size = New System.Drawing.Size(74, 19)
        Me.chb_m_ycp.TabIndex = 64
        Me.chb_m_ycp.Text = "易碎品"
        Me.chb_m_ycp.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(163, 86)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.TabIndex = 55
        Me.Label43.Text = "包装费"
        '
        'T_m_bzh
        '
        Me.T_m_bzh.Location = New System.Drawing.Point(225, 84)
        Me.T_m_bzh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_bzh.Name = "T_m_bzh"
        Me.T_m_bzh.Size = New System.Drawing.Size(84, 25)
        Me.T_m_bzh.TabIndex = 54
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(484, 89)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 15)
        Me.Label36.TabIndex = 53
        Me.Label36.Text = "代收金额"
        '
        'chb_m_qt
        '
        Me.chb_m_qt.AutoSize = True
        Me.chb_m_qt.Location = New System.Drawing.Point(576, 121)
        Me.chb_m_qt.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_qt.Name = "chb_m_qt"
        Me.chb_m_qt.Size = New System.Drawing.Size(59, 19)
        Me.chb_m_qt.TabIndex = 52
        Me.chb_m_qt.Text = "其它"
        Me.chb_m_qt.UseVisualStyleBackColor = True
        '
        'chb_m_fjjp
        '
        Me.chb_m_fjjp.AutoSize = True
        Me.chb_m_fjjp.Location = New System.Drawing.Point(404, 120)
        Me.chb_m_fjjp.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_fjjp.Name = "chb_m_fjjp"
        Me.chb_m_fjjp.Size = New System.Drawing.Size(89, 19)
        Me.chb_m_fjjp.TabIndex = 51
        Me.chb_m_fjjp.Text = "非禁寄品"
        Me.chb_m_fjjp.UseVisualStyleBackColor = True
        '
        'chb_m_wp
        '
        Me.chb_m_wp.AutoSize = True
        Me.chb_m_wp.Location = New System.Drawing.Point(507, 121)
        Me.chb_m_wp.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_wp.Name = "chb_m_wp"
        Me.chb_m_wp.Size = New System.Drawing.Size(59, 19)
        Me.chb_m_wp.TabIndex = 50
        Me.chb_m_wp.Text = "物品"
        Me.chb_m_wp.UseVisualStyleBackColor = True
        '
        'chb_m_wj
        '
        Me.chb_m_wj.AutoSize = True
        Me.chb_m_wj.Location = New System.Drawing.Point(332, 121)
        Me.chb_m_wj.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_wj.Name = "chb_m_wj"
        Me.chb_m_wj.Size = New System.Drawing.Size(59, 19)
        Me.chb_m_wj.TabIndex = 49
        Me.chb_m_wj.Text = "文件"
        Me.chb_m_wj.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 120)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 15)
        Me.Label41.TabIndex = 48
        Me.Label41.Text = "业务员"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 84)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 15)
        Me.Label40.TabIndex = 46
        Me.Label40.Text = "快递费"
        '
        'T_m_kdh
        '
        Me.T_m_kdh.Location = New System.Drawing.Point(87, 81)
        Me.T_m_kdh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_kdh.Name = "T_m_kdh"
        Me.T_m_kdh.Size = New System.Drawing.Size(72, 25)
        Me.T_m_kdh.TabIndex = 45
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(325, 54)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 15)
        Me.Label39.TabIndex = 44
        Me.Label39.Text = "体积"
        '
        'T_m_tj
        '
        Me.T_m_tj.Location = New System.Drawing.Point(372, 51)
        Me.T_m_tj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_tj.Name = "T_m_tj"
        Me.T_m_tj.Size = New System.Drawing.Size(101, 25)
        Me.T_m_tj.TabIndex = 43
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(488, 19)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 15)
        Me.Label38.TabIndex = 42
        Me.Label38.Text = "回单号"
        '
        'T_m_hdh
        '
        Me.T_m_hdh.Location = New System.Drawing.Point(556, 15)
        Me.T_m_hdh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_hdh.Name = "T_m_hdh"
        Me.T_m_hdh.Size = New System.Drawing.Size(88, 25)
        Me.T_m_hdh.TabIndex = 41
        '
        'Chb_m_qhd
        '
        Me.Chb_m_qhd.AutoSize = True
        Me.Chb_m_qhd.Location = New System.Drawing.Point(652, 19)
        Me.Chb_m_qhd.Margin = New System.Windows.Forms.Padding(4)
        Me.Chb_m_qhd.Name = "Chb_m_qhd"
        Me.Chb_m_qhd.Size = New System.Drawing.Size(74, 19)
        Me.Chb_m_qhd.TabIndex = 40
        Me.Chb_m_qhd.Text = "签回单"
        Me.Chb_m_qhd.UseVisualStyleBackColor = True
        '
        'Chb_m_dshk
        '
        Me.Chb_m_dshk.AutoSize = True
        Me.Chb_m_dshk.Location = New System.Drawing.Point(652, 88)
        Me.Chb_m_dshk.Margin = New System.Windows.Forms.Padding(4)
        Me.Chb_m_dshk.Name = "Chb_m_dshk"
        Me.Chb_m_dshk.Size = New System.Drawing.Size(89, 19)
        Me.Chb_m_dshk.TabIndex = 39
        Me.Chb_m_dshk.Text = "代收货款"
        Me.Chb_m_dshk.UseVisualStyleBackColor = True
        '
        'Chb_m_bj
        '
        Me.Chb_m_bj.AutoSize = True
        Me.Chb_m_bj.Location = New System.Drawing.Point(652, 52)
        Me.Chb_m_bj.Margin = New System.Windows.Forms.Padding(4)
        Me.Chb_m_bj.Name = "Chb_m_bj"
        Me.Chb_m_bj.Size = New System.Drawing.Size(59, 19)
        Me.Chb_m_bj.TabIndex = 38
        Me.Chb_m_bj.Text = "保价"
        Me.Chb_m_bj.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(169, 55)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 15)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "重量"
        '
        'T_m_zl
        '
        Me.T_m_zl.Location = New System.Drawing.Point(225, 51)
        Me.T_m_zl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_zl.Name = "T_m_zl"
        Me.T_m_zl.Size = New System.Drawing.Size(84, 25)
        Me.T_m_zl.TabIndex = 36
        '
        'T_m_dsje
        '
        Me.T_m_dsje.Location = New System.Drawing.Point(555, 84)
        Me.T_m_dsje.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_dsje.Name = "T_m_dsje"
        Me.T_m_dsje.Size = New System.Drawing.Size(88, 25)
        Me.T_m_dsje.TabIndex = 34
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(481, 55)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 15)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "保价金额"
        '
        'T_m_bjje
        '
        Me.T_m_bjje.Location = New System.Drawing.Point(556, 50)
        Me.T_m_bjje.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_bjje.Name = "T_m_bjje"
        Me.T_m_bjje.Size = New System.Drawing.Size(87, 25)
        Me.T_m_bjje.TabIndex = 32
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(1084, 48)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(149, 19)
        Me.CheckBox7.TabIndex = 30
        Me.CheckBox7.Text = "明细商品作为备注"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"重要物品，请联系本人签收！！！！！", "玻璃制品，小心轻放！！！", "重要文件，请速与收件人联系！！"})
        Me.ComboBox4.Location = New System.Drawing.Point(1080, 18)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBox4.TabIndex = 27
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripLabel4, Me.ToolStripSeparator7, Me.ToolStripLabel5, Me.ToolStripLabel6, Me.ToolStripSeparator4, Me.ToolStripButton10, Me.ToolStripSeparator30, Me.ToolStripButton49})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 313)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1278, 25)
        Me.ToolStrip2.TabIndex = 26
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel1.Text = "行数:"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel2.Text = "0"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel3.Text = "总数量:"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel4.Text = "0"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel5.Text = "总价钱:"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel6.Text = "0"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "删除当前行"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton49
        '
        Me.ToolStripButton49.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton49.Image = CType(resources.GetObject("ToolStripButton49.Image"), System.Drawing.Image)
        Me.ToolStripButton49.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton49.Name = "ToolStripButton49"
        Me.ToolStripButton49.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton49.Text = "设置是否显示订单明细模块"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(753, 19)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 15)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "卖家备注"
        '
        'T_m_mjbz
        '
        Me.T_m_mjbz.Location = New System.Drawing.Point(829, 15)
        Me.T_m_mjbz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_mjbz.Multiline = True
        Me.T_m_mjbz.Name = "T_m_mjbz"
        Me.T_m_mjbz.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_m_mjbz.Size = New System.Drawing.Size(241, 58)
        Me.T_m_mjbz.TabIndex = 23
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(28, 52)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 15)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "数量"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(753, 82)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 15)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "内件描述"
        '
        'T_m_njms
        '
        Me.T_m_njms.Location = New System.Drawing.Point(829, 81)
        Me.T_m_njms.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_njms.Multiline = True
        Me.T_m_njms.Name = "T_m_njms"
        Me.T_m_njms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_m_njms.Size = New System.Drawing.Size(241, 59)
        Me.T_m_njms.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(271, 16)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 15)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "买家ID"
        '
        'DataGridView1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(8, 149)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(1270, 155)
        Me.DataGridView1.TabIndex = 25
        '
        'T_m_sl
        '
        Me.T_m_sl.Location = New System.Drawing.Point(88, 50)
        Me.T_m_sl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_sl.Name = "T_m_sl"
        Me.T_m_sl.Size = New System.Drawing.Size(71, 25)
        Me.T_m_sl.TabIndex = 19
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 21)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "订单编号"
        '
        'T_m_mjid
        '
        Me.T_m_mjid.Location = New System.Drawing.Point(331, 16)
        Me.T_m_mjid.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_mjid.Name = "T_m_mjid"
        Me.T_m_mjid.Size = New System.Drawing.Size(143, 25)
        Me.T_m_mjid.TabIndex = 17
        '
        'T_m_ddbh
        '
        Me.T_m_ddbh.Location = New System.Drawing.Point(88, 15)
        Me.T_m_ddbh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_ddbh.Name = "T_m_ddbh"
        Me.T_m_ddbh.Size = New System.Drawing.Size(165, 25)
        Me.T_m_ddbh.TabIndex = 16
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1314, 799)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LinkLabel12)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Txt_tbmm)
        Me.TabPage3.Controls.Add(Me.Txt_tbzh)
        Me.TabPage3.Controls.Add(Me.TabControl2)
        Me.TabPage3.Controls.Add(Me.ComboBox6)
        Me.TabPage3.Controls.Add(Me.button14)
        Me.TabPage3.Controls.Add(Me.button10)
        Me.TabPage3.Controls.Add(Me.button16)
        Me.TabPage3.Controls.Add(Me.button17)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1306, 770)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "1.取淘宝订单信息"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Location = New System.Drawing.Point(685, 50)
        Me.LinkLabel12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(45, 15)
        Me.LinkLabel12.TabIndex = 84
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "保 存"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(392, 45)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 15)
        Me.Label34.TabIndex = 83
        Me.Label34.Text = "密码:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(32, 44)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 15)
        Me.Label33.TabIndex = 82
        Me.Label33.Text = "淘宝帐号:"
        '
        'Txt_tbmm
        '
        Me.Txt_tbmm.Location = New System.Drawing.Point(451, 39)
        Me.Txt_tbmm.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_tbmm.Name = "Txt_tbmm"
        Me.Txt_tbmm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_tbmm.Size = New System.Drawing.Size(229, 25)
        Me.Txt_tbmm.TabIndex = 81
        '
        'Txt_tbzh
        '
        Me.Txt_tbzh.Location = New System.Drawing.Point(119, 39)
        Me.Txt_tbzh.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_tbzh.Name = "Txt_tbzh"
        Me.Txt_tbzh.Size = New System.Drawing.Size(235, 25)
        Me.Txt_tbzh.TabIndex = 80
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Location = New System.Drawing.Point(4, 69)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1302, 695)
        Me.TabControl2.TabIndex = 79
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.WebBrowser1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "已卖出宝贝"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 4)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(1286, 658)
        Me.WebBrowser1.TabIndex = 29
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.Button1)
        Me.TabPage5.Controls.Add(Me.ComboBox1)
        Me.TabPage5.Controls.Add(Me.Button2)
        Me.TabPage5.Controls.Add(Me.WebBrowser2)
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "订单详细分析页"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1167, 4)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 29)
        Me.Button4.TabIndex = 89
        Me.Button4.Text = "取买家地址"
        Me.ToolTip1.SetToolTip(Me.Button4, "采集买家地址")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1031, 4)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 29)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "复制源码"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(845, 5)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 29)
        Me.Button1.TabIndex = 85
        Me.Button1.Text = "分析当前并复制HTML"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"http://trade.taobao.com/trade/itemlist/list_sold_items.htm?type=mytaobao&tracelog=newmcbb", "http://trade.taobao.com/trade/detail/trade_item_detail.htm?bizOrderId=176708" & _
                    "499513608", "https://login.taobao.com/member/login.jhtml"})
        Me.ComboBox1.Location = New System.Drawing.Point(109, 8)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(561, 23)
        Me.ComboBox1.TabIndex = 88
        Me.ComboBox1.Text = "http://trade.taobao.com/trade/itemlist/list_sold_items.htm?type=mytaobao&tracelog" & _
            "=newmcbb"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(680, 5)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(157, 29)
        Me.Button2.TabIndex = 87
        Me.Button2.Text = "1.打开网址"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser2.Location = New System.Drawing.Point(4, 42)
        Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScriptErrorsSuppressed = True
        Me.WebBrowser2.Size = New System.Drawing.Size(1283, 612)
        Me.WebBrowser2.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 15)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "淘宝订单地址:"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button6)
        Me.TabPage7.Controls.Add(Me.Button5)
        Me.TabPage7.Controls.Add(Me.RichTextBox1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "html"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(935, 4)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 29)
        Me.Button6.TabIndex = 86
        Me.Button6.Text = "复制选中文本"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1071, 4)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(128, 29)
        Me.Button5.TabIndex = 85
        Me.Button5.Text = "复制源码"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 38)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1260, 625)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.WebBrowser3)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "淘宝业务处理"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser3.Location = New System.Drawing.Point(4, 8)
        Me.WebBrowser3.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(1283, 651)
        Me.WebBrowser3.TabIndex = 31
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"http://trade.taobao.com/trade/itemlist/list_sold_items.htm?type=mytaobao&tracelog=newmcbb", "http://trade.taobao.com/trade/detail/trade_item_detail.htm?bizOrderId=176708" & _
                    "499513608", "https://login.taobao.com/member/login.jhtml"})
        Me.ComboBox6.Location = New System.Drawing.Point(119, 8)
        Me.ComboBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(561, 23)
        Me.ComboBox6.TabIndex = 77
        Me.ComboBox6.Text = "http://trade.taobao.com/trade/itemlist/list_sold_items.htm?type=mytaobao&tracelog" & _
            "=newmcbb"
        '
        'button14
        '
        Me.button14.Location = New System.Drawing.Point(905, 36)
        Me.button14.Margin = New System.Windows.Forms.Padding(4)
        Me.button14.Name = "button14"
        Me.button14.Size = New System.Drawing.Size(128, 29)
        Me.button14.TabIndex = 76
        Me.button14.Text = "复制源码"
        Me.button14.UseVisualStyleBackColor = True
        '
        'button10
        '
        Me.button10.Location = New System.Drawing.Point(904, 8)
        Me.button10.Margin = New System.Windows.Forms.Padding(4)
        Me.button10.Name = "button10"
        Me.button10.Size = New System.Drawing.Size(129, 29)
        Me.button10.TabIndex = 70
        Me.button10.Text = "2.采集开单数据"
        Me.button10.UseVisualStyleBackColor = True
        '
        'button16
        '
        Me.button16.Location = New System.Drawing.Point(739, 38)
        Me.button16.Margin = New System.Windows.Forms.Padding(4)
        Me.button16.Name = "button16"
        Me.button16.Size = New System.Drawing.Size(159, 29)
        Me.button16.TabIndex = 74
        Me.button16.Text = "自动输入帐号,密码"
        Me.button16.UseVisualStyleBackColor = True
        '
        'button17
        '
        Me.button17.Location = New System.Drawing.Point(739, 8)
        Me.button17.Margin = New System.Windows.Forms.Padding(4)
        Me.button17.Name = "button17"
        Me.button17.Size = New System.Drawing.Size(157, 29)
        Me.button17.TabIndex = 73
        Me.button17.Text = "1.打开订单网址"
        Me.button17.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(17, 14)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 15)
        Me.Label32.TabIndex = 72
        Me.Label32.Text = "淘宝订单地址:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ToolStrip4)
        Me.TabPage2.Controls.Add(Me.ToolStrip5)
        Me.TabPage2.Controls.Add(Me.DataGridView3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(1306, 770)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2.采集后明细"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel10, Me.ToolStripLabel9})
        Me.ToolStrip4.Location = New System.Drawing.Point(4, 741)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(1298, 25)
        Me.ToolStrip4.TabIndex = 41
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel10.Text = "行数:"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel9.Text = "0"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.AutoSize = False
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.ToolStripButton4, Me.ToolStripButton42, Me.ToolStripButton47, Me.ToolStripButton46, Me.ToolStripButton41, Me.ToolStripSeparator3, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripSeparator23, Me.ToolStripButton22, Me.ToolStripButton23, Me.ToolStripButton24, Me.ToolStripButton25, Me.ToolStripSeparator24, Me.ToolStripButton26, Me.ToolStripLabel19, Me.ToolStripComboBox2, Me.ToolStripLabel20, Me.ToolStripComboBox1, Me.ToolStripTextBox2, Me.ToolStripButton27, Me.ToolStripButton38})
        Me.ToolStrip5.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(1298, 50)
        Me.ToolStrip5.TabIndex = 40
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoSize = False
        Me.ToolStripButton7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton7.Text = "开单"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton7.ToolTipText = "开快递单\送货单-将当前的明细行转为开单数据" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton4.Text = "合并订单"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton4.ToolTipText = "合并买家多个订单开快递单"
        '
        'ToolStripButton42
        '
        Me.ToolStripButton42.Image = CType(resources.GetObject("ToolStripButton42.Image"), System.Drawing.Image)
        Me.ToolStripButton42.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton42.Text = "批量生成"
        Me.ToolStripButton42.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton42.ToolTipText = "对选中的行,自动生成快递单，生成后请在快递单查询中查看"
        '
        'ToolStripButton47
        '
        Me.ToolStripButton47.Image = CType(resources.GetObject("ToolStripButton47.Image"), System.Drawing.Image)
        Me.ToolStripButton47.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton47.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton47.Name = "ToolStripButton47"
        Me.ToolStripButton47.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton47.Text = "打印快递单"
        Me.ToolStripButton47.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton47.ToolTipText = "对已生成的快递单进行打印；只打印快递单，不新增-多选可连打 快递单"
        '
        'ToolStripButton46
        '
        Me.ToolStripButton46.Image = CType(resources.GetObject("ToolStripButton46.Image"), System.Drawing.Image)
        Me.ToolStripButton46.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton46.Name = "ToolStripButton46"
        Me.ToolStripButton46.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton46.Text = "打印出货单"
        Me.ToolStripButton46.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton46.ToolTipText = "--对当前选中行打印一张发货单"
        '
        'ToolStripButton41
        '
        Me.ToolStripButton41.Image = CType(resources.GetObject("ToolStripButton41.Image"), System.Drawing.Image)
        Me.ToolStripButton41.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton41.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton41.Text = "生成并打印"
        Me.ToolStripButton41.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton41.ToolTipText = "批量生成并打印快递单-多选可连打 快递单"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton8.Text = "全选"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton9.Size = New System.Drawing.Size(58, 47)
        Me.ToolStripButton9.Text = "删除行"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton22.Text = "订单"
        Me.ToolStripButton22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton22.ToolTipText = "订单详情"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton23.Text = "买家"
        Me.ToolStripButton23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton23.ToolTipText = "买家联系"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton24.Text = "发货"
        Me.ToolStripButton24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton24.ToolTipText = "发货处理"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton25.Text = "物流"
        Me.ToolStripButton25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton25.ToolTipText = "查询物流"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton26.Text = "导出"
        Me.ToolStripButton26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton26.ToolTipText = "导出数据"
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripLabel19.Text = "筛选:"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Items.AddRange(New Object() {"所有数据", "未发货", "已发货", "未确认收货", "已确认收货", "已取消", "待确认收货", "退款成功"})
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(105, 50)
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripLabel20.Text = "查找:"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(80, 50)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 50)
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton27.Text = "搜索"
        Me.ToolStripButton27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.Image = CType(resources.GetObject("ToolStripButton38.Image"), System.Drawing.Image)
        Me.ToolStripButton38.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton38.Text = "刷新"
        Me.ToolStripButton38.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DataGridView3
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(5, 58)
        Me.DataGridView3.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowTemplate.Height = 23
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(1293, 675)
        Me.DataGridView3.TabIndex = 32
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1306, 770)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "3.快递单打印"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(13, 111)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1277, 647)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 176
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "选择合适的模板后，请点 设为默认  保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点击关闭样图")
        Me.PictureBox4.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.yy2y
        Me.PictureBox1.Location = New System.Drawing.Point(597, 252)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 175
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton36, Me.ToolStripSeparator10, Me.ToolStripButton12, Me.ToolStripButton28, Me.ToolStripSeparator9, Me.ToolStripButton11, Me.ToolStripSeparator8, Me.ToolStripButton56, Me.ToolStripButton17, Me.ToolStripButton40, Me.ToolStripSeparator11, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripSeparator29, Me.ToolStripButton33, Me.ToolStripButton34, Me.ToolStripButton55, Me.ToolStripButton39, Me.ToolStripSeparator13, Me.ToolStripButton35, Me.ToolStripButton6, Me.ToolStripButton18, Me.ToolStripSeparator19, Me.Label46})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1298, 55)
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton36.Text = "清空当前录入窗口"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton12.Text = "保存并打印当前快递单"
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton28.Text = "保存当前快递单"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton11.Text = "重置为新增状态"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton56
        '
        Me.ToolStripButton56.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton56.Font = New System.Drawing.Font("宋体", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton56.Image = CType(resources.GetObject("ToolStripButton56.Image"), System.Drawing.Image)
        Me.ToolStripButton56.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton56.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton56.Name = "ToolStripButton56"
        Me.ToolStripButton56.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton56.Text = "导入"
        Me.ToolStripButton56.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton56.ToolTipText = "选择批量导入要开单的数据"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton17.Text = "保存并打印出货单"
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton40.Image = CType(resources.GetObject("ToolStripButton40.Image"), System.Drawing.Image)
        Me.ToolStripButton40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton40.Text = "查询已开单据"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton29.Text = "首张单据"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = CType(resources.GetObject("ToolStripButton30.Image"), System.Drawing.Image)
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton30.Text = "上一张单据"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton31.Text = "下一张单据"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton32.Text = "最后单据"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton33.Text = "删除当前单据"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton34.Image = CType(resources.GetObject("ToolStripButton34.Image"), System.Drawing.Image)
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton34.Text = "复制当前单据生成新的单据并进入新增状态"
        '
        'ToolStripButton55
        '
        Me.ToolStripButton55.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton55.Image = CType(resources.GetObject("ToolStripButton55.Image"), System.Drawing.Image)
        Me.ToolStripButton55.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton55.Name = "ToolStripButton55"
        Me.ToolStripButton55.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton55.Text = "客户资料"
        Me.ToolStripButton55.ToolTipText = "编辑客户资料"
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton39.Image = CType(resources.GetObject("ToolStripButton39.Image"), System.Drawing.Image)
        Me.ToolStripButton39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton39.Text = "批量导入开单数据(天猫查询导出格式)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.Image = CType(resources.GetObject("ToolStripButton35.Image"), System.Drawing.Image)
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton35.Text = "编辑单据打印模板"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton6.Text = "帮助视频"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton18.Text = "关闭当前窗口"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 55)
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(81, 52)
        Me.Label46.Text = "正在新增..."
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.ToolStrip7)
        Me.TabPage12.Controls.Add(Me.ToolStrip8)
        Me.TabPage12.Controls.Add(Me.DataGridView5)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage12.Size = New System.Drawing.Size(1306, 770)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "快递单查询"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'ToolStrip7
        '
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripSeparator1, Me.ToolStripButton16, Me.ToolStripSeparator5, Me.ToolStripButton14, Me.ToolStripSeparator12, Me.ToolStripButton15, Me.ToolStripSeparator20, Me.ToolStripButton43, Me.ToolStripSeparator15, Me.ToolStripButton21, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator14, Me.ToolStripLabel14, Me.ToolStripComboBox5, Me.ToolStripLabel13, Me.ToolStripComboBox4, Me.ToolStripTextBox1, Me.ToolStripButton1, Me.ToolStripSeparator16, Me.ToolStripButton3, Me.ToolStripSeparator17})
        Me.ToolStrip7.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(1298, 51)
        Me.ToolStrip7.TabIndex = 33
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton13.Text = "打开"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton13.ToolTipText = "打开快递单"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(88, 48)
        Me.ToolStripButton16.Text = "打印快递单"
        Me.ToolStripButton16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton16.ToolTipText = "打印-多选可连打 快递单"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(88, 48)
        Me.ToolStripButton14.Text = "打印出货单"
        Me.ToolStripButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton15.Text = "全选"
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.Image = CType(resources.GetObject("ToolStripButton43.Image"), System.Drawing.Image)
        Me.ToolStripButton43.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton43.Size = New System.Drawing.Size(58, 48)
        Me.ToolStripButton43.Text = "删除行"
        Me.ToolStripButton43.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton43.ToolTipText = "删除当前行"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(73, 48)
        Me.ToolStripButton21.Text = "订单详情"
        Me.ToolStripButton21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(73, 48)
        Me.ToolStripButton19.Text = "买家联系"
        Me.ToolStripButton19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton19.ToolTipText = "与买家联系"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton20.Text = "发货"
        Me.ToolStripButton20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton20.ToolTipText = "淘宝发货处理"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton5.Text = "物流"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton5.ToolTipText = "查询当前行物流"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton2.Text = "导出"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "导出数据到EXCEL"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(73, 48)
        Me.ToolStripLabel14.Text = "快速筛选:"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.Items.AddRange(New Object() {"所有数据", "未打印", "已打印", "未打发货单", "已打发货单"})
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(132, 51)
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(73, 48)
        Me.ToolStripLabel13.Text = "查找项目:"
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(132, 51)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 51)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(43, 48)
        Me.ToolStripButton1.Text = "搜索"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(73, 48)
        Me.ToolStripButton3.Text = "刷新数据"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.ToolStripLabel8, Me.ToolStripSeparator21, Me.ToolStripLabel17, Me.ToolStripLabel18, Me.ToolStripSeparator22, Me.ToolStripLabel15, Me.ToolStripLabel16})
        Me.ToolStrip8.Location = New System.Drawing.Point(4, 741)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1298, 25)
        Me.ToolStrip8.TabIndex = 35
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel7.Text = "行数:"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel8.Text = "0"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel17.Text = "明细总数量:"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel18.Text = "0"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel15.Text = "明细总价格:"
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel16.Text = "0"
        '
        'DataGridView5
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(-1, 60)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(1371, 669)
        Me.DataGridView5.TabIndex = 34
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ToolStrip3)
        Me.TabPage6.Controls.Add(Me.ToolStrip6)
        Me.TabPage6.Controls.Add(Me.DataGridView6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1306, 770)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "快递单批量导入"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton50, Me.ToolStripButton51, Me.ToolStripSeparator18, Me.ToolStripButton44, Me.ToolStripSeparator27, Me.ToolStripButton45, Me.ToolStripSeparator28, Me.ToolStripLabel11, Me.ToolStripComboBox3, Me.ToolStripButton37, Me.ToolStripSeparator25, Me.ToolStripButton48, Me.ToolStripLabel12, Me.ToolStripComboBox6, Me.ToolStripButton53, Me.ToolStripButton52, Me.ToolStripSeparator26, Me.ToolStripButton54})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1306, 50)
        Me.ToolStrip3.TabIndex = 36
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButton50
        '
        Me.ToolStripButton50.Image = CType(resources.GetObject("ToolStripButton50.Image"), System.Drawing.Image)
        Me.ToolStripButton50.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton50.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton50.Name = "ToolStripButton50"
        Me.ToolStripButton50.Size = New System.Drawing.Size(103, 47)
        Me.ToolStripButton50.Text = "选择导入数据"
        Me.ToolStripButton50.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton50.ToolTipText = "选择批量导入要开单的数据(天猫，普通店铺查询导出格式)"
        '
        'ToolStripButton51
        '
        Me.ToolStripButton51.Image = CType(resources.GetObject("ToolStripButton51.Image"), System.Drawing.Image)
        Me.ToolStripButton51.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton51.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton51.Name = "ToolStripButton51"
        Me.ToolStripButton51.Size = New System.Drawing.Size(103, 47)
        Me.ToolStripButton51.Text = "开始导入数据"
        Me.ToolStripButton51.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton44
        '
        Me.ToolStripButton44.Image = CType(resources.GetObject("ToolStripButton44.Image"), System.Drawing.Image)
        Me.ToolStripButton44.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton44.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton44.Name = "ToolStripButton44"
        Me.ToolStripButton44.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton44.Text = "全选"
        Me.ToolStripButton44.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton45
        '
        Me.ToolStripButton45.Image = CType(resources.GetObject("ToolStripButton45.Image"), System.Drawing.Image)
        Me.ToolStripButton45.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton45.Name = "ToolStripButton45"
        Me.ToolStripButton45.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton45.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton45.Text = "删除当前行"
        Me.ToolStripButton45.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(69, 47)
        Me.ToolStripLabel11.Text = "订单状态"
        '
        'ToolStripComboBox3
        '
        Me.ToolStripComboBox3.Items.AddRange(New Object() {"卖家已发货，等待买家确认", "买家已付款，等待卖家发货", "交易成功", "交易关闭", "全部", ""})
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(159, 50)
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.Image = CType(resources.GetObject("ToolStripButton37.Image"), System.Drawing.Image)
        Me.ToolStripButton37.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton37.Text = "开始查找"
        Me.ToolStripButton37.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton48
        '
        Me.ToolStripButton48.Image = CType(resources.GetObject("ToolStripButton48.Image"), System.Drawing.Image)
        Me.ToolStripButton48.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton48.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton48.Name = "ToolStripButton48"
        Me.ToolStripButton48.Size = New System.Drawing.Size(103, 47)
        Me.ToolStripButton48.Text = "选择导入数据"
        Me.ToolStripButton48.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton48.ToolTipText = "仅导入淘宝地址格式（EXCEL）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "excel表格格式如下:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "地址" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "李生 ，13800000001" & _
            " ， ，江苏省 苏州市 示例区 示例路1号示例大厦" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "王生 ，13800000002 ， 020-00000000，江苏省 苏州市 示例区 示例路1号示例大厦"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripLabel12.Text = "格式:"
        '
        'ToolStripComboBox6
        '
        Me.ToolStripComboBox6.Items.AddRange(New Object() {"赵** ，1300**0000 ，0000-000**0， 安徽省 宿州市 泗县 安徽省泗县***，234300", "钱*，1300*****00，上海 上海市 闵行区 示例路1**********，315300", "重庆重庆市南岸区示例街示**小区，400030，孙*明， 13000**000"})
        Me.ToolStripComboBox6.Name = "ToolStripComboBox6"
        Me.ToolStripComboBox6.Size = New System.Drawing.Size(265, 50)
        Me.ToolStripComboBox6.Text = "赵** ，1300**0000 ，0000-000**0， 安徽省 宿州市 泗县 安徽省泗县***，234300"
        '
        'ToolStripButton53
        '
        Me.ToolStripButton53.AutoSize = False
        Me.ToolStripButton53.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.ToolStripButton53.Image = CType(resources.GetObject("ToolStripButton53.Image"), System.Drawing.Image)
        Me.ToolStripButton53.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton53.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton53.Name = "ToolStripButton53"
        Me.ToolStripButton53.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton53.Text = "开单"
        Me.ToolStripButton53.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton53.ToolTipText = "开快递单\送货单-将当前的明细行转为开单数据" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripButton52
        '
        Me.ToolStripButton52.Image = CType(resources.GetObject("ToolStripButton52.Image"), System.Drawing.Image)
        Me.ToolStripButton52.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton52.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton52.Name = "ToolStripButton52"
        Me.ToolStripButton52.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton52.Text = "批量生成"
        Me.ToolStripButton52.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton52.ToolTipText = "对选中的行,自动生成快递单，生成后请在快递单查询中查看"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 50)
        '
        'ToolStripButton54
        '
        Me.ToolStripButton54.Image = CType(resources.GetObject("ToolStripButton54.Image"), System.Drawing.Image)
        Me.ToolStripButton54.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton54.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton54.Name = "ToolStripButton54"
        Me.ToolStripButton54.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton54.Text = "导出"
        Me.ToolStripButton54.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton54.ToolTipText = "导出数据到EXCEL"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel21, Me.ToolStripLabel22, Me.ToolStripSeparator33, Me.ToolStripLabel23, Me.ToolStripLabel24, Me.ToolStripSeparator34, Me.ToolStripLabel25, Me.ToolStripLabel26})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 745)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(1306, 25)
        Me.ToolStrip6.TabIndex = 38
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel21.Text = "行数:"
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel22.Text = "0"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel23.Text = "明细总数量:"
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel24.Text = "0"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel25.Text = "明细总价格:"
        '
        'ToolStripLabel26
        '
        Me.ToolStripLabel26.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel26.Name = "ToolStripLabel26"
        Me.ToolStripLabel26.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel26.Text = "0"
        '
        'DataGridView6
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Location = New System.Drawing.Point(0, 54)
        Me.DataGridView6.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.RowTemplate.Height = 23
        Me.DataGridView6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView6.Size = New System.Drawing.Size(1369, 675)
        Me.DataGridView6.TabIndex = 37
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'frm_express
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ClientSize = New System.Drawing.Size(1325, 804)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_express"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递单"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
