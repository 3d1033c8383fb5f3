Partial Class frm_expressnew
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_expressnew))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.T_j_zjh = New System.Windows.Forms.TextBox()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.T_j_gj = New System.Windows.Forms.TextBox()
        Me.T_j_zip = New System.Windows.Forms.TextBox()
        Me.T_j_phone = New System.Windows.Forms.TextBox()
        Me.T_j_xs = New System.Windows.Forms.TextBox()
        Me.T_j_mobile = New System.Windows.Forms.TextBox()
        Me.T_j_qz = New System.Windows.Forms.TextBox()
        Me.T_j_address = New System.Windows.Forms.TextBox()
        Me.T_j_dwmc = New System.Windows.Forms.TextBox()
        Me.T_j_sf = New System.Windows.Forms.TextBox()
        Me.T_j_name = New System.Windows.Forms.TextBox()
        Me.Chk_qsdxtz = New System.Windows.Forms.CheckBox()
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.T_s_gj = New System.Windows.Forms.TextBox()
        Me.T_s_zip = New System.Windows.Forms.TextBox()
        Me.T_s_phone = New System.Windows.Forms.TextBox()
        Me.T_s_xs = New System.Windows.Forms.TextBox()
        Me.T_s_mobile = New System.Windows.Forms.TextBox()
        Me.T_s_qz = New System.Windows.Forms.TextBox()
        Me.T_s_address = New System.Windows.Forms.TextBox()
        Me.T_s_dwmc = New System.Windows.Forms.TextBox()
        Me.T_s_sh = New System.Windows.Forms.TextBox()
        Me.T_s_name = New System.Windows.Forms.TextBox()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Com_kdmb = New System.Windows.Forms.ComboBox()
        Me.Com_jsfs = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_m_yjzh = New System.Windows.Forms.TextBox()
        Me.T_m_ydh = New System.Windows.Forms.TextBox()
        Me.Chb_m_sfyj = New System.Windows.Forms.CheckBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Chk_dyfjsj = New System.Windows.Forms.CheckBox()
        Me.Chk_dymjpz = New System.Windows.Forms.CheckBox()
        Me.Chk_dyfjrqm = New System.Windows.Forms.CheckBox()
        Me.Chk_dyspsl = New System.Windows.Forms.CheckBox()
        Me.Chk_dyspmc = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.T_m_ywy = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chb_m_jj = New System.Windows.Forms.CheckBox()
        Me.chb_m_ycp = New System.Windows.Forms.CheckBox()
        Me.T_m_bzh = New System.Windows.Forms.TextBox()
        Me.chb_m_qt = New System.Windows.Forms.CheckBox()
        Me.chb_m_fjjp = New System.Windows.Forms.CheckBox()
        Me.chb_m_wp = New System.Windows.Forms.CheckBox()
        Me.chb_m_wj = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_m_kdh = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_m_tj = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_m_hdh = New System.Windows.Forms.TextBox()
        Me.Chb_m_qhd = New System.Windows.Forms.CheckBox()
        Me.Chb_m_dshk = New System.Windows.Forms.CheckBox()
        Me.Chb_m_bj = New System.Windows.Forms.CheckBox()
        Me.T_m_zl = New System.Windows.Forms.TextBox()
        Me.T_m_dsje = New System.Windows.Forms.TextBox()
        Me.T_m_bjje = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.T_m_mjbz = New System.Windows.Forms.TextBox()
        Me.T_m_njms = New System.Windows.Forms.TextBox()
        Me.T_m_sl = New System.Windows.Forms.TextBox()
        Me.T_m_mjid = New System.Windows.Forms.TextBox()
        Me.T_m_ddbh = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton55 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label46 = New System.Windows.Forms.ToolStripLabel()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(419, 133)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 142
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "设置是否显示寄件人模块")
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Location = New System.Drawing.Point(239, 138)
        Me.LinkLabel13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel13.TabIndex = 135
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "编辑寄件人"
        '
        'T_j_zjh
        '
        Me.T_j_zjh.Location = New System.Drawing.Point(283, 96)
        Me.T_j_zjh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_zjh.Name = "T_j_zjh"
        Me.T_j_zjh.Size = New System.Drawing.Size(257, 25)
        Me.T_j_zjh.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.T_j_zjh, "证件号")
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(329, 138)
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
        Me.LinkLabel2.Location = New System.Drawing.Point(374, 138)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel2.TabIndex = 15
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "保存"
        Me.LinkLabel2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(164, 138)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "设为默认"
        '
        'DataGridView4
        '
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(155, 196)
        Me.DataGridView4.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowTemplate.Height = 23
        Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView4.Size = New System.Drawing.Size(524, 132)
        Me.DataGridView4.TabIndex = 135
        Me.DataGridView4.Visible = False
        '
        'T_j_gj
        '
        Me.T_j_gj.Location = New System.Drawing.Point(43, 270)
        Me.T_j_gj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_gj.Name = "T_j_gj"
        Me.T_j_gj.Size = New System.Drawing.Size(99, 25)
        Me.T_j_gj.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.T_j_gj, "寄件人国家")
        '
        'T_j_zip
        '
        Me.T_j_zip.Location = New System.Drawing.Point(283, 417)
        Me.T_j_zip.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_zip.Name = "T_j_zip"
        Me.T_j_zip.Size = New System.Drawing.Size(136, 25)
        Me.T_j_zip.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.T_j_zip, "寄件人邮编")
        '
        'T_j_phone
        '
        Me.T_j_phone.Location = New System.Drawing.Point(412, 265)
        Me.T_j_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_phone.Name = "T_j_phone"
        Me.T_j_phone.Size = New System.Drawing.Size(131, 25)
        Me.T_j_phone.TabIndex = 10
        '
        'T_j_xs
        '
        Me.T_j_xs.Location = New System.Drawing.Point(288, 205)
        Me.T_j_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_xs.Name = "T_j_xs"
        Me.T_j_xs.Size = New System.Drawing.Size(151, 25)
        Me.T_j_xs.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.T_j_xs, "寄件人市县")
        '
        'T_j_mobile
        '
        Me.T_j_mobile.Location = New System.Drawing.Point(260, 265)
        Me.T_j_mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_mobile.Name = "T_j_mobile"
        Me.T_j_mobile.Size = New System.Drawing.Size(144, 25)
        Me.T_j_mobile.TabIndex = 9
        '
        'T_j_qz
        '
        Me.T_j_qz.Location = New System.Drawing.Point(447, 206)
        Me.T_j_qz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_qz.Name = "T_j_qz"
        Me.T_j_qz.Size = New System.Drawing.Size(96, 25)
        Me.T_j_qz.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.T_j_qz, "寄件人区镇")
        '
        'T_j_address
        '
        Me.T_j_address.Location = New System.Drawing.Point(101, 234)
        Me.T_j_address.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_address.Name = "T_j_address"
        Me.T_j_address.Size = New System.Drawing.Size(442, 25)
        Me.T_j_address.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.T_j_address, "寄件人地址")
        '
        'T_j_dwmc
        '
        Me.T_j_dwmc.Location = New System.Drawing.Point(155, 171)
        Me.T_j_dwmc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_dwmc.Name = "T_j_dwmc"
        Me.T_j_dwmc.Size = New System.Drawing.Size(220, 25)
        Me.T_j_dwmc.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.T_j_dwmc, "寄件人公司名称")
        '
        'T_j_sf
        '
        Me.T_j_sf.Location = New System.Drawing.Point(142, 204)
        Me.T_j_sf.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_sf.Name = "T_j_sf"
        Me.T_j_sf.Size = New System.Drawing.Size(138, 25)
        Me.T_j_sf.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.T_j_sf, "寄件人省份")
        '
        'T_j_name
        '
        Me.T_j_name.Location = New System.Drawing.Point(431, 169)
        Me.T_j_name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_j_name.Name = "T_j_name"
        Me.T_j_name.Size = New System.Drawing.Size(101, 25)
        Me.T_j_name.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.T_j_name, "寄件人")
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
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.Location = New System.Drawing.Point(233, 325)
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
        Me.LinkLabel8.Location = New System.Drawing.Point(308, 325)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel8.TabIndex = 134
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "编辑客户"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(393, 325)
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
        Me.LinkLabel5.Location = New System.Drawing.Point(158, 325)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel5.TabIndex = 16
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "选择客户"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(444, 325)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel4.TabIndex = 2
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "设为默认"
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(155, 372)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(524, 131)
        Me.DataGridView2.TabIndex = 133
        Me.DataGridView2.Visible = False
        '
        'T_s_gj
        '
        Me.T_s_gj.Location = New System.Drawing.Point(14, 459)
        Me.T_s_gj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_gj.Name = "T_s_gj"
        Me.T_s_gj.Size = New System.Drawing.Size(106, 25)
        Me.T_s_gj.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.T_s_gj, "收件人国家")
        '
        'T_s_zip
        '
        Me.T_s_zip.Location = New System.Drawing.Point(157, 459)
        Me.T_s_zip.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_zip.Name = "T_s_zip"
        Me.T_s_zip.Size = New System.Drawing.Size(120, 25)
        Me.T_s_zip.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.T_s_zip, "收件人邮编")
        '
        'T_s_phone
        '
        Me.T_s_phone.Location = New System.Drawing.Point(396, 443)
        Me.T_s_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_phone.Name = "T_s_phone"
        Me.T_s_phone.Size = New System.Drawing.Size(136, 25)
        Me.T_s_phone.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.T_s_phone, "收件人电话")
        '
        'T_s_xs
        '
        Me.T_s_xs.Location = New System.Drawing.Point(269, 381)
        Me.T_s_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_xs.Name = "T_s_xs"
        Me.T_s_xs.Size = New System.Drawing.Size(119, 25)
        Me.T_s_xs.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.T_s_xs, "收件人市县")
        '
        'T_s_mobile
        '
        Me.T_s_mobile.Location = New System.Drawing.Point(260, 443)
        Me.T_s_mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_mobile.Name = "T_s_mobile"
        Me.T_s_mobile.Size = New System.Drawing.Size(128, 25)
        Me.T_s_mobile.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.T_s_mobile, "收件人手机")
        '
        'T_s_qz
        '
        Me.T_s_qz.Location = New System.Drawing.Point(396, 381)
        Me.T_s_qz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_qz.Name = "T_s_qz"
        Me.T_s_qz.Size = New System.Drawing.Size(136, 25)
        Me.T_s_qz.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.T_s_qz, "收件人区镇")
        '
        'T_s_address
        '
        Me.T_s_address.Location = New System.Drawing.Point(101, 410)
        Me.T_s_address.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_address.Name = "T_s_address"
        Me.T_s_address.Size = New System.Drawing.Size(431, 25)
        Me.T_s_address.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.T_s_address, "收件人地址")
        '
        'T_s_dwmc
        '
        Me.T_s_dwmc.Location = New System.Drawing.Point(155, 344)
        Me.T_s_dwmc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_dwmc.Name = "T_s_dwmc"
        Me.T_s_dwmc.Size = New System.Drawing.Size(233, 25)
        Me.T_s_dwmc.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.T_s_dwmc, "收件人公司名称")
        '
        'T_s_sh
        '
        Me.T_s_sh.Location = New System.Drawing.Point(155, 381)
        Me.T_s_sh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_sh.Name = "T_s_sh"
        Me.T_s_sh.Size = New System.Drawing.Size(106, 25)
        Me.T_s_sh.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.T_s_sh, "收件人省份")
        '
        'T_s_name
        '
        Me.T_s_name.Location = New System.Drawing.Point(431, 345)
        Me.T_s_name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_s_name.Name = "T_s_name"
        Me.T_s_name.Size = New System.Drawing.Size(112, 25)
        Me.T_s_name.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.T_s_name, "收件人")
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
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.LinkLabel14)
        Me.GroupBox4.Controls.Add(Me.T_j_zjh)
        Me.GroupBox4.Controls.Add(Me.T_s_gj)
        Me.GroupBox4.Controls.Add(Me.T_m_ywy)
        Me.GroupBox4.Controls.Add(Me.LinkLabel7)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.LinkLabel10)
        Me.GroupBox4.Controls.Add(Me.Chk_qsdxtz)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.LinkLabel6)
        Me.GroupBox4.Controls.Add(Me.Com_kdmb)
        Me.GroupBox4.Controls.Add(Me.T_j_zip)
        Me.GroupBox4.Controls.Add(Me.T_j_gj)
        Me.GroupBox4.Controls.Add(Me.Com_jsfs)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.T_m_mjbz)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.T_m_zl)
        Me.GroupBox4.Controls.Add(Me.T_m_bzh)
        Me.GroupBox4.Controls.Add(Me.chb_m_jj)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.T_m_yjzh)
        Me.GroupBox4.Controls.Add(Me.T_s_zip)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.T_m_dsje)
        Me.GroupBox4.Controls.Add(Me.T_m_tj)
        Me.GroupBox4.Controls.Add(Me.T_m_ydh)
        Me.GroupBox4.Controls.Add(Me.Chb_m_sfyj)
        Me.GroupBox4.Controls.Add(Me.T_m_hdh)
        Me.GroupBox4.Controls.Add(Me.T_m_bjje)
        Me.GroupBox4.Controls.Add(Me.chb_m_ycp)
        Me.GroupBox4.Controls.Add(Me.chb_m_wj)
        Me.GroupBox4.Controls.Add(Me.T_m_ddbh)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Chb_m_qhd)
        Me.GroupBox4.Controls.Add(Me.LinkLabel3)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.chb_m_qt)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Chb_m_bj)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.chb_m_fjjp)
        Me.GroupBox4.Controls.Add(Me.chb_m_wp)
        Me.GroupBox4.Controls.Add(Me.Chb_m_dshk)
        Me.GroupBox4.Controls.Add(Me.T_m_mjid)
        Me.GroupBox4.Location = New System.Drawing.Point(1005, 26)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(195, 568)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "打印选项"
        Me.GroupBox4.Visible = False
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
        Me.LinkLabel7.Location = New System.Drawing.Point(594, 96)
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
        Me.ToolTip1.SetToolTip(Me.Com_jsfs, "结算方式")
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
        Me.GroupBox6.BackgroundImage = CType(resources.GetObject("GroupBox6.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.LinkLabel11)
        Me.GroupBox6.Controls.Add(Me.LinkLabel9)
        Me.GroupBox6.Controls.Add(Me.LinkLabel2)
        Me.GroupBox6.Controls.Add(Me.LinkLabel13)
        Me.GroupBox6.Controls.Add(Me.LinkLabel8)
        Me.GroupBox6.Controls.Add(Me.LinkLabel5)
        Me.GroupBox6.Controls.Add(Me.LinkLabel15)
        Me.GroupBox6.Controls.Add(Me.DataGridView4)
        Me.GroupBox6.Controls.Add(Me.DataGridView2)
        Me.GroupBox6.Controls.Add(Me.GroupBox4)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.T_j_qz)
        Me.GroupBox6.Controls.Add(Me.T_j_xs)
        Me.GroupBox6.Controls.Add(Me.T_j_address)
        Me.GroupBox6.Controls.Add(Me.T_j_phone)
        Me.GroupBox6.Controls.Add(Me.LinkLabel4)
        Me.GroupBox6.Controls.Add(Me.T_s_phone)
        Me.GroupBox6.Controls.Add(Me.LinkLabel1)
        Me.GroupBox6.Controls.Add(Me.T_j_mobile)
        Me.GroupBox6.Controls.Add(Me.T_s_mobile)
        Me.GroupBox6.Controls.Add(Me.T_s_xs)
        Me.GroupBox6.Controls.Add(Me.T_s_qz)
        Me.GroupBox6.Controls.Add(Me.T_j_sf)
        Me.GroupBox6.Controls.Add(Me.T_j_name)
        Me.GroupBox6.Controls.Add(Me.T_s_address)
        Me.GroupBox6.Controls.Add(Me.T_j_dwmc)
        Me.GroupBox6.Controls.Add(Me.T_s_sh)
        Me.GroupBox6.Controls.Add(Me.T_m_kdh)
        Me.GroupBox6.Controls.Add(Me.T_s_name)
        Me.GroupBox6.Controls.Add(Me.ComboBox4)
        Me.GroupBox6.Controls.Add(Me.T_s_dwmc)
        Me.GroupBox6.Controls.Add(Me.T_m_njms)
        Me.GroupBox6.Controls.Add(Me.T_m_sl)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 63)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(1196, 623)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "顺丰"
        '
        'T_m_ywy
        '
        Me.T_m_ywy.FormattingEnabled = True
        Me.T_m_ywy.Items.AddRange(New Object() {"重要物品，请联系本人签收！！！！！", "玻璃制品，小心轻放！！！", "重要文件，请速与收件人联系！！"})
        Me.T_m_ywy.Location = New System.Drawing.Point(25, 225)
        Me.T_m_ywy.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_ywy.Name = "T_m_ywy"
        Me.T_m_ywy.Size = New System.Drawing.Size(223, 23)
        Me.T_m_ywy.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.T_m_ywy, "业务员")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(38, 198)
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
        Me.chb_m_jj.Location = New System.Drawing.Point(137, 121)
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
        Me.chb_m_ycp.Location = New System.Drawing.Point(38, 121)
        Me.chb_m_ycp.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_ycp.Name = "chb_m_ycp"
        Me.chb_m_ycp.Size = New System.Drawing.Size(74, 19)
        Me.chb_m_ycp.TabIndex = 64
        Me.chb_m_ycp.Text = "易碎品"
        Me.chb_m_ycp.UseVisualStyleBackColor = True
        '
        'T_m_bzh
        '
        Me.T_m_bzh.Location = New System.Drawing.Point(172, 270)
        Me.T_m_bzh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_bzh.Name = "T_m_bzh"
        Me.T_m_bzh.Size = New System.Drawing.Size(84, 25)
        Me.T_m_bzh.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.T_m_bzh, "包装费")
        '
        'chb_m_qt
        '
        Me.chb_m_qt.AutoSize = True
        Me.chb_m_qt.Location = New System.Drawing.Point(333, 390)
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
        Me.chb_m_fjjp.Location = New System.Drawing.Point(217, 324)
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
        Me.chb_m_wp.Location = New System.Drawing.Point(259, 361)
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
        Me.chb_m_wj.Location = New System.Drawing.Point(343, 355)
        Me.chb_m_wj.Margin = New System.Windows.Forms.Padding(4)
        Me.chb_m_wj.Name = "chb_m_wj"
        Me.chb_m_wj.Size = New System.Drawing.Size(59, 19)
        Me.chb_m_wj.TabIndex = 49
        Me.chb_m_wj.Text = "文件"
        Me.chb_m_wj.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(140, 332)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 15)
        Me.Label40.TabIndex = 46
        Me.Label40.Text = "快递费"
        '
        'T_m_kdh
        '
        Me.T_m_kdh.Location = New System.Drawing.Point(506, 86)
        Me.T_m_kdh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_kdh.Name = "T_m_kdh"
        Me.T_m_kdh.Size = New System.Drawing.Size(280, 25)
        Me.T_m_kdh.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.T_m_kdh, "快递单号")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(365, 170)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 15)
        Me.Label39.TabIndex = 44
        Me.Label39.Text = "体积"
        '
        'T_m_tj
        '
        Me.T_m_tj.Location = New System.Drawing.Point(259, 258)
        Me.T_m_tj.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_tj.Name = "T_m_tj"
        Me.T_m_tj.Size = New System.Drawing.Size(101, 25)
        Me.T_m_tj.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.T_m_tj, "体积")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(204, 122)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 15)
        Me.Label38.TabIndex = 42
        Me.Label38.Text = "回单号"
        '
        'T_m_hdh
        '
        Me.T_m_hdh.Location = New System.Drawing.Point(483, 196)
        Me.T_m_hdh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_hdh.Name = "T_m_hdh"
        Me.T_m_hdh.Size = New System.Drawing.Size(88, 25)
        Me.T_m_hdh.TabIndex = 41
        '
        'Chb_m_qhd
        '
        Me.Chb_m_qhd.AutoSize = True
        Me.Chb_m_qhd.Location = New System.Drawing.Point(157, 366)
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
        Me.Chb_m_dshk.Location = New System.Drawing.Point(34, 366)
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
        Me.Chb_m_bj.Location = New System.Drawing.Point(197, 96)
        Me.Chb_m_bj.Margin = New System.Windows.Forms.Padding(4)
        Me.Chb_m_bj.Name = "Chb_m_bj"
        Me.Chb_m_bj.Size = New System.Drawing.Size(59, 19)
        Me.Chb_m_bj.TabIndex = 38
        Me.Chb_m_bj.Text = "保价"
        Me.Chb_m_bj.UseVisualStyleBackColor = True
        '
        'T_m_zl
        '
        Me.T_m_zl.Location = New System.Drawing.Point(25, 489)
        Me.T_m_zl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_zl.Name = "T_m_zl"
        Me.T_m_zl.Size = New System.Drawing.Size(84, 25)
        Me.T_m_zl.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.T_m_zl, "重量")
        '
        'T_m_dsje
        '
        Me.T_m_dsje.Location = New System.Drawing.Point(32, 529)
        Me.T_m_dsje.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_dsje.Name = "T_m_dsje"
        Me.T_m_dsje.Size = New System.Drawing.Size(88, 25)
        Me.T_m_dsje.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.T_m_dsje, "代收金额")
        '
        'T_m_bjje
        '
        Me.T_m_bjje.Location = New System.Drawing.Point(190, 496)
        Me.T_m_bjje.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_bjje.Name = "T_m_bjje"
        Me.T_m_bjje.Size = New System.Drawing.Size(87, 25)
        Me.T_m_bjje.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.T_m_bjje, "保价金额")
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(43, 159)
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
        Me.ComboBox4.Location = New System.Drawing.Point(111, 555)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBox4.TabIndex = 27
        '
        'T_m_mjbz
        '
        Me.T_m_mjbz.Location = New System.Drawing.Point(14, 393)
        Me.T_m_mjbz.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_mjbz.Multiline = True
        Me.T_m_mjbz.Name = "T_m_mjbz"
        Me.T_m_mjbz.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_m_mjbz.Size = New System.Drawing.Size(241, 49)
        Me.T_m_mjbz.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.T_m_mjbz, "卖家备注")
        '
        'T_m_njms
        '
        Me.T_m_njms.Location = New System.Drawing.Point(101, 513)
        Me.T_m_njms.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_njms.Multiline = True
        Me.T_m_njms.Name = "T_m_njms"
        Me.T_m_njms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_m_njms.Size = New System.Drawing.Size(352, 34)
        Me.T_m_njms.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.T_m_njms, "内件描述")
        '
        'T_m_sl
        '
        Me.T_m_sl.Location = New System.Drawing.Point(461, 513)
        Me.T_m_sl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_sl.Name = "T_m_sl"
        Me.T_m_sl.Size = New System.Drawing.Size(71, 25)
        Me.T_m_sl.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.T_m_sl, "数量")
        '
        'T_m_mjid
        '
        Me.T_m_mjid.Location = New System.Drawing.Point(43, 307)
        Me.T_m_mjid.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_mjid.Name = "T_m_mjid"
        Me.T_m_mjid.Size = New System.Drawing.Size(143, 25)
        Me.T_m_mjid.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.T_m_mjid, "买家ID")
        '
        'T_m_ddbh
        '
        Me.T_m_ddbh.Location = New System.Drawing.Point(16, 81)
        Me.T_m_ddbh.Margin = New System.Windows.Forms.Padding(4)
        Me.T_m_ddbh.Name = "T_m_ddbh"
        Me.T_m_ddbh.Size = New System.Drawing.Size(290, 25)
        Me.T_m_ddbh.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.T_m_ddbh, "订单编号")
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Location = New System.Drawing.Point(3, 6)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1224, 715)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1216, 686)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "3.快递单打印"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton11, Me.ToolStripSeparator9, Me.ToolStripButton12, Me.ToolStripSeparator8, Me.ToolStripButton28, Me.ToolStripSeparator10, Me.ToolStripButton17, Me.ToolStripButton40, Me.ToolStripSeparator11, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripSeparator29, Me.ToolStripButton33, Me.ToolStripButton34, Me.ToolStripButton36, Me.ToolStripButton55, Me.ToolStripButton39, Me.ToolStripSeparator13, Me.ToolStripButton35, Me.ToolStripButton6, Me.ToolStripButton18, Me.ToolStripSeparator19, Me.Label46})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1208, 55)
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton11.Text = "新增快递单"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 55)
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 55)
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
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 55)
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
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton36.Text = "清空当前录入窗口"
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
        Me.TabPage12.Size = New System.Drawing.Size(1216, 648)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "快递单查询"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'ToolStrip7
        '
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripSeparator1, Me.ToolStripButton16, Me.ToolStripSeparator5, Me.ToolStripButton14, Me.ToolStripSeparator12, Me.ToolStripButton15, Me.ToolStripSeparator20, Me.ToolStripButton43, Me.ToolStripSeparator15, Me.ToolStripButton21, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator14, Me.ToolStripLabel14, Me.ToolStripComboBox5, Me.ToolStripLabel13, Me.ToolStripComboBox4, Me.ToolStripTextBox1, Me.ToolStripButton1, Me.ToolStripSeparator16, Me.ToolStripButton3, Me.ToolStripSeparator17})
        Me.ToolStrip7.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip7.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(1208, 51)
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
        Me.ToolStripTextBox1.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(43, 40)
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
        Me.ToolStripButton3.Size = New System.Drawing.Size(73, 46)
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
        Me.ToolStrip8.Location = New System.Drawing.Point(4, 619)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1208, 25)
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
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(-1, 102)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(1218, 517)
        Me.DataGridView5.TabIndex = 34
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'frm_expressnew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ClientSize = New System.Drawing.Size(1220, 723)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frm_expressnew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递单"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
