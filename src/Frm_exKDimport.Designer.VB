Partial Class Frm_exKDimport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_exKDimport))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Chk_ismr = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Com_djmb = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Com_djbh = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Com_fileEnd = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Com_ywy = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Com_skzt = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Com_sksj = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Com_sfrq = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Com_shsj = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Com_shr = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Com_dyr = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Com_dysj = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Com_zlje = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Com_ssje = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Com_ysje = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Com_zdy5 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Com_zdy4 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Com_zdy3 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Com_zdy2 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Com_zdy1 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Com_je = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Com_jzr = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Com_fhr = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Com_jsr = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Com_skr = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Com_cn = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Com_kj = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Com_zy = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Com_bz = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Com_address = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Com_lxdh = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Com_lxr = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Com_fkrmc = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Com_fklx = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Com_sffs = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Com_date = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Com_djhm = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Com_filegs = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Com_fgh = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Com_mbmc = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_filename = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单据号码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单据日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送货方式 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付款类型 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付款人名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.联系人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.联系电话 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.联系地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.摘要 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.出纳 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.收款人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.经手人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.复核人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.记帐人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.找零金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.打印时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.打印人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.审核人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.审核时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.收款时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.收款状态 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.业务员 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送货日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.模板名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(684, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "选择文件"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Chk_ismr
        '
        Me.Chk_ismr.AutoSize = True
        Me.Chk_ismr.Location = New System.Drawing.Point(589, 22)
        Me.Chk_ismr.Name = "Chk_ismr"
        Me.Chk_ismr.Size = New System.Drawing.Size(89, 19)
        Me.Chk_ismr.TabIndex = 1
        Me.Chk_ismr.Text = "是否默认"
        Me.Chk_ismr.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Com_djmb)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Com_djbh)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Com_fileEnd)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Com_ywy)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Com_skzt)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Com_sksj)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Com_sfrq)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Com_shsj)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Com_shr)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Com_dyr)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Com_dysj)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Com_zlje)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Com_ssje)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Com_ysje)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Com_zdy5)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Com_zdy4)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Com_zdy3)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Com_zdy2)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Com_zdy1)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Com_je)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Com_jzr)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Com_fhr)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Com_jsr)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Com_skr)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Com_cn)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Com_kj)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Com_zy)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Com_bz)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Com_address)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Com_lxdh)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Com_lxr)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Com_fkrmc)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Com_fklx)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Com_sffs)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Com_date)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Com_djhm)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Com_filegs)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Com_fgh)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Com_mbmc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Txt_filename)
        Me.GroupBox1.Controls.Add(Me.Chk_ismr)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1164, 394)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表头设置"
        '
        'Com_djmb
        '
        Me.Com_djmb.FormattingEnabled = True
        Me.Com_djmb.Location = New System.Drawing.Point(948, 80)
        Me.Com_djmb.Name = "Com_djmb"
        Me.Com_djmb.Size = New System.Drawing.Size(193, 23)
        Me.Com_djmb.TabIndex = 88
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(878, 82)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(67, 15)
        Me.Label41.TabIndex = 87
        Me.Label41.Text = "单据模板"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1033, 354)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(79, 29)
        Me.Button5.TabIndex = 84
        Me.Button5.Text = "删除"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(791, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 83
        Me.Label29.Text = "正在新增"
        '
        'Com_djbh
        '
        Me.Com_djbh.FormattingEnabled = True
        Me.Com_djbh.Location = New System.Drawing.Point(97, 116)
        Me.Com_djbh.Name = "Com_djbh"
        Me.Com_djbh.Size = New System.Drawing.Size(193, 23)
        Me.Com_djbh.TabIndex = 82
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 118)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 15)
        Me.Label28.TabIndex = 81
        Me.Label28.Text = "单据编号"
        '
        'Com_fileEnd
        '
        Me.Com_fileEnd.FormattingEnabled = True
        Me.Com_fileEnd.Location = New System.Drawing.Point(673, 82)
        Me.Com_fileEnd.Name = "Com_fileEnd"
        Me.Com_fileEnd.Size = New System.Drawing.Size(193, 23)
        Me.Com_fileEnd.TabIndex = 80
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(585, 87)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 15)
        Me.Label27.TabIndex = 79
        Me.Label27.Text = "为空时结尾"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(926, 352)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(79, 31)
        Me.Button4.TabIndex = 78
        Me.Button4.Text = "预览数据"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1033, 319)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 29)
        Me.Button3.TabIndex = 77
        Me.Button3.Text = "新建"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(926, 321)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 29)
        Me.Button2.TabIndex = 76
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Com_ywy
        '
        Me.Com_ywy.FormattingEnabled = True
        Me.Com_ywy.Location = New System.Drawing.Point(382, 145)
        Me.Com_ywy.Name = "Com_ywy"
        Me.Com_ywy.Size = New System.Drawing.Size(193, 23)
        Me.Com_ywy.TabIndex = 75
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(312, 147)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 15)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "业务员"
        '
        'Com_skzt
        '
        Me.Com_skzt.FormattingEnabled = True
        Me.Com_skzt.Location = New System.Drawing.Point(382, 319)
        Me.Com_skzt.Name = "Com_skzt"
        Me.Com_skzt.Size = New System.Drawing.Size(193, 23)
        Me.Com_skzt.TabIndex = 73
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(312, 321)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 15)
        Me.Label31.TabIndex = 72
        Me.Label31.Text = "收款状态"
        '
        'Com_sksj
        '
        Me.Com_sksj.FormattingEnabled = True
        Me.Com_sksj.Location = New System.Drawing.Point(382, 290)
        Me.Com_sksj.Name = "Com_sksj"
        Me.Com_sksj.Size = New System.Drawing.Size(193, 23)
        Me.Com_sksj.TabIndex = 71
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(312, 292)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 15)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "收款时间"
        '
        'Com_sfrq
        '
        Me.Com_sfrq.FormattingEnabled = True
        Me.Com_sfrq.Location = New System.Drawing.Point(673, 111)
        Me.Com_sfrq.Name = "Com_sfrq"
        Me.Com_sfrq.Size = New System.Drawing.Size(193, 23)
        Me.Com_sfrq.TabIndex = 69
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(603, 113)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 15)
        Me.Label33.TabIndex = 68
        Me.Label33.Text = "送货日期"
        '
        'Com_shsj
        '
        Me.Com_shsj.FormattingEnabled = True
        Me.Com_shsj.Location = New System.Drawing.Point(673, 360)
        Me.Com_shsj.Name = "Com_shsj"
        Me.Com_shsj.Size = New System.Drawing.Size(193, 23)
        Me.Com_shsj.TabIndex = 67
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(603, 362)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 15)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "审核时间"
        '
        'Com_shr
        '
        Me.Com_shr.FormattingEnabled = True
        Me.Com_shr.Location = New System.Drawing.Point(673, 331)
        Me.Com_shr.Name = "Com_shr"
        Me.Com_shr.Size = New System.Drawing.Size(193, 23)
        Me.Com_shr.TabIndex = 65
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(603, 333)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 15)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "审核人"
        '
        'Com_dyr
        '
        Me.Com_dyr.FormattingEnabled = True
        Me.Com_dyr.Location = New System.Drawing.Point(948, 147)
        Me.Com_dyr.Name = "Com_dyr"
        Me.Com_dyr.Size = New System.Drawing.Size(193, 23)
        Me.Com_dyr.TabIndex = 63
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(878, 149)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 15)
        Me.Label36.TabIndex = 62
        Me.Label36.Text = "打印人"
        '
        'Com_dysj
        '
        Me.Com_dysj.FormattingEnabled = True
        Me.Com_dysj.Location = New System.Drawing.Point(948, 118)
        Me.Com_dysj.Name = "Com_dysj"
        Me.Com_dysj.Size = New System.Drawing.Size(193, 23)
        Me.Com_dysj.TabIndex = 61
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(878, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 15)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "打印时间"
        '
        'Com_zlje
        '
        Me.Com_zlje.FormattingEnabled = True
        Me.Com_zlje.Location = New System.Drawing.Point(382, 261)
        Me.Com_zlje.Name = "Com_zlje"
        Me.Com_zlje.Size = New System.Drawing.Size(193, 23)
        Me.Com_zlje.TabIndex = 59
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(312, 263)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 15)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "找零金额"
        '
        'Com_ssje
        '
        Me.Com_ssje.FormattingEnabled = True
        Me.Com_ssje.Location = New System.Drawing.Point(382, 231)
        Me.Com_ssje.Name = "Com_ssje"
        Me.Com_ssje.Size = New System.Drawing.Size(193, 23)
        Me.Com_ssje.TabIndex = 57
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(312, 233)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 15)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = "实收金额"
        '
        'Com_ysje
        '
        Me.Com_ysje.FormattingEnabled = True
        Me.Com_ysje.Location = New System.Drawing.Point(382, 202)
        Me.Com_ysje.Name = "Com_ysje"
        Me.Com_ysje.Size = New System.Drawing.Size(193, 23)
        Me.Com_ysje.TabIndex = 55
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(311, 204)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(67, 15)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "应收金额"
        '
        'Com_zdy5
        '
        Me.Com_zdy5.FormattingEnabled = True
        Me.Com_zdy5.Location = New System.Drawing.Point(948, 292)
        Me.Com_zdy5.Name = "Com_zdy5"
        Me.Com_zdy5.Size = New System.Drawing.Size(193, 23)
        Me.Com_zdy5.TabIndex = 53
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(875, 294)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 15)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "自定义5"
        '
        'Com_zdy4
        '
        Me.Com_zdy4.FormattingEnabled = True
        Me.Com_zdy4.Location = New System.Drawing.Point(948, 263)
        Me.Com_zdy4.Name = "Com_zdy4"
        Me.Com_zdy4.Size = New System.Drawing.Size(193, 23)
        Me.Com_zdy4.TabIndex = 51
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(875, 265)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 15)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "自定义4"
        '
        'Com_zdy3
        '
        Me.Com_zdy3.FormattingEnabled = True
        Me.Com_zdy3.Location = New System.Drawing.Point(948, 234)
        Me.Com_zdy3.Name = "Com_zdy3"
        Me.Com_zdy3.Size = New System.Drawing.Size(193, 23)
        Me.Com_zdy3.TabIndex = 49
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(875, 236)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 15)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "自定义3"
        '
        'Com_zdy2
        '
        Me.Com_zdy2.FormattingEnabled = True
        Me.Com_zdy2.Location = New System.Drawing.Point(948, 205)
        Me.Com_zdy2.Name = "Com_zdy2"
        Me.Com_zdy2.Size = New System.Drawing.Size(193, 23)
        Me.Com_zdy2.TabIndex = 47
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(875, 207)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 15)
        Me.Label23.TabIndex = 46
        Me.Label23.Text = "自定义2"
        '
        'Com_zdy1
        '
        Me.Com_zdy1.FormattingEnabled = True
        Me.Com_zdy1.Location = New System.Drawing.Point(948, 176)
        Me.Com_zdy1.Name = "Com_zdy1"
        Me.Com_zdy1.Size = New System.Drawing.Size(193, 23)
        Me.Com_zdy1.TabIndex = 45
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(875, 178)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 15)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "自定义1"
        '
        'Com_je
        '
        Me.Com_je.FormattingEnabled = True
        Me.Com_je.Location = New System.Drawing.Point(382, 174)
        Me.Com_je.Name = "Com_je"
        Me.Com_je.Size = New System.Drawing.Size(193, 23)
        Me.Com_je.TabIndex = 43
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(309, 176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 15)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "金额"
        '
        'Com_jzr
        '
        Me.Com_jzr.FormattingEnabled = True
        Me.Com_jzr.Location = New System.Drawing.Point(673, 298)
        Me.Com_jzr.Name = "Com_jzr"
        Me.Com_jzr.Size = New System.Drawing.Size(193, 23)
        Me.Com_jzr.TabIndex = 41
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(600, 300)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 15)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "记帐人"
        '
        'Com_fhr
        '
        Me.Com_fhr.FormattingEnabled = True
        Me.Com_fhr.Location = New System.Drawing.Point(673, 266)
        Me.Com_fhr.Name = "Com_fhr"
        Me.Com_fhr.Size = New System.Drawing.Size(193, 23)
        Me.Com_fhr.TabIndex = 39
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(600, 271)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 15)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "复核人"
        '
        'Com_jsr
        '
        Me.Com_jsr.FormattingEnabled = True
        Me.Com_jsr.Location = New System.Drawing.Point(673, 233)
        Me.Com_jsr.Name = "Com_jsr"
        Me.Com_jsr.Size = New System.Drawing.Size(193, 23)
        Me.Com_jsr.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(600, 235)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 15)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "经手人"
        '
        'Com_skr
        '
        Me.Com_skr.FormattingEnabled = True
        Me.Com_skr.Location = New System.Drawing.Point(673, 204)
        Me.Com_skr.Name = "Com_skr"
        Me.Com_skr.Size = New System.Drawing.Size(193, 23)
        Me.Com_skr.TabIndex = 35
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(600, 206)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 15)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "收款人"
        '
        'Com_cn
        '
        Me.Com_cn.FormattingEnabled = True
        Me.Com_cn.Location = New System.Drawing.Point(673, 174)
        Me.Com_cn.Name = "Com_cn"
        Me.Com_cn.Size = New System.Drawing.Size(193, 23)
        Me.Com_cn.TabIndex = 33
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(615, 177)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "出纳"
        '
        'Com_kj
        '
        Me.Com_kj.FormattingEnabled = True
        Me.Com_kj.Location = New System.Drawing.Point(673, 145)
        Me.Com_kj.Name = "Com_kj"
        Me.Com_kj.Size = New System.Drawing.Size(193, 23)
        Me.Com_kj.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(615, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "会计"
        '
        'Com_zy
        '
        Me.Com_zy.FormattingEnabled = True
        Me.Com_zy.Location = New System.Drawing.Point(382, 354)
        Me.Com_zy.Name = "Com_zy"
        Me.Com_zy.Size = New System.Drawing.Size(193, 23)
        Me.Com_zy.TabIndex = 29
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(324, 357)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 15)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "摘要"
        '
        'Com_bz
        '
        Me.Com_bz.FormattingEnabled = True
        Me.Com_bz.Location = New System.Drawing.Point(97, 357)
        Me.Com_bz.Name = "Com_bz"
        Me.Com_bz.Size = New System.Drawing.Size(193, 23)
        Me.Com_bz.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(39, 360)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "备注"
        '
        'Com_address
        '
        Me.Com_address.FormattingEnabled = True
        Me.Com_address.Location = New System.Drawing.Point(97, 325)
        Me.Com_address.Name = "Com_address"
        Me.Com_address.Size = New System.Drawing.Size(193, 23)
        Me.Com_address.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 327)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "联系地址"
        '
        'Com_lxdh
        '
        Me.Com_lxdh.FormattingEnabled = True
        Me.Com_lxdh.Location = New System.Drawing.Point(97, 296)
        Me.Com_lxdh.Name = "Com_lxdh"
        Me.Com_lxdh.Size = New System.Drawing.Size(193, 23)
        Me.Com_lxdh.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 298)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "联系电话"
        '
        'Com_lxr
        '
        Me.Com_lxr.FormattingEnabled = True
        Me.Com_lxr.Location = New System.Drawing.Point(97, 267)
        Me.Com_lxr.Name = "Com_lxr"
        Me.Com_lxr.Size = New System.Drawing.Size(193, 23)
        Me.Com_lxr.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 15)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "联系人"
        '
        'Com_fkrmc
        '
        Me.Com_fkrmc.FormattingEnabled = True
        Me.Com_fkrmc.Location = New System.Drawing.Point(97, 238)
        Me.Com_fkrmc.Name = "Com_fkrmc"
        Me.Com_fkrmc.Size = New System.Drawing.Size(193, 23)
        Me.Com_fkrmc.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 15)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "付款人名称"
        '
        'Com_fklx
        '
        Me.Com_fklx.FormattingEnabled = True
        Me.Com_fklx.Location = New System.Drawing.Point(97, 208)
        Me.Com_fklx.Name = "Com_fklx"
        Me.Com_fklx.Size = New System.Drawing.Size(193, 23)
        Me.Com_fklx.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "付款类型"
        '
        'Com_sffs
        '
        Me.Com_sffs.FormattingEnabled = True
        Me.Com_sffs.Location = New System.Drawing.Point(97, 178)
        Me.Com_sffs.Name = "Com_sffs"
        Me.Com_sffs.Size = New System.Drawing.Size(193, 23)
        Me.Com_sffs.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "送货方式"
        '
        'Com_date
        '
        Me.Com_date.FormattingEnabled = True
        Me.Com_date.Location = New System.Drawing.Point(97, 145)
        Me.Com_date.Name = "Com_date"
        Me.Com_date.Size = New System.Drawing.Size(193, 23)
        Me.Com_date.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "开单日期"
        '
        'Com_djhm
        '
        Me.Com_djhm.FormattingEnabled = True
        Me.Com_djhm.Location = New System.Drawing.Point(382, 114)
        Me.Com_djhm.Name = "Com_djhm"
        Me.Com_djhm.Size = New System.Drawing.Size(193, 23)
        Me.Com_djhm.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(309, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "运单号"
        '
        'Com_filegs
        '
        Me.Com_filegs.FormattingEnabled = True
        Me.Com_filegs.Items.AddRange(New Object() {".xls", ".txt"})
        Me.Com_filegs.Location = New System.Drawing.Point(97, 86)
        Me.Com_filegs.Name = "Com_filegs"
        Me.Com_filegs.Size = New System.Drawing.Size(193, 23)
        Me.Com_filegs.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "文件格式"
        '
        'Com_fgh
        '
        Me.Com_fgh.FormattingEnabled = True
        Me.Com_fgh.Items.AddRange(New Object() {"|", ";", "制表符", "回车键"})
        Me.Com_fgh.Location = New System.Drawing.Point(382, 84)
        Me.Com_fgh.Name = "Com_fgh"
        Me.Com_fgh.Size = New System.Drawing.Size(193, 23)
        Me.Com_fgh.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(309, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "分隔符"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "导入文件"
        '
        'Com_mbmc
        '
        Me.Com_mbmc.FormattingEnabled = True
        Me.Com_mbmc.Location = New System.Drawing.Point(97, 22)
        Me.Com_mbmc.Name = "Com_mbmc"
        Me.Com_mbmc.Size = New System.Drawing.Size(478, 23)
        Me.Com_mbmc.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "模板名称"
        '
        'Txt_filename
        '
        Me.Txt_filename.Location = New System.Drawing.Point(97, 53)
        Me.Txt_filename.Name = "Txt_filename"
        Me.Txt_filename.Size = New System.Drawing.Size(769, 25)
        Me.Txt_filename.TabIndex = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.编号, Me.单据号码, Me.单据日期, Me.送货方式, Me.付款类型, Me.付款人名称, Me.联系人, Me.联系电话, Me.联系地址, Me.备注, Me.摘要, Me.会计, Me.出纳, Me.收款人, Me.经手人, Me.复核人, Me.记帐人, Me.金额, Me.自定义1, Me.自定义2, Me.自定义3, Me.自定义4, Me.自定义5, Me.应收金额, Me.实收金额, Me.找零金额, Me.打印时间, Me.打印人, Me.审核人, Me.审核时间, Me.收款时间, Me.收款状态, Me.业务员, Me.送货日期, Me.模板名称})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView5.Location = New System.Drawing.Point(7, 69)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(1154, 158)
        Me.DataGridView5.TabIndex = 7
        '
        '编号
        '
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Red
        Me.编号.DefaultCellStyle = DataGridViewCellStyle4
        Me.编号.HeaderText = "编号"
        Me.编号.Name = "编号"
        Me.编号.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        '单据号码
        '
        Me.单据号码.HeaderText = "单据号码"
        Me.单据号码.Name = "单据号码"
        '
        '单据日期
        '
        Me.单据日期.HeaderText = "单据日期"
        Me.单据日期.Name = "单据日期"
        '
        '送货方式
        '
        Me.送货方式.HeaderText = "送货方式"
        Me.送货方式.Name = "送货方式"
        '
        '付款类型
        '
        Me.付款类型.HeaderText = "付款类型"
        Me.付款类型.Name = "付款类型"
        '
        '付款人名称
        '
        Me.付款人名称.HeaderText = "付款人名称"
        Me.付款人名称.Name = "付款人名称"
        '
        '联系人
        '
        Me.联系人.HeaderText = "联系人"
        Me.联系人.Name = "联系人"
        '
        '联系电话
        '
        Me.联系电话.HeaderText = "联系电话"
        Me.联系电话.Name = "联系电话"
        '
        '联系地址
        '
        Me.联系地址.HeaderText = "联系地址"
        Me.联系地址.Name = "联系地址"
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        '
        '摘要
        '
        Me.摘要.HeaderText = "摘要"
        Me.摘要.Name = "摘要"
        '
        '会计
        '
        Me.会计.HeaderText = "会计"
        Me.会计.Name = "会计"
        '
        '出纳
        '
        Me.出纳.HeaderText = "出纳"
        Me.出纳.Name = "出纳"
        '
        '收款人
        '
        Me.收款人.HeaderText = "收款人"
        Me.收款人.Name = "收款人"
        '
        '经手人
        '
        Me.经手人.HeaderText = "经手人"
        Me.经手人.Name = "经手人"
        '
        '复核人
        '
        Me.复核人.HeaderText = "复核人"
        Me.复核人.Name = "复核人"
        '
        '记帐人
        '
        Me.记帐人.HeaderText = "记帐人"
        Me.记帐人.Name = "记帐人"
        '
        '金额
        '
        Me.金额.HeaderText = "金额"
        Me.金额.Name = "金额"
        '
        '自定义1
        '
        Me.自定义1.HeaderText = "自定义1"
        Me.自定义1.Name = "自定义1"
        '
        '自定义2
        '
        Me.自定义2.HeaderText = "自定义2"
        Me.自定义2.Name = "自定义2"
        '
        '自定义3
        '
        Me.自定义3.HeaderText = "自定义3"
        Me.自定义3.Name = "自定义3"
        '
        '自定义4
        '
        Me.自定义4.HeaderText = "自定义4"
        Me.自定义4.Name = "自定义4"
        '
        '自定义5
        '
        Me.自定义5.HeaderText = "自定义5"
        Me.自定义5.Name = "自定义5"
        '
        '应收金额
        '
        Me.应收金额.HeaderText = "应收金额"
        Me.应收金额.Name = "应收金额"
        '
        '实收金额
        '
        Me.实收金额.HeaderText = "实收金额"
        Me.实收金额.Name = "实收金额"
        '
        '找零金额
        '
        Me.找零金额.HeaderText = "找零金额"
        Me.找零金额.Name = "找零金额"
        '
        '打印时间
        '
        Me.打印时间.HeaderText = "打印时间"
        Me.打印时间.Name = "打印时间"
        '
        '打印人
        '
        Me.打印人.HeaderText = "打印人"
        Me.打印人.Name = "打印人"
        '
        '审核人
        '
        Me.审核人.HeaderText = "审核人"
        Me.审核人.Name = "审核人"
        '
        '审核时间
        '
        Me.审核时间.HeaderText = "审核时间"
        Me.审核时间.Name = "审核时间"
        '
        '收款时间
        '
        Me.收款时间.HeaderText = "收款时间"
        Me.收款时间.Name = "收款时间"
        '
        '收款状态
        '
        Me.收款状态.HeaderText = "收款状态"
        Me.收款状态.Name = "收款状态"
        '
        '业务员
        '
        Me.业务员.HeaderText = "业务员"
        Me.业务员.Name = "业务员"
        '
        '送货日期
        '
        Me.送货日期.HeaderText = "送货日期"
        Me.送货日期.Name = "送货日期"
        '
        '模板名称
        '
        Me.模板名称.HeaderText = "模板名称"
        Me.模板名称.Name = "模板名称"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ToolStrip7)
        Me.GroupBox2.Controls.Add(Me.DataGridView5)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 395)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1164, 234)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton1, Me.ToolStripSeparator16, Me.ToolStripButton43, Me.ToolStripButton5, Me.ToolStripSeparator15, Me.ToolStripButton2, Me.ToolStripLabel13, Me.ToolStripSeparator11, Me.ToolStripComboBox4, Me.ToolStripTextBox1, Me.ToolStripSeparator1, Me.ToolStripButton13, Me.ToolStripButton19, Me.ToolStripSeparator6, Me.ToolStripButton8, Me.ToolStripSeparator4, Me.ToolStripButton11, Me.ToolStripButton18, Me.ToolStripSeparator10, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripSeparator3, Me.ToolStripButton9, Me.ToolStripSeparator5})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 21)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip7.Size = New System.Drawing.Size(1158, 44)
        Me.ToolStrip7.TabIndex = 51
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 44)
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
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton7.Text = "导入"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton7.ToolTipText = "开始导入数据"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(73, 41)
        Me.ToolStripButton1.Text = "查询数据"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "查询已导入数据"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 44)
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
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(43, 41)
        Me.ToolStripButton5.Text = "全选"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 44)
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
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(114, 41)
        Me.ToolStripLabel13.Text = "查找项目及内容"
        Me.ToolStripLabel13.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 44)
        Me.ToolStripSeparator11.Visible = False
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(160, 44)
        Me.ToolStripComboBox4.Visible = False
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(200, 44)
        Me.ToolStripTextBox1.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 44)
        Me.ToolStripSeparator1.Visible = False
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
        Me.ToolStripButton13.Visible = False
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
        Me.ToolStripButton19.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 44)
        Me.ToolStripSeparator6.Visible = False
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
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 44)
        Me.ToolStripSeparator4.Visible = False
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
        Me.ToolStripButton11.Visible = False
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(73, 41)
        Me.ToolStripButton18.Text = "批量更新"
        Me.ToolStripButton18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton18.ToolTipText = "批量更新字段，对选中的字段的值进行批量更新"
        Me.ToolStripButton18.Visible = False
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
        Me.ToolStripButton14.Size = New System.Drawing.Size(58, 41)
        Me.ToolStripButton14.Text = "自定义"
        Me.ToolStripButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton14.Visible = False
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(73, 41)
        Me.ToolStripButton15.Text = "显示顺序"
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton15.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 44)
        Me.ToolStripSeparator3.Visible = False
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(88, 41)
        Me.ToolStripButton9.Text = "打印当前行"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton9.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 44)
        '
        'Frm_exKDimport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1179, 625)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_exKDimport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "开单数据导入配置向导"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
