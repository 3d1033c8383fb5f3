Partial Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_showproduct))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.编辑当前行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除行 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全选 = New System.Windows.Forms.ToolStripMenuItem()
        Me.刷新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.自动生成选中行的拼音编码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.设置表格列名与显示顺序 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存当前列显示顺序 = New System.Windows.Forms.ToolStripMenuItem()
        Me.隐藏当前列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.设置商品单价取值 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置规格是否参与运算 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.导出明细数据 = New System.Windows.Forms.ToolStripMenuItem()
        Me.导入商品资料ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_bz = New System.Windows.Forms.ComboBox()
        Me.txt_pm = New System.Windows.Forms.ComboBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Label5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Lab_等级 = New System.Windows.Forms.Label()
        Me.lab_生产厂家 = New System.Windows.Forms.Label()
        Me.Lab_款号 = New System.Windows.Forms.Label()
        Me.Lab_类别 = New System.Windows.Forms.Label()
        Me.Lab_库存位置 = New System.Windows.Forms.Label()
        Me.Lab_成份 = New System.Windows.Forms.Label()
        Me.Lab_执行标准 = New System.Windows.Forms.Label()
        Me.Lab_许可证 = New System.Windows.Forms.Label()
        Me.Lab_批次 = New System.Windows.Forms.Label()
        Me.Lab_保质期 = New System.Windows.Forms.Label()
        Me.Lab_产地 = New System.Windows.Forms.Label()
        Me.Lab_尺寸 = New System.Windows.Forms.Label()
        Me.Lab_重量 = New System.Windows.Forms.Label()
        Me.Lab_颜色 = New System.Windows.Forms.Label()
        Me.Lab_规格 = New System.Windows.Forms.Label()
        Me.Lab_条码 = New System.Windows.Forms.Label()
        Me.Lab_品牌 = New System.Windows.Forms.Label()
        Me.Txt_cf = New System.Windows.Forms.ComboBox()
        Me.Txt_kcwz = New System.Windows.Forms.ComboBox()
        Me.Txt_kh = New System.Windows.Forms.ComboBox()
        Me.txt_zxbz = New System.Windows.Forms.ComboBox()
        Me.txt_pp = New System.Windows.Forms.ComboBox()
        Me.txt_zl = New System.Windows.Forms.ComboBox()
        Me.txt_pc = New System.Windows.Forms.ComboBox()
        Me.Txt_dj = New System.Windows.Forms.ComboBox()
        Me.Txt_sccj = New System.Windows.Forms.ComboBox()
        Me.txt_xkz = New System.Windows.Forms.ComboBox()
        Me.txt_bzq = New System.Windows.Forms.ComboBox()
        Me.txt_cc = New System.Windows.Forms.ComboBox()
        Me.dtp_shsj = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_kcsl = New System.Windows.Forms.TextBox()
        Me.Chk_shzp = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_zdy3 = New System.Windows.Forms.ComboBox()
        Me.txt_zdy5 = New System.Windows.Forms.ComboBox()
        Me.txt_zdy2 = New System.Windows.Forms.ComboBox()
        Me.txt_zdy4 = New System.Windows.Forms.ComboBox()
        Me.txt_zdy1 = New System.Windows.Forms.ComboBox()
        Me.自定义5Label = New System.Windows.Forms.Label()
        Me.自定义4Label = New System.Windows.Forms.Label()
        Me.自定义3Label = New System.Windows.Forms.Label()
        Me.自定义2Label = New System.Windows.Forms.Label()
        Me.自定义1Label = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_qckc = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Txt_ssj = New System.Windows.Forms.TextBox()
        Me.Txt_hssj = New System.Windows.Forms.TextBox()
        Me.Com_sl = New System.Windows.Forms.ComboBox()
        Me.com_zk = New System.Windows.Forms.ComboBox()
        Me.txt_zgsj = New System.Windows.Forms.TextBox()
        Me.txt_hyj = New System.Windows.Forms.TextBox()
        Me.txt_zdsj = New System.Windows.Forms.TextBox()
        Me.txt_jhj = New System.Windows.Forms.TextBox()
        Me.Com_类别 = New System.Windows.Forms.ComboBox()
        Me.Com_产地 = New System.Windows.Forms.ComboBox()
        Me.Com_规格 = New System.Windows.Forms.ComboBox()
        Me.Com_颜色 = New System.Windows.Forms.ComboBox()
        Me.Com_单位 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txt_hh = New System.Windows.Forms.TextBox()
        Me.txt_tm = New System.Windows.Forms.TextBox()
        Me.txt_pybm = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip7.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.ToolStrip7)
        Me.Panel1.Controls.Add(Me.ToolStrip8)
        Me.Panel1.Controls.Add(Me.DataGridView5)
        Me.Panel1.Location = New System.Drawing.Point(210, 6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1194, 294)
        Me.Panel1.TabIndex = 59
        '
        'DataGridView1
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(4, 50)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1186, 215)
        Me.DataGridView1.TabIndex = 51
        Me.DataGridView1.Visible = False
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripLabel13, Me.ToolStripSeparator11, Me.ToolStripComboBox4, Me.ToolStripTextBox1, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton13, Me.ToolStripButton6, Me.ToolStripSeparator15, Me.ToolStripButton5, Me.ToolStripButton43, Me.ToolStripSeparator16, Me.ToolStripButton19, Me.ToolStripButton4, Me.ToolStripButton2, Me.ToolStripSeparator6, Me.ToolStripButton12, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator4, Me.ToolStripButton11, Me.ToolStripButton18, Me.ToolStripSeparator10, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripSeparator3, Me.ToolStripButton9, Me.ToolStripSeparator5})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip7.Size = New System.Drawing.Size(1194, 44)
        Me.ToolStrip7.TabIndex = 50
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(114, 41)
        Me.ToolStripLabel13.Text = "查找项目及内容"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(160, 44)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(200, 44)
        Me.ToolStripTextBox1.TextBox.MinimumSize = New System.Drawing.Size(200, 0)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton1.Text = "搜索"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton13.Text = "编辑"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton13.ToolTipText = "编辑选中行"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(40, 41)
        Me.ToolStripButton6.Text = "刷新"
        Me.ToolStripButton6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton5.Text = "全选"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.Image = CType(resources.GetObject("ToolStripButton43.Image"), System.Drawing.Image)
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton43.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton43.Text = "删除"
        Me.ToolStripButton43.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.AutoSize = False
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton19.Text = "打印"
        Me.ToolStripButton19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton19.ToolTipText = "打印商品清单"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton4.Text = "导出"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton2.Text = "导出"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(118, 41)
        Me.ToolStripButton12.Text = "从开票系统导入"
        Me.ToolStripButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton12.ToolTipText = "从税控开票系统导入商品资料,注意同名不导入系统"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton7.Text = "导入"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton7.ToolTipText = "导入数据,请先导出模板，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "然后按照导出的格式填写再次导入"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton8.Text = "保存"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton8.ToolTipText = "保存导入数据"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(73, 41)
        Me.ToolStripButton11.Text = "拼音编码"
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton11.ToolTipText = "更新选中行的拼音编码"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton18.Text = "批量更新"
        Me.ToolStripButton18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton18.ToolTipText = "批量更新字段，对选中的字段的值进行批量更新"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(58, 40)
        Me.ToolStripButton14.Text = "自定义"
        Me.ToolStripButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton15.Text = "显示顺序"
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(88, 40)
        Me.ToolStripButton9.Text = "打印当前行"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 44)
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.ToolStripLabel8})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 269)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1194, 25)
        Me.ToolStrip8.TabIndex = 49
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
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView5.Location = New System.Drawing.Point(4, 50)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(1188, 217)
        Me.DataGridView5.TabIndex = 48
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.编辑当前行ToolStripMenuItem, Me.删除行, Me.全选, Me.刷新ToolStripMenuItem, Me.自动生成选中行的拼音编码ToolStripMenuItem, Me.ToolStripSeparator25, Me.设置表格列名与显示顺序, Me.保存当前列显示顺序, Me.隐藏当前列ToolStripMenuItem, Me.ToolStripSeparator26, Me.设置商品单价取值, Me.设置规格是否参与运算, Me.ToolStripSeparator27, Me.导出明细数据, Me.导入商品资料ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(278, 310)
        '
        '编辑当前行ToolStripMenuItem
        '
        Me.编辑当前行ToolStripMenuItem.Name = "编辑当前行ToolStripMenuItem"
        Me.编辑当前行ToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.编辑当前行ToolStripMenuItem.Text = "编辑当前行"
        '
        '删除行
        '
        Me.删除行.Name = "删除行"
        Me.删除行.Size = New System.Drawing.Size(277, 24)
        Me.删除行.Text = "删除选中行"
        '
        '全选
        '
        Me.全选.Name = "全选"
        Me.全选.Size = New System.Drawing.Size(277, 24)
        Me.全选.Text = "全选"
        '
        '刷新ToolStripMenuItem
        '
        Me.刷新ToolStripMenuItem.Name = "刷新ToolStripMenuItem"
        Me.刷新ToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.刷新ToolStripMenuItem.Text = "刷新"
        '
        '自动生成选中行的拼音编码ToolStripMenuItem
        '
        Me.自动生成选中行的拼音编码ToolStripMenuItem.Name = "自动生成选中行的拼音编码ToolStripMenuItem"
        Me.自动生成选中行的拼音编码ToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.自动生成选中行的拼音编码ToolStripMenuItem.Text = "自动生成选中行的拼音编码"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(274, 6)
        '
        '设置表格列名与显示顺序
        '
        Me.设置表格列名与显示顺序.Name = "设置表格列名与显示顺序"
        Me.设置表格列名与显示顺序.Size = New System.Drawing.Size(277, 24)
        Me.设置表格列名与显示顺序.Text = "设置表格列名与显示顺序 宽度"
        '
        '保存当前列显示顺序
        '
        Me.保存当前列显示顺序.Name = "保存当前列显示顺序"
        Me.保存当前列显示顺序.Size = New System.Drawing.Size(277, 24)
        Me.保存当前列显示顺序.Text = "保存当前列显示顺序"
        '
        '隐藏当前列ToolStripMenuItem
        '
        Me.隐藏当前列ToolStripMenuItem.Name = "隐藏当前列ToolStripMenuItem"
        Me.隐藏当前列ToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.隐藏当前列ToolStripMenuItem.Text = "隐藏当前列"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(274, 6)
        '
        '设置商品单价取值
        '
        Me.设置商品单价取值.Name = "设置商品单价取值"
        Me.设置商品单价取值.Size = New System.Drawing.Size(277, 24)
        Me.设置商品单价取值.Text = "设置商品单价取值"
        '
        '设置规格是否参与运算
        '
        Me.设置规格是否参与运算.Name = "设置规格是否参与运算"
        Me.设置规格是否参与运算.Size = New System.Drawing.Size(277, 24)
        Me.设置规格是否参与运算.Text = "设置规格是否参与运算"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(274, 6)
        '
        '导出明细数据
        '
        Me.导出明细数据.Name = "导出明细数据"
        Me.导出明细数据.Size = New System.Drawing.Size(277, 24)
        Me.导出明细数据.Text = "导出商品资料"
        '
        '导入商品资料ToolStripMenuItem
        '
        Me.导入商品资料ToolStripMenuItem.Name = "导入商品资料ToolStripMenuItem"
        Me.导入商品资料ToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.导入商品资料ToolStripMenuItem.Text = "导入商品资料"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_bz)
        Me.GroupBox1.Controls.Add(Me.txt_pm)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Lab_等级)
        Me.GroupBox1.Controls.Add(Me.lab_生产厂家)
        Me.GroupBox1.Controls.Add(Me.Lab_款号)
        Me.GroupBox1.Controls.Add(Me.Lab_类别)
        Me.GroupBox1.Controls.Add(Me.Lab_库存位置)
        Me.GroupBox1.Controls.Add(Me.Lab_成份)
        Me.GroupBox1.Controls.Add(Me.Lab_执行标准)
        Me.GroupBox1.Controls.Add(Me.Lab_许可证)
        Me.GroupBox1.Controls.Add(Me.Lab_批次)
        Me.GroupBox1.Controls.Add(Me.Lab_保质期)
        Me.GroupBox1.Controls.Add(Me.Lab_产地)
        Me.GroupBox1.Controls.Add(Me.Lab_尺寸)
        Me.GroupBox1.Controls.Add(Me.Lab_重量)
        Me.GroupBox1.Controls.Add(Me.Lab_颜色)
        Me.GroupBox1.Controls.Add(Me.Lab_规格)
        Me.GroupBox1.Controls.Add(Me.Lab_条码)
        Me.GroupBox1.Controls.Add(Me.Lab_品牌)
        Me.GroupBox1.Controls.Add(Me.Txt_cf)
        Me.GroupBox1.Controls.Add(Me.Txt_kcwz)
        Me.GroupBox1.Controls.Add(Me.Txt_kh)
        Me.GroupBox1.Controls.Add(Me.txt_zxbz)
        Me.GroupBox1.Controls.Add(Me.txt_pp)
        Me.GroupBox1.Controls.Add(Me.txt_zl)
        Me.GroupBox1.Controls.Add(Me.txt_pc)
        Me.GroupBox1.Controls.Add(Me.Txt_dj)
        Me.GroupBox1.Controls.Add(Me.Txt_sccj)
        Me.GroupBox1.Controls.Add(Me.txt_xkz)
        Me.GroupBox1.Controls.Add(Me.txt_bzq)
        Me.GroupBox1.Controls.Add(Me.txt_cc)
        Me.GroupBox1.Controls.Add(Me.dtp_shsj)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Txt_kcsl)
        Me.GroupBox1.Controls.Add(Me.Chk_shzp)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Com_类别)
        Me.GroupBox1.Controls.Add(Me.Com_产地)
        Me.GroupBox1.Controls.Add(Me.Com_规格)
        Me.GroupBox1.Controls.Add(Me.Com_颜色)
        Me.GroupBox1.Controls.Add(Me.Com_单位)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.txt_hh)
        Me.GroupBox1.Controls.Add(Me.txt_tm)
        Me.GroupBox1.Controls.Add(Me.txt_pybm)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(214, 281)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1192, 444)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(689, 295)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 151
        Me.Label6.Text = "上货时间"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(689, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 150
        Me.Label3.Text = "库存数量"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 149
        Me.Label2.Text = "备注"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(484, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 148
        Me.Label8.Text = "单位"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(222, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 147
        Me.Label7.Text = "拼音编码"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(237, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "品名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(7, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 145
        Me.Label1.Text = "货号"
        '
        'txt_bz
        '
        Me.txt_bz.FormattingEnabled = True
        Me.txt_bz.Location = New System.Drawing.Point(63, 292)
        Me.txt_bz.Name = "txt_bz"
        Me.txt_bz.Size = New System.Drawing.Size(614, 23)
        Me.txt_bz.TabIndex = 144
        '
        'txt_pm
        '
        Me.txt_pm.FormattingEnabled = True
        Me.txt_pm.Location = New System.Drawing.Point(296, 87)
        Me.txt_pm.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_pm.Name = "txt_pm"
        Me.txt_pm.Size = New System.Drawing.Size(381, 23)
        Me.txt_pm.TabIndex = 143
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(203, 87)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 142
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "更改货号生成的格式")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label5, Me.ToolStripSeparator9, Me.ToolStripButton28, Me.ToolStripButton16, Me.ToolStripButton10, Me.ToolStripSeparator8, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripSeparator7, Me.ToolStripButton33, Me.ToolStripSeparator13, Me.ToolStripButton3, Me.ToolStripButton20, Me.ToolStripButton21, Me.ToolStripSeparator12, Me.ToolStripLabel3})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 22)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1184, 55)
        Me.ToolStrip1.TabIndex = 60
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 52)
        Me.Label5.Text = "正在新增...."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton28.Text = "保存"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton16.Text = "新增商品"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton10.Text = "清空当前录入窗口"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton29.Text = "首条记录"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = CType(resources.GetObject("ToolStripButton30.Image"), System.Drawing.Image)
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton30.Text = "上一条记录"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton31.Text = "下一条记录"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton32.Text = "最后条记录"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton33.Text = "删除当前商品"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AutoSize = False
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(60, 41)
        Me.ToolStripButton3.Text = "自定义"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton20.Text = "帮助视频"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(44, 52)
        Me.ToolStripButton21.Text = "关闭当前窗口"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(155, 52)
        Me.ToolStripLabel3.Text = "* 红色项目一定要填写"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(1023, 95)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(99, 15)
        Me.LinkLabel1.TabIndex = 114
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "上传图片...."
        '
        'Lab_等级
        '
        Me.Lab_等级.AutoSize = True
        Me.Lab_等级.Location = New System.Drawing.Point(719, 164)
        Me.Lab_等级.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_等级.Name = "Lab_等级"
        Me.Lab_等级.Size = New System.Drawing.Size(37, 15)
        Me.Lab_等级.TabIndex = 113
        Me.Lab_等级.Text = "等级"
        '
        'lab_生产厂家
        '
        Me.lab_生产厂家.AutoSize = True
        Me.lab_生产厂家.Location = New System.Drawing.Point(689, 230)
        Me.lab_生产厂家.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lab_生产厂家.Name = "lab_生产厂家"
        Me.lab_生产厂家.Size = New System.Drawing.Size(67, 15)
        Me.lab_生产厂家.TabIndex = 112
        Me.lab_生产厂家.Text = "生产厂家"
        '
        'Lab_款号
        '
        Me.Lab_款号.AutoSize = True
        Me.Lab_款号.Location = New System.Drawing.Point(719, 126)
        Me.Lab_款号.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_款号.Name = "Lab_款号"
        Me.Lab_款号.Size = New System.Drawing.Size(37, 15)
        Me.Lab_款号.TabIndex = 111
        Me.Lab_款号.Text = "款号"
        '
        'Lab_类别
        '
        Me.Lab_类别.AutoSize = True
        Me.Lab_类别.Location = New System.Drawing.Point(7, 268)
        Me.Lab_类别.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_类别.Name = "Lab_类别"
        Me.Lab_类别.Size = New System.Drawing.Size(37, 15)
        Me.Lab_类别.TabIndex = 110
        Me.Lab_类别.Text = "类别"
        '
        'Lab_库存位置
        '
        Me.Lab_库存位置.AutoSize = True
        Me.Lab_库存位置.Location = New System.Drawing.Point(454, 266)
        Me.Lab_库存位置.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_库存位置.Name = "Lab_库存位置"
        Me.Lab_库存位置.Size = New System.Drawing.Size(67, 15)
        Me.Lab_库存位置.TabIndex = 109
        Me.Lab_库存位置.Text = "库存位置"
        '
        'Lab_成份
        '
        Me.Lab_成份.AutoSize = True
        Me.Lab_成份.Location = New System.Drawing.Point(719, 196)
        Me.Lab_成份.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_成份.Name = "Lab_成份"
        Me.Lab_成份.Size = New System.Drawing.Size(37, 15)
        Me.Lab_成份.TabIndex = 108
        Me.Lab_成份.Text = "成份"
        '
        'Lab_执行标准
        '
        Me.Lab_执行标准.AutoSize = True
        Me.Lab_执行标准.Location = New System.Drawing.Point(454, 230)
        Me.Lab_执行标准.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_执行标准.Name = "Lab_执行标准"
        Me.Lab_执行标准.Size = New System.Drawing.Size(67, 15)
        Me.Lab_执行标准.TabIndex = 107
        Me.Lab_执行标准.Text = "执行标准"
        '
        'Lab_许可证
        '
        Me.Lab_许可证.AutoSize = True
        Me.Lab_许可证.Location = New System.Drawing.Point(223, 226)
        Me.Lab_许可证.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_许可证.Name = "Lab_许可证"
        Me.Lab_许可证.Size = New System.Drawing.Size(52, 15)
        Me.Lab_许可证.TabIndex = 106
        Me.Lab_许可证.Text = "许可证"
        '
        'Lab_批次
        '
        Me.Lab_批次.AutoSize = True
        Me.Lab_批次.Location = New System.Drawing.Point(5, 231)
        Me.Lab_批次.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_批次.Name = "Lab_批次"
        Me.Lab_批次.Size = New System.Drawing.Size(37, 15)
        Me.Lab_批次.TabIndex = 105
        Me.Lab_批次.Text = "批次"
        '
        'Lab_保质期
        '
        Me.Lab_保质期.AutoSize = True
        Me.Lab_保质期.Location = New System.Drawing.Point(470, 195)
        Me.Lab_保质期.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_保质期.Name = "Lab_保质期"
        Me.Lab_保质期.Size = New System.Drawing.Size(52, 15)
        Me.Lab_保质期.TabIndex = 104
        Me.Lab_保质期.Text = "保质期"
        '
        'Lab_产地
        '
        Me.Lab_产地.AutoSize = True
        Me.Lab_产地.Location = New System.Drawing.Point(234, 190)
        Me.Lab_产地.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_产地.Name = "Lab_产地"
        Me.Lab_产地.Size = New System.Drawing.Size(37, 15)
        Me.Lab_产地.TabIndex = 103
        Me.Lab_产地.Text = "产地"
        '
        'Lab_尺寸
        '
        Me.Lab_尺寸.AutoSize = True
        Me.Lab_尺寸.Location = New System.Drawing.Point(484, 161)
        Me.Lab_尺寸.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_尺寸.Name = "Lab_尺寸"
        Me.Lab_尺寸.Size = New System.Drawing.Size(37, 15)
        Me.Lab_尺寸.TabIndex = 102
        Me.Lab_尺寸.Text = "尺寸"
        '
        'Lab_重量
        '
        Me.Lab_重量.AutoSize = True
        Me.Lab_重量.Location = New System.Drawing.Point(7, 196)
        Me.Lab_重量.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_重量.Name = "Lab_重量"
        Me.Lab_重量.Size = New System.Drawing.Size(37, 15)
        Me.Lab_重量.TabIndex = 101
        Me.Lab_重量.Text = "重量"
        '
        'Lab_颜色
        '
        Me.Lab_颜色.AutoSize = True
        Me.Lab_颜色.Location = New System.Drawing.Point(234, 157)
        Me.Lab_颜色.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_颜色.Name = "Lab_颜色"
        Me.Lab_颜色.Size = New System.Drawing.Size(37, 15)
        Me.Lab_颜色.TabIndex = 100
        Me.Lab_颜色.Text = "颜色"
        '
        'Lab_规格
        '
        Me.Lab_规格.AutoSize = True
        Me.Lab_规格.Location = New System.Drawing.Point(7, 160)
        Me.Lab_规格.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_规格.Name = "Lab_规格"
        Me.Lab_规格.Size = New System.Drawing.Size(37, 15)
        Me.Lab_规格.TabIndex = 99
        Me.Lab_规格.Text = "规格"
        Me.ToolTip1.SetToolTip(Me.Lab_规格, "*注意：规格能够参加求面积运算，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果不需要求平方的运算，请输入时不要出现如下的格式:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5*6 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3*" & _
                "4*5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "此种格式。")
        '
        'Lab_条码
        '
        Me.Lab_条码.AutoSize = True
        Me.Lab_条码.Location = New System.Drawing.Point(7, 126)
        Me.Lab_条码.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_条码.Name = "Lab_条码"
        Me.Lab_条码.Size = New System.Drawing.Size(37, 15)
        Me.Lab_条码.TabIndex = 98
        Me.Lab_条码.Text = "条码"
        '
        'Lab_品牌
        '
        Me.Lab_品牌.AutoSize = True
        Me.Lab_品牌.Location = New System.Drawing.Point(718, 92)
        Me.Lab_品牌.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_品牌.Name = "Lab_品牌"
        Me.Lab_品牌.Size = New System.Drawing.Size(37, 15)
        Me.Lab_品牌.TabIndex = 97
        Me.Lab_品牌.Text = "品牌"
        '
        'Txt_cf
        '
        Me.Txt_cf.FormattingEnabled = True
        Me.Txt_cf.Location = New System.Drawing.Point(768, 192)
        Me.Txt_cf.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_cf.Name = "Txt_cf"
        Me.Txt_cf.Size = New System.Drawing.Size(132, 23)
        Me.Txt_cf.TabIndex = 96
        '
        'Txt_kcwz
        '
        Me.Txt_kcwz.FormattingEnabled = True
        Me.Txt_kcwz.Location = New System.Drawing.Point(545, 262)
        Me.Txt_kcwz.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_kcwz.Name = "Txt_kcwz"
        Me.Txt_kcwz.Size = New System.Drawing.Size(132, 23)
        Me.Txt_kcwz.TabIndex = 95
        '
        'Txt_kh
        '
        Me.Txt_kh.FormattingEnabled = True
        Me.Txt_kh.Location = New System.Drawing.Point(768, 121)
        Me.Txt_kh.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_kh.Name = "Txt_kh"
        Me.Txt_kh.Size = New System.Drawing.Size(132, 23)
        Me.Txt_kh.TabIndex = 94
        '
        'txt_zxbz
        '
        Me.txt_zxbz.FormattingEnabled = True
        Me.txt_zxbz.Location = New System.Drawing.Point(545, 227)
        Me.txt_zxbz.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zxbz.Name = "txt_zxbz"
        Me.txt_zxbz.Size = New System.Drawing.Size(132, 23)
        Me.txt_zxbz.TabIndex = 93
        '
        'txt_pp
        '
        Me.txt_pp.FormattingEnabled = True
        Me.txt_pp.Location = New System.Drawing.Point(768, 88)
        Me.txt_pp.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_pp.Name = "txt_pp"
        Me.txt_pp.Size = New System.Drawing.Size(132, 23)
        Me.txt_pp.TabIndex = 92
        '
        'txt_zl
        '
        Me.txt_zl.FormattingEnabled = True
        Me.txt_zl.Location = New System.Drawing.Point(65, 191)
        Me.txt_zl.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zl.Name = "txt_zl"
        Me.txt_zl.Size = New System.Drawing.Size(132, 23)
        Me.txt_zl.TabIndex = 91
        '
        'txt_pc
        '
        Me.txt_pc.FormattingEnabled = True
        Me.txt_pc.Location = New System.Drawing.Point(65, 227)
        Me.txt_pc.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_pc.Name = "txt_pc"
        Me.txt_pc.Size = New System.Drawing.Size(132, 23)
        Me.txt_pc.TabIndex = 90
        '
        'Txt_dj
        '
        Me.Txt_dj.FormattingEnabled = True
        Me.Txt_dj.Location = New System.Drawing.Point(768, 160)
        Me.Txt_dj.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_dj.Name = "Txt_dj"
        Me.Txt_dj.Size = New System.Drawing.Size(132, 23)
        Me.Txt_dj.TabIndex = 89
        '
        'Txt_sccj
        '
        Me.Txt_sccj.FormattingEnabled = True
        Me.Txt_sccj.Location = New System.Drawing.Point(768, 226)
        Me.Txt_sccj.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_sccj.Name = "Txt_sccj"
        Me.Txt_sccj.Size = New System.Drawing.Size(132, 23)
        Me.Txt_sccj.TabIndex = 88
        '
        'txt_xkz
        '
        Me.txt_xkz.FormattingEnabled = True
        Me.txt_xkz.Location = New System.Drawing.Point(296, 222)
        Me.txt_xkz.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_xkz.Name = "txt_xkz"
        Me.txt_xkz.Size = New System.Drawing.Size(132, 23)
        Me.txt_xkz.TabIndex = 87
        '
        'txt_bzq
        '
        Me.txt_bzq.FormattingEnabled = True
        Me.txt_bzq.Items.AddRange(New Object() {"一年", "半年", "三个月", "一个月"})
        Me.txt_bzq.Location = New System.Drawing.Point(545, 196)
        Me.txt_bzq.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_bzq.Name = "txt_bzq"
        Me.txt_bzq.Size = New System.Drawing.Size(132, 23)
        Me.txt_bzq.TabIndex = 86
        '
        'txt_cc
        '
        Me.txt_cc.FormattingEnabled = True
        Me.txt_cc.Location = New System.Drawing.Point(545, 158)
        Me.txt_cc.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_cc.Name = "txt_cc"
        Me.txt_cc.Size = New System.Drawing.Size(132, 23)
        Me.txt_cc.TabIndex = 85
        '
        'dtp_shsj
        '
        Me.dtp_shsj.Location = New System.Drawing.Point(768, 292)
        Me.dtp_shsj.Margin = New System.Windows.Forms.Padding(4)
        Me.dtp_shsj.Name = "dtp_shsj"
        Me.dtp_shsj.Size = New System.Drawing.Size(132, 25)
        Me.dtp_shsj.TabIndex = 81
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(777, 308)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 15)
        Me.Label10.TabIndex = 80
        '
        'Txt_kcsl
        '
        Me.Txt_kcsl.Location = New System.Drawing.Point(768, 262)
        Me.Txt_kcsl.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_kcsl.Name = "Txt_kcsl"
        Me.Txt_kcsl.Size = New System.Drawing.Size(132, 25)
        Me.Txt_kcsl.TabIndex = 68
        Me.Txt_kcsl.Text = "0"
        '
        'Chk_shzp
        '
        Me.Chk_shzp.AutoSize = True
        Me.Chk_shzp.Location = New System.Drawing.Point(919, 88)
        Me.Chk_shzp.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_shzp.Name = "Chk_shzp"
        Me.Chk_shzp.Size = New System.Drawing.Size(89, 19)
        Me.Chk_shzp.TabIndex = 77
        Me.Chk_shzp.Text = "是否赠品"
        Me.Chk_shzp.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_zdy3)
        Me.GroupBox3.Controls.Add(Me.txt_zdy5)
        Me.GroupBox3.Controls.Add(Me.txt_zdy2)
        Me.GroupBox3.Controls.Add(Me.txt_zdy4)
        Me.GroupBox3.Controls.Add(Me.txt_zdy1)
        Me.GroupBox3.Controls.Add(Me.自定义5Label)
        Me.GroupBox3.Controls.Add(Me.自定义4Label)
        Me.GroupBox3.Controls.Add(Me.自定义3Label)
        Me.GroupBox3.Controls.Add(Me.自定义2Label)
        Me.GroupBox3.Controls.Add(Me.自定义1Label)
        Me.GroupBox3.Location = New System.Drawing.Point(604, 321)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(576, 111)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        '
        'txt_zdy3
        '
        Me.txt_zdy3.FormattingEnabled = True
        Me.txt_zdy3.Location = New System.Drawing.Point(264, 18)
        Me.txt_zdy3.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdy3.Name = "txt_zdy3"
        Me.txt_zdy3.Size = New System.Drawing.Size(115, 23)
        Me.txt_zdy3.TabIndex = 130
        '
        'txt_zdy5
        '
        Me.txt_zdy5.FormattingEnabled = True
        Me.txt_zdy5.Location = New System.Drawing.Point(449, 19)
        Me.txt_zdy5.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdy5.Name = "txt_zdy5"
        Me.txt_zdy5.Size = New System.Drawing.Size(108, 23)
        Me.txt_zdy5.TabIndex = 129
        '
        'txt_zdy2
        '
        Me.txt_zdy2.FormattingEnabled = True
        Me.txt_zdy2.Location = New System.Drawing.Point(80, 52)
        Me.txt_zdy2.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdy2.Name = "txt_zdy2"
        Me.txt_zdy2.Size = New System.Drawing.Size(112, 23)
        Me.txt_zdy2.TabIndex = 128
        '
        'txt_zdy4
        '
        Me.txt_zdy4.FormattingEnabled = True
        Me.txt_zdy4.Location = New System.Drawing.Point(264, 52)
        Me.txt_zdy4.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdy4.Name = "txt_zdy4"
        Me.txt_zdy4.Size = New System.Drawing.Size(115, 23)
        Me.txt_zdy4.TabIndex = 127
        '
        'txt_zdy1
        '
        Me.txt_zdy1.FormattingEnabled = True
        Me.txt_zdy1.Location = New System.Drawing.Point(81, 18)
        Me.txt_zdy1.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdy1.Name = "txt_zdy1"
        Me.txt_zdy1.Size = New System.Drawing.Size(111, 23)
        Me.txt_zdy1.TabIndex = 97
        '
        '自定义5Label
        '
        Me.自定义5Label.AutoSize = True
        Me.自定义5Label.Location = New System.Drawing.Point(385, 22)
        Me.自定义5Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.自定义5Label.Name = "自定义5Label"
        Me.自定义5Label.Size = New System.Drawing.Size(60, 15)
        Me.自定义5Label.TabIndex = 33
        Me.自定义5Label.Text = "自定义5"
        '
        '自定义4Label
        '
        Me.自定义4Label.AutoSize = True
        Me.自定义4Label.Location = New System.Drawing.Point(199, 52)
        Me.自定义4Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.自定义4Label.Name = "自定义4Label"
        Me.自定义4Label.Size = New System.Drawing.Size(60, 15)
        Me.自定义4Label.TabIndex = 31
        Me.自定义4Label.Text = "自定义4"
        '
        '自定义3Label
        '
        Me.自定义3Label.AutoSize = True
        Me.自定义3Label.Location = New System.Drawing.Point(199, 21)
        Me.自定义3Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.自定义3Label.Name = "自定义3Label"
        Me.自定义3Label.Size = New System.Drawing.Size(60, 15)
        Me.自定义3Label.TabIndex = 29
        Me.自定义3Label.Text = "自定义3"
        '
        '自定义2Label
        '
        Me.自定义2Label.AutoSize = True
        Me.自定义2Label.Location = New System.Drawing.Point(8, 56)
        Me.自定义2Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.自定义2Label.Name = "自定义2Label"
        Me.自定义2Label.Size = New System.Drawing.Size(60, 15)
        Me.自定义2Label.TabIndex = 27
        Me.自定义2Label.Text = "自定义2"
        '
        '自定义1Label
        '
        Me.自定义1Label.AutoSize = True
        Me.自定义1Label.Location = New System.Drawing.Point(8, 22)
        Me.自定义1Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.自定义1Label.Name = "自定义1Label"
        Me.自定义1Label.Size = New System.Drawing.Size(60, 15)
        Me.自定义1Label.TabIndex = 25
        Me.自定义1Label.Text = "自定义1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Txt_qckc)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Txt_ssj)
        Me.GroupBox2.Controls.Add(Me.Txt_hssj)
        Me.GroupBox2.Controls.Add(Me.Com_sl)
        Me.GroupBox2.Controls.Add(Me.com_zk)
        Me.GroupBox2.Controls.Add(Me.txt_zgsj)
        Me.GroupBox2.Controls.Add(Me.txt_hyj)
        Me.GroupBox2.Controls.Add(Me.txt_zdsj)
        Me.GroupBox2.Controls.Add(Me.txt_jhj)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 321)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(596, 111)
        Me.GroupBox2.TabIndex = 63
        Me.GroupBox2.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(384, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 138
        Me.Label18.Text = "期初库存"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(406, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 15)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "税率%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(411, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 15)
        Me.Label12.TabIndex = 136
        Me.Label12.Text = "折扣%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(191, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 15)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "会员价"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(185, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 134
        Me.Label17.Text = "含税售价"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(196, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 15)
        Me.Label16.TabIndex = 133
        Me.Label16.Text = "进货价"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 15)
        Me.Label15.TabIndex = 132
        Me.Label15.Text = "最高售价"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 15)
        Me.Label11.TabIndex = 131
        Me.Label11.Text = "最低售价"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(13, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "销售价"
        '
        'Txt_qckc
        '
        Me.Txt_qckc.Location = New System.Drawing.Point(456, 72)
        Me.Txt_qckc.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_qckc.Name = "Txt_qckc"
        Me.Txt_qckc.Size = New System.Drawing.Size(131, 25)
        Me.Txt_qckc.TabIndex = 129
        Me.Txt_qckc.Text = "0"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(371, 15)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 26)
        Me.PictureBox2.TabIndex = 127
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "设置销售开单时取那个价格")
        '
        'Txt_ssj
        '
        Me.Txt_ssj.Location = New System.Drawing.Point(72, 12)
        Me.Txt_ssj.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_ssj.Name = "Txt_ssj"
        Me.Txt_ssj.Size = New System.Drawing.Size(113, 25)
        Me.Txt_ssj.TabIndex = 67
        Me.Txt_ssj.Text = "0"
        '
        'Txt_hssj
        '
        Me.Txt_hssj.Location = New System.Drawing.Point(255, 45)
        Me.Txt_hssj.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_hssj.Name = "Txt_hssj"
        Me.Txt_hssj.Size = New System.Drawing.Size(113, 25)
        Me.Txt_hssj.TabIndex = 65
        Me.Txt_hssj.Text = "0"
        '
        'Com_sl
        '
        Me.Com_sl.FormattingEnabled = True
        Me.Com_sl.Items.AddRange(New Object() {"21", "17", "13", "6"})
        Me.Com_sl.Location = New System.Drawing.Point(456, 42)
        Me.Com_sl.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_sl.Name = "Com_sl"
        Me.Com_sl.Size = New System.Drawing.Size(132, 23)
        Me.Com_sl.TabIndex = 63
        Me.Com_sl.Text = "17"
        '
        'com_zk
        '
        Me.com_zk.FormattingEnabled = True
        Me.com_zk.Items.AddRange(New Object() {"100", "90", "80", "70", "50", "30", "20"})
        Me.com_zk.Location = New System.Drawing.Point(457, 12)
        Me.com_zk.Margin = New System.Windows.Forms.Padding(4)
        Me.com_zk.Name = "com_zk"
        Me.com_zk.Size = New System.Drawing.Size(132, 23)
        Me.com_zk.TabIndex = 61
        Me.com_zk.Text = "100"
        '
        'txt_zgsj
        '
        Me.txt_zgsj.Location = New System.Drawing.Point(71, 74)
        Me.txt_zgsj.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zgsj.Name = "txt_zgsj"
        Me.txt_zgsj.Size = New System.Drawing.Size(113, 25)
        Me.txt_zgsj.TabIndex = 22
        Me.txt_zgsj.Text = "0"
        '
        'txt_hyj
        '
        Me.txt_hyj.Location = New System.Drawing.Point(255, 74)
        Me.txt_hyj.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_hyj.Name = "txt_hyj"
        Me.txt_hyj.Size = New System.Drawing.Size(113, 25)
        Me.txt_hyj.TabIndex = 24
        Me.txt_hyj.Text = "0"
        '
        'txt_zdsj
        '
        Me.txt_zdsj.Location = New System.Drawing.Point(72, 45)
        Me.txt_zdsj.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_zdsj.Name = "txt_zdsj"
        Me.txt_zdsj.Size = New System.Drawing.Size(112, 25)
        Me.txt_zdsj.TabIndex = 20
        Me.txt_zdsj.Text = "0"
        '
        'txt_jhj
        '
        Me.txt_jhj.Location = New System.Drawing.Point(255, 12)
        Me.txt_jhj.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_jhj.Name = "txt_jhj"
        Me.txt_jhj.Size = New System.Drawing.Size(112, 25)
        Me.txt_jhj.TabIndex = 18
        Me.txt_jhj.Text = "0"
        '
        'Com_类别
        '
        Me.Com_类别.FormattingEnabled = True
        Me.Com_类别.Location = New System.Drawing.Point(63, 261)
        Me.Com_类别.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_类别.Name = "Com_类别"
        Me.Com_类别.Size = New System.Drawing.Size(365, 23)
        Me.Com_类别.TabIndex = 60
        '
        'Com_产地
        '
        Me.Com_产地.FormattingEnabled = True
        Me.Com_产地.Location = New System.Drawing.Point(296, 190)
        Me.Com_产地.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_产地.Name = "Com_产地"
        Me.Com_产地.Size = New System.Drawing.Size(132, 23)
        Me.Com_产地.TabIndex = 59
        '
        'Com_规格
        '
        Me.Com_规格.FormattingEnabled = True
        Me.Com_规格.Location = New System.Drawing.Point(65, 152)
        Me.Com_规格.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_规格.Name = "Com_规格"
        Me.Com_规格.Size = New System.Drawing.Size(132, 23)
        Me.Com_规格.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.Com_规格, "*注意：规格能够参加求面积运算，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果不需要求平方的运算，请输入时不要出现如下的格式:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & _
                "*6 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3*4*5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "此种格式。")
        '
        'Com_颜色
        '
        Me.Com_颜色.FormattingEnabled = True
        Me.Com_颜色.Location = New System.Drawing.Point(296, 155)
        Me.Com_颜色.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_颜色.Name = "Com_颜色"
        Me.Com_颜色.Size = New System.Drawing.Size(132, 23)
        Me.Com_颜色.TabIndex = 57
        '
        'Com_单位
        '
        Me.Com_单位.FormattingEnabled = True
        Me.Com_单位.Location = New System.Drawing.Point(545, 122)
        Me.Com_单位.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_单位.Name = "Com_单位"
        Me.Com_单位.Size = New System.Drawing.Size(132, 23)
        Me.Com_单位.TabIndex = 56
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.media_1_
        Me.PictureBox1.Location = New System.Drawing.Point(909, 121)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(278, 197)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'txt_hh
        '
        Me.txt_hh.Location = New System.Drawing.Point(65, 87)
        Me.txt_hh.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_hh.Name = "txt_hh"
        Me.txt_hh.Size = New System.Drawing.Size(132, 25)
        Me.txt_hh.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_hh, "货号生成的格式可更改")
        '
        'txt_tm
        '
        Me.txt_tm.Location = New System.Drawing.Point(65, 121)
        Me.txt_tm.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_tm.Name = "txt_tm"
        Me.txt_tm.Size = New System.Drawing.Size(132, 25)
        Me.txt_tm.TabIndex = 4
        '
        'txt_pybm
        '
        Me.txt_pybm.Location = New System.Drawing.Point(296, 121)
        Me.txt_pybm.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_pybm.Name = "txt_pybm"
        Me.txt_pybm.Size = New System.Drawing.Size(132, 25)
        Me.txt_pybm.TabIndex = 6
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.ToolStrip2)
        Me.GroupBox4.Controls.Add(Me.TreeView1)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(200, 719)
        Me.GroupBox4.TabIndex = 64
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "商品类别"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel2})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 690)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(192, 25)
        Me.ToolStrip2.TabIndex = 50
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel1.Text = "类别数:"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel2.Text = "0"
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Location = New System.Drawing.Point(8, 25)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(183, 659)
        Me.TreeView1.TabIndex = 0
        '
        'Frm_showproduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1419, 729)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_showproduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品资料"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
