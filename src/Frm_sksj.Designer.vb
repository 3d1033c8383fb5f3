<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_sksj
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim lab_zl As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_sksj))
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.货号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.品名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.平方数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.总平方数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加工单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加工金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其它费用 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.税率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.税额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.总金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.折扣 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.折后金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.颜色 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.批次 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.重量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.让利 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.复制当前行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.插入行将复制的行插入到当前行前面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.插入空白行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除行 = New System.Windows.Forms.ToolStripMenuItem()
        Me.剪切行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清空当前行数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.全选 = New System.Windows.Forms.ToolStripMenuItem()
        Me.增加商品 = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出明细数据 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.设置表格列名与显示顺序 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存当前列显示顺序 = New System.Windows.Forms.ToolStripMenuItem()
        Me.读取文件自动设置列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.隐藏当前列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.是否启用双击明细表头隐藏列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.设置商品单价取值 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置明细行小数点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置规格是否参与运算 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置输金额求单价或数量 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置平方是否参加运ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置规格系数的运算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置水电月度行表运算模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.填充上月行数数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.是否启用送货单已付金额未付金额运算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统默认ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.单栏收据 = New System.Windows.Forms.ToolStripMenuItem()
        Me.物业管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.医药行业ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.广告图绘ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.广告制作ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.玻璃行业ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.塑料制品ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.布料批发ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.电脑销售ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.手机数码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.图文印务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.照明LED工业ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.培训教育收费ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.纸类包装ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.钢铁ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.家具家私ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.物料织造ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.珠宝加工ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.安防消防ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.物流ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.服装ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.化妆品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.汽摩及配件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.化学化工原料ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.商品零售批发ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.来料加工ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出数据库中列与自定义对应表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel27 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.导出明细数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.Tsl_bz = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_bz = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsl_bz1 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_bz1 = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsl_bz2 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_bz2 = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsl_bz3 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_bz3 = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsl_bz4 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_bz4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_gg = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_dw = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_sl1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_dj = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_je = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_jgdj = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_jgje = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_qthy = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_sl = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_se = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_zje = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_zk = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.Tst_zkje = New System.Windows.Forms.ToolStripTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Chk_center = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Chk_logo = New System.Windows.Forms.CheckBox()
        Me.Txt_jcname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_font = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_xpmx = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Txt_botstr = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_topint = New System.Windows.Forms.TextBox()
        Me.Txt_topstr = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_leftint = New System.Windows.Forms.TextBox()
        Me.Com_Print = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Lab_yfje = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txt_sfje = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt_zdy1 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_zdy2 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_zdy3 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_zdy4 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_zdy5 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.dtp_shrq = New System.Windows.Forms.DateTimePicker()
        Me.Lab_shrq = New System.Windows.Forms.Label()
        Me.Com_shfs = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Com_ywy = New System.Windows.Forms.ComboBox()
        Me.Lab_ywy = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Com_mb = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_remark = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.开单日期DateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Txt_lxr = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_address = New System.Windows.Forms.TextBox()
        Me.txt_djhm = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Txt_phone = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_fkrmc = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Lab_经手人 = New System.Windows.Forms.Label()
        Me.Com_jsr = New System.Windows.Forms.ComboBox()
        Me.Lab_收款人 = New System.Windows.Forms.Label()
        Me.Com_skr = New System.Windows.Forms.ComboBox()
        Me.Lab_记帐人 = New System.Windows.Forms.Label()
        Me.Com_jzr = New System.Windows.Forms.ComboBox()
        Me.Lab_复核人 = New System.Windows.Forms.Label()
        Me.Com_fhr = New System.Windows.Forms.ComboBox()
        Me.Lab_会计 = New System.Windows.Forms.Label()
        Me.Com_kj = New System.Windows.Forms.ComboBox()
        Me.Lab_出纳 = New System.Windows.Forms.Label()
        Me.Com_cn = New System.Windows.Forms.ComboBox()
        Me.txt_je = New System.Windows.Forms.TextBox()
        Me.Lab_wsje = New System.Windows.Forms.Label()
        Me.Lab_ysje = New System.Windows.Forms.Label()
        Me.Lab_ljje = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_zl = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Com_zy = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_dx = New System.Windows.Forms.TextBox()
        Me.Com_fklx = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton50 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        lab_zl = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab_zl
        '
        lab_zl.AutoSize = True
        lab_zl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        lab_zl.Location = New System.Drawing.Point(532, 24)
        lab_zl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lab_zl.Name = "lab_zl"
        lab_zl.Size = New System.Drawing.Size(75, 15)
        lab_zl.TabIndex = 77
        lab_zl.Text = "未收金额:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Label18.Location = New System.Drawing.Point(274, 28)
        Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(75, 15)
        Label18.TabIndex = 75
        Label18.Text = "已收金额:"
        Me.ToolTip1.SetToolTip(Label18, "双击填实收金额,输入金额按 回车键 打印小票")
        AddHandler Label18.Click, AddressOf Me.Label18_Click
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("宋体", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Label14.Location = New System.Drawing.Point(23, 110)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(232, 47)
        Label14.TabIndex = 73
        Label14.Text = "应收金额:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(4, 64)
        Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(0, 15)
        Label17.TabIndex = 115
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Label10.Location = New System.Drawing.Point(14, 62)
        Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(90, 15)
        Label10.TabIndex = 183
        Label10.Text = "前累计金额:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Label34.Location = New System.Drawing.Point(259, 61)
        Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(90, 15)
        Label34.TabIndex = 185
        Label34.Text = "前已收金额:"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Label36.Location = New System.Drawing.Point(517, 60)
        Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(90, 15)
        Label36.TabIndex = 187
        Label36.Text = "前未收金额:"
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.AutoSize = False
        Me.ToolStripComboBox4.AutoToolTip = True
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(105, 28)
        Me.ToolStripComboBox4.Text = "请输入货号、拼音编码、品名,然后再点 增加明细 按钮"
        Me.ToolStripComboBox4.ToolTipText = "请输入货号、拼音编码、品名,然后再点 增加明细 按钮"
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToOrderColumns = True
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView5.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView5.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.货号, Me.品名, Me.规格, Me.单位, Me.平方数, Me.数量, Me.总平方数, Me.单价, Me.金额, Me.加工单价, Me.加工金额, Me.其它费用, Me.税率, Me.税额, Me.总金额, Me.折扣, Me.折后金额, Me.备注, Me.备注1, Me.备注2, Me.备注3, Me.备注4, Me.条码, Me.颜色, Me.批次, Me.重量, Me.让利, Me.备注5, Me.备注6, Me.备注7, Me.备注8, Me.备注9, Me.备注10})
        Me.DataGridView5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView5.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView5.Location = New System.Drawing.Point(4, 14)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(1222, 161)
        Me.DataGridView5.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.DataGridView5, "明细录入方式有两种：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.直接输入货号,规格,品名,单位;再填数量,单价" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.点击 货号 输入或选择," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果商品不存在，请先在商品资料录入或者批量导入" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输入时支持回车键，向上向下箭头键；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "规格支持两个数字相乘录入求面积运算，如输入 5*6 自动求得平方数 30")
        '
        '货号
        '
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Red
        Me.货号.DefaultCellStyle = DataGridViewCellStyle8
        Me.货号.HeaderText = "货号"
        Me.货号.Name = "货号"
        Me.货号.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        '品名
        '
        Me.品名.HeaderText = "品名"
        Me.品名.Name = "品名"
        '
        '规格
        '
        Me.规格.HeaderText = "规格"
        Me.规格.Name = "规格"
        '
        '单位
        '
        Me.单位.HeaderText = "单位"
        Me.单位.Name = "单位"
        '
        '平方数
        '
        Me.平方数.HeaderText = "平方数"
        Me.平方数.Name = "平方数"
        '
        '数量
        '
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        '
        '总平方数
        '
        Me.总平方数.HeaderText = "总平方数"
        Me.总平方数.Name = "总平方数"
        '
        '单价
        '
        Me.单价.HeaderText = "单价"
        Me.单价.Name = "单价"
        '
        '金额
        '
        Me.金额.HeaderText = "金额"
        Me.金额.Name = "金额"
        '
        '加工单价
        '
        Me.加工单价.HeaderText = "加工单价"
        Me.加工单价.Name = "加工单价"
        '
        '加工金额
        '
        Me.加工金额.HeaderText = "加工金额"
        Me.加工金额.Name = "加工金额"
        '
        '其它费用
        '
        Me.其它费用.HeaderText = "其它费用"
        Me.其它费用.Name = "其它费用"
        '
        '税率
        '
        Me.税率.HeaderText = "税率"
        Me.税率.Name = "税率"
        '
        '税额
        '
        Me.税额.HeaderText = "税额"
        Me.税额.Name = "税额"
        '
        '总金额
        '
        Me.总金额.HeaderText = "总金额"
        Me.总金额.Name = "总金额"
        '
        '折扣
        '
        Me.折扣.HeaderText = "折扣"
        Me.折扣.Name = "折扣"
        '
        '折后金额
        '
        Me.折后金额.HeaderText = "折后金额"
        Me.折后金额.Name = "折后金额"
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        '
        '备注1
        '
        Me.备注1.HeaderText = "备注1"
        Me.备注1.Name = "备注1"
        '
        '备注2
        '
        Me.备注2.HeaderText = "备注2"
        Me.备注2.Name = "备注2"
        '
        '备注3
        '
        Me.备注3.HeaderText = "备注3"
        Me.备注3.Name = "备注3"
        '
        '备注4
        '
        Me.备注4.HeaderText = "备注4"
        Me.备注4.Name = "备注4"
        '
        '条码
        '
        Me.条码.HeaderText = "条形码"
        Me.条码.Name = "条码"
        '
        '颜色
        '
        Me.颜色.HeaderText = "颜色"
        Me.颜色.Name = "颜色"
        '
        '批次
        '
        Me.批次.HeaderText = "批次"
        Me.批次.Name = "批次"
        '
        '重量
        '
        Me.重量.HeaderText = "重量"
        Me.重量.Name = "重量"
        '
        '让利
        '
        Me.让利.HeaderText = "让利"
        Me.让利.Name = "让利"
        '
        '备注5
        '
        Me.备注5.HeaderText = "备注5"
        Me.备注5.Name = "备注5"
        '
        '备注6
        '
        Me.备注6.HeaderText = "备注6"
        Me.备注6.Name = "备注6"
        '
        '备注7
        '
        Me.备注7.HeaderText = "备注7"
        Me.备注7.Name = "备注7"
        '
        '备注8
        '
        Me.备注8.HeaderText = "备注8"
        Me.备注8.Name = "备注8"
        '
        '备注9
        '
        Me.备注9.HeaderText = "备注9"
        Me.备注9.Name = "备注9"
        '
        '备注10
        '
        Me.备注10.HeaderText = "备注10"
        Me.备注10.Name = "备注10"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制当前行ToolStripMenuItem, Me.粘贴行ToolStripMenuItem, Me.插入行将复制的行插入到当前行前面ToolStripMenuItem, Me.插入空白行ToolStripMenuItem, Me.ToolStripSeparator32, Me.删除行, Me.剪切行ToolStripMenuItem, Me.清空当前行数据ToolStripMenuItem, Me.ToolStripSeparator31, Me.全选, Me.增加商品, Me.导出明细数据, Me.ToolStripSeparator30, Me.设置表格列名与显示顺序, Me.保存当前列显示顺序, Me.读取文件自动设置列ToolStripMenuItem, Me.ToolStripSeparator25, Me.隐藏当前列ToolStripMenuItem, Me.是否启用双击明细表头隐藏列ToolStripMenuItem, Me.ToolStripSeparator26, Me.设置商品单价取值, Me.设置明细行小数点ToolStripMenuItem, Me.设置规格是否参与运算, Me.设置输金额求单价或数量, Me.设置平方是否参加运ToolStripMenuItem, Me.设置规格系数的运算ToolStripMenuItem, Me.设置水电月度行表运算模式ToolStripMenuItem, Me.填充上月行数数据ToolStripMenuItem, Me.是否启用送货单已付金额未付金额运算ToolStripMenuItem, Me.ToolStripSeparator27, Me.ToolStripMenuItem1, Me.导出数据库中列与自定义对应表ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(344, 664)
        '
        '复制当前行ToolStripMenuItem
        '
        Me.复制当前行ToolStripMenuItem.Name = "复制当前行ToolStripMenuItem"
        Me.复制当前行ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.复制当前行ToolStripMenuItem.Text = "复制当前行"
        '
        '粘贴行ToolStripMenuItem
        '
        Me.粘贴行ToolStripMenuItem.Name = "粘贴行ToolStripMenuItem"
        Me.粘贴行ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.粘贴行ToolStripMenuItem.Text = "粘贴当前行(将复制的行替换当前行数据)"
        '
        '插入行将复制的行插入到当前行前面ToolStripMenuItem
        '
        Me.插入行将复制的行插入到当前行前面ToolStripMenuItem.Name = "插入行将复制的行插入到当前行前面ToolStripMenuItem"
        Me.插入行将复制的行插入到当前行前面ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.插入行将复制的行插入到当前行前面ToolStripMenuItem.Text = "插入行(将复制的行插入到当前行前面)"
        '
        '插入空白行ToolStripMenuItem
        '
        Me.插入空白行ToolStripMenuItem.Name = "插入空白行ToolStripMenuItem"
        Me.插入空白行ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.插入空白行ToolStripMenuItem.Text = "插入空白行(在当前行前面插入)"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(340, 6)
        '
        '删除行
        '
        Me.删除行.Name = "删除行"
        Me.删除行.Size = New System.Drawing.Size(343, 24)
        Me.删除行.Text = "删除选中行"
        '
        '剪切行ToolStripMenuItem
        '
        Me.剪切行ToolStripMenuItem.Name = "剪切行ToolStripMenuItem"
        Me.剪切行ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.剪切行ToolStripMenuItem.Text = "剪切当前行"
        '
        '清空当前行数据ToolStripMenuItem
        '
        Me.清空当前行数据ToolStripMenuItem.Name = "清空当前行数据ToolStripMenuItem"
        Me.清空当前行数据ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.清空当前行数据ToolStripMenuItem.Text = "清空当前行数据"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(340, 6)
        '
        '全选
        '
        Me.全选.Name = "全选"
        Me.全选.Size = New System.Drawing.Size(343, 24)
        Me.全选.Text = "全选"
        '
        '增加商品
        '
        Me.增加商品.Name = "增加商品"
        Me.增加商品.Size = New System.Drawing.Size(343, 24)
        Me.增加商品.Text = "增加 修改 删除商品"
        '
        '导出明细数据
        '
        Me.导出明细数据.Name = "导出明细数据"
        Me.导出明细数据.Size = New System.Drawing.Size(343, 24)
        Me.导出明细数据.Text = "导出明细数据"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(340, 6)
        '
        '设置表格列名与显示顺序
        '
        Me.设置表格列名与显示顺序.Name = "设置表格列名与显示顺序"
        Me.设置表格列名与显示顺序.Size = New System.Drawing.Size(343, 24)
        Me.设置表格列名与显示顺序.Text = "设置列名称 是否显示 显示顺序"
        '
        '保存当前列显示顺序
        '
        Me.保存当前列显示顺序.Name = "保存当前列显示顺序"
        Me.保存当前列显示顺序.Size = New System.Drawing.Size(343, 24)
        Me.保存当前列显示顺序.Text = "保存列显示顺序 宽度"
        '
        '读取文件自动设置列ToolStripMenuItem
        '
        Me.读取文件自动设置列ToolStripMenuItem.Name = "读取文件自动设置列ToolStripMenuItem"
        Me.读取文件自动设置列ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.读取文件自动设置列ToolStripMenuItem.Text = "读取文件自动设置列"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(340, 6)
        '
        '隐藏当前列ToolStripMenuItem
        '
        Me.隐藏当前列ToolStripMenuItem.Name = "隐藏当前列ToolStripMenuItem"
        Me.隐藏当前列ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.隐藏当前列ToolStripMenuItem.Text = "隐藏当前列"
        '
        '是否启用双击明细表头隐藏列ToolStripMenuItem
        '
        Me.是否启用双击明细表头隐藏列ToolStripMenuItem.Name = "是否启用双击明细表头隐藏列ToolStripMenuItem"
        Me.是否启用双击明细表头隐藏列ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.是否启用双击明细表头隐藏列ToolStripMenuItem.Text = "是否启用双击明细表头隐藏列"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(340, 6)
        '
        '设置商品单价取值
        '
        Me.设置商品单价取值.Name = "设置商品单价取值"
        Me.设置商品单价取值.Size = New System.Drawing.Size(343, 24)
        Me.设置商品单价取值.Text = "设置商品单价取值"
        '
        '设置明细行小数点ToolStripMenuItem
        '
        Me.设置明细行小数点ToolStripMenuItem.Name = "设置明细行小数点ToolStripMenuItem"
        Me.设置明细行小数点ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.设置明细行小数点ToolStripMenuItem.Text = "设置明细行小数点"
        '
        '设置规格是否参与运算
        '
        Me.设置规格是否参与运算.Name = "设置规格是否参与运算"
        Me.设置规格是否参与运算.Size = New System.Drawing.Size(343, 24)
        Me.设置规格是否参与运算.Text = "设置规格是否参与运算"
        '
        '设置输金额求单价或数量
        '
        Me.设置输金额求单价或数量.Name = "设置输金额求单价或数量"
        Me.设置输金额求单价或数量.Size = New System.Drawing.Size(343, 24)
        Me.设置输金额求单价或数量.Text = "设置输金额，求单价或数量"
        '
        '设置平方是否参加运ToolStripMenuItem
        '
        Me.设置平方是否参加运ToolStripMenuItem.Name = "设置平方是否参加运ToolStripMenuItem"
        Me.设置平方是否参加运ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.设置平方是否参加运ToolStripMenuItem.Text = "设置平方是否参加金额运算"
        '
        '设置规格系数的运算ToolStripMenuItem
        '
        Me.设置规格系数的运算ToolStripMenuItem.Name = "设置规格系数的运算ToolStripMenuItem"
        Me.设置规格系数的运算ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.设置规格系数的运算ToolStripMenuItem.Text = "设置平方数=规格*系数的运算"
        '
        '设置水电月度行表运算模式ToolStripMenuItem
        '
        Me.设置水电月度行表运算模式ToolStripMenuItem.Name = "设置水电月度行表运算模式ToolStripMenuItem"
        Me.设置水电月度行表运算模式ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.设置水电月度行表运算模式ToolStripMenuItem.Text = "设置水电月度行表运算模式"
        '
        '填充上月行数数据ToolStripMenuItem
        '
        Me.填充上月行数数据ToolStripMenuItem.Name = "填充上月行数数据ToolStripMenuItem"
        Me.填充上月行数数据ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.填充上月行数数据ToolStripMenuItem.Text = "填充上月行数数据"
        '
        '是否启用送货单已付金额未付金额运算ToolStripMenuItem
        '
        Me.是否启用送货单已付金额未付金额运算ToolStripMenuItem.Name = "是否启用送货单已付金额未付金额运算ToolStripMenuItem"
        Me.是否启用送货单已付金额未付金额运算ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.是否启用送货单已付金额未付金额运算ToolStripMenuItem.Text = "是否启用送货单已付金额,未付金额运算"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(340, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统默认ToolStripMenuItem, Me.ToolStripMenuItem2, Me.单栏收据, Me.物业管理ToolStripMenuItem, Me.医药行业ToolStripMenuItem, Me.广告图绘ToolStripMenuItem, Me.广告制作ToolStripMenuItem, Me.玻璃行业ToolStripMenuItem7, Me.塑料制品ToolStripMenuItem2, Me.布料批发ToolStripMenuItem, Me.电脑销售ToolStripMenuItem, Me.手机数码ToolStripMenuItem, Me.图文印务ToolStripMenuItem, Me.照明LED工业ToolStripMenuItem, Me.培训教育收费ToolStripMenuItem, Me.纸类包装ToolStripMenuItem, Me.钢铁ToolStripMenuItem, Me.家具家私ToolStripMenuItem, Me.物料织造ToolStripMenuItem, Me.珠宝加工ToolStripMenuItem, Me.安防消防ToolStripMenuItem, Me.物流ToolStripMenuItem, Me.服装ToolStripMenuItem, Me.化妆品ToolStripMenuItem, Me.汽摩及配件ToolStripMenuItem, Me.化学化工原料ToolStripMenuItem, Me.商品零售批发ToolStripMenuItem, Me.来料加工ToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(343, 24)
        Me.ToolStripMenuItem1.Text = "行业分类快速设置"
        '
        '系统默认ToolStripMenuItem
        '
        Me.系统默认ToolStripMenuItem.Name = "系统默认ToolStripMenuItem"
        Me.系统默认ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.系统默认ToolStripMenuItem.Text = "系统默认--货号  品名  规格  单位  数量  单价  金额  备注"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(1059, 24)
        Me.ToolStripMenuItem2.Text = "税控开票--企业商品编码  品名 税控商品编码  规格 型号 优惠政策标识 零税率标识 优惠政策说明 单位  数量  单价  金额 税率 税额 扣除额 总金额 备注"
        '
        '单栏收据
        '
        Me.单栏收据.Name = "单栏收据"
        Me.单栏收据.Size = New System.Drawing.Size(1059, 24)
        Me.单栏收据.Text = "单栏收据"
        '
        '物业管理ToolStripMenuItem
        '
        Me.物业管理ToolStripMenuItem.Name = "物业管理ToolStripMenuItem"
        Me.物业管理ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.物业管理ToolStripMenuItem.Text = "物业管理--货号 收费项目 规格 单位 " & Global.Microsoft.VisualBasic.ChrW(9) & "本月行数 上月行数 用量" & Global.Microsoft.VisualBasic.ChrW(9) & "单价 金额 备注"
        '
        '医药行业ToolStripMenuItem
        '
        Me.医药行业ToolStripMenuItem.Name = "医药行业ToolStripMenuItem"
        Me.医药行业ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.医药行业ToolStripMenuItem.Text = "医药行业--货号 品名 规格 产地 剂型 包装 件数 批号 有效期 数量 单价 金额 批准文号"
        '
        '广告图绘ToolStripMenuItem
        '
        Me.广告图绘ToolStripMenuItem.Name = "广告图绘ToolStripMenuItem"
        Me.广告图绘ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.广告图绘ToolStripMenuItem.Text = "广告图绘--货号  品名  规格  单位  平方数  数量  总平方数  单价  金额  备注"
        '
        '广告制作ToolStripMenuItem
        '
        Me.广告制作ToolStripMenuItem.Name = "广告制作ToolStripMenuItem"
        Me.广告制作ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.广告制作ToolStripMenuItem.Text = "广告制作--货号  品名  规格  单位  平方数  数量  总平方数  单价  金额  加工单价  加工金额  其它费用  总金额  备注"
        '
        '玻璃行业ToolStripMenuItem7
        '
        Me.玻璃行业ToolStripMenuItem7.Name = "玻璃行业ToolStripMenuItem7"
        Me.玻璃行业ToolStripMenuItem7.Size = New System.Drawing.Size(1059, 24)
        Me.玻璃行业ToolStripMenuItem7.Text = "玻璃行业--货号  品名  规格  单位  平方数  数量  总平方数  单价  金额  平边数量  平边单价  平边金额    总金额  备注"
        '
        '塑料制品ToolStripMenuItem2
        '
        Me.塑料制品ToolStripMenuItem2.Name = "塑料制品ToolStripMenuItem2"
        Me.塑料制品ToolStripMenuItem2.Size = New System.Drawing.Size(1059, 24)
        Me.塑料制品ToolStripMenuItem2.Text = "塑料制品--货号 品名 规格 件数 装箱数 单价 金额 体积 备注"
        '
        '布料批发ToolStripMenuItem
        '
        Me.布料批发ToolStripMenuItem.Name = "布料批发ToolStripMenuItem"
        Me.布料批发ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.布料批发ToolStripMenuItem.Text = "布料服装批发--货号  品名  各数量  单位  总数量  单价  金额  备注"
        '
        '电脑销售ToolStripMenuItem
        '
        Me.电脑销售ToolStripMenuItem.Name = "电脑销售ToolStripMenuItem"
        Me.电脑销售ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.电脑销售ToolStripMenuItem.Text = "电器电脑销售--货号  品名  规格  单位  数量  单价  金额  折扣  折后金额  备注"
        '
        '手机数码ToolStripMenuItem
        '
        Me.手机数码ToolStripMenuItem.Name = "手机数码ToolStripMenuItem"
        Me.手机数码ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.手机数码ToolStripMenuItem.Text = "手机数码--货号  商品名称  配置  机身码  单位  数量  单价  金额  备注"
        '
        '图文印务ToolStripMenuItem
        '
        Me.图文印务ToolStripMenuItem.Name = "图文印务ToolStripMenuItem"
        Me.图文印务ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.图文印务ToolStripMenuItem.Text = "图文印务印刷--货号  项目名称  规格  单位  P数/页  数量  合计  单价  金额  备注"
        '
        '照明LED工业ToolStripMenuItem
        '
        Me.照明LED工业ToolStripMenuItem.Name = "照明LED工业ToolStripMenuItem"
        Me.照明LED工业ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.照明LED工业ToolStripMenuItem.Text = "照明LED工业--货号  品名  规格  商标  色温  单位  数量  单价  金额  备注"
        '
        '培训教育收费ToolStripMenuItem
        '
        Me.培训教育收费ToolStripMenuItem.Name = "培训教育收费ToolStripMenuItem"
        Me.培训教育收费ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.培训教育收费ToolStripMenuItem.Text = "培训教育收费--货号  收费项目  收费标准  单位  数量  单价  金额  代收款项  总金额  备注"
        '
        '纸类包装ToolStripMenuItem
        '
        Me.纸类包装ToolStripMenuItem.Name = "纸类包装ToolStripMenuItem"
        Me.纸类包装ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.纸类包装ToolStripMenuItem.Text = "纸类包装--货号  品名  规格(长*宽*高) 系数 单位  平方数  数量  总平方数  单价  金额  备注 "
        '
        '钢铁ToolStripMenuItem
        '
        Me.钢铁ToolStripMenuItem.Name = "钢铁ToolStripMenuItem"
        Me.钢铁ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.钢铁ToolStripMenuItem.Text = "钢铁钢材--货号  品名  规格 系数 单位  平方数  数量  总平方数  单价  金额  备注"
        '
        '家具家私ToolStripMenuItem
        '
        Me.家具家私ToolStripMenuItem.Name = "家具家私ToolStripMenuItem"
        Me.家具家私ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.家具家私ToolStripMenuItem.Text = "家具家私--货号  品名  规格  颜色  单位  数量  单价  金额  备注"
        '
        '物料织造ToolStripMenuItem
        '
        Me.物料织造ToolStripMenuItem.Name = "物料织造ToolStripMenuItem"
        Me.物料织造ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.物料织造ToolStripMenuItem.Text = "物料织造--货号  订单号码  pos  料号  品名  规格型号  单位  数量  单价  金额  备注  "
        '
        '珠宝加工ToolStripMenuItem
        '
        Me.珠宝加工ToolStripMenuItem.Name = "珠宝加工ToolStripMenuItem"
        Me.珠宝加工ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.珠宝加工ToolStripMenuItem.Text = "珠宝加工"
        '
        '安防消防ToolStripMenuItem
        '
        Me.安防消防ToolStripMenuItem.Name = "安防消防ToolStripMenuItem"
        Me.安防消防ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.安防消防ToolStripMenuItem.Text = "安防消防"
        '
        '物流ToolStripMenuItem
        '
        Me.物流ToolStripMenuItem.Name = "物流ToolStripMenuItem"
        Me.物流ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.物流ToolStripMenuItem.Text = "物流运输"
        '
        '服装ToolStripMenuItem
        '
        Me.服装ToolStripMenuItem.Name = "服装ToolStripMenuItem"
        Me.服装ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.服装ToolStripMenuItem.Text = "服装鞋帽"
        '
        '化妆品ToolStripMenuItem
        '
        Me.化妆品ToolStripMenuItem.Name = "化妆品ToolStripMenuItem"
        Me.化妆品ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.化妆品ToolStripMenuItem.Text = "化妆品"
        '
        '汽摩及配件ToolStripMenuItem
        '
        Me.汽摩及配件ToolStripMenuItem.Name = "汽摩及配件ToolStripMenuItem"
        Me.汽摩及配件ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.汽摩及配件ToolStripMenuItem.Text = "汽摩及配件"
        '
        '化学化工原料ToolStripMenuItem
        '
        Me.化学化工原料ToolStripMenuItem.Name = "化学化工原料ToolStripMenuItem"
        Me.化学化工原料ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.化学化工原料ToolStripMenuItem.Text = "化学化工原料"
        '
        '商品零售批发ToolStripMenuItem
        '
        Me.商品零售批发ToolStripMenuItem.Name = "商品零售批发ToolStripMenuItem"
        Me.商品零售批发ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.商品零售批发ToolStripMenuItem.Text = "商品零售批发"
        '
        '来料加工ToolStripMenuItem
        '
        Me.来料加工ToolStripMenuItem.Name = "来料加工ToolStripMenuItem"
        Me.来料加工ToolStripMenuItem.Size = New System.Drawing.Size(1059, 24)
        Me.来料加工ToolStripMenuItem.Text = "电子来料加工"
        '
        '导出数据库中列与自定义对应表ToolStripMenuItem
        '
        Me.导出数据库中列与自定义对应表ToolStripMenuItem.Name = "导出数据库中列与自定义对应表ToolStripMenuItem"
        Me.导出数据库中列与自定义对应表ToolStripMenuItem.Size = New System.Drawing.Size(343, 24)
        Me.导出数据库中列与自定义对应表ToolStripMenuItem.Text = "导出数据库中列与自定义对应表"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(43, 25)
        Me.ToolStripLabel7.Text = "数量:"
        '
        'ToolStrip8
        '
        Me.ToolStrip8.BackgroundImage = CType(resources.GetObject("ToolStrip8.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton36, Me.ToolStripSeparator9, Me.ToolStripButton3, Me.ToolStripButton8, Me.ToolStripSeparator5, Me.ToolStripButton37, Me.ToolStripButton4, Me.ToolStripSeparator17, Me.ToolStripButton13, Me.ToolStripSeparator11, Me.ToolStripButton20, Me.ToolStripButton23, Me.ToolStripButton21, Me.ToolStripButton1, Me.ToolStripSeparator16, Me.ToolStripButton7, Me.ToolStripButton22, Me.ToolStripSeparator22, Me.ToolStripLabel7, Me.ToolStripLabel8, Me.ToolStripSeparator7, Me.ToolStripLabel9, Me.ToolStripLabel10, Me.ToolStripSeparator14, Me.ToolStripLabel22, Me.ToolStripLabel23, Me.ToolStripSeparator6, Me.ToolStripLabel20, Me.ToolStripLabel21, Me.ToolStripSeparator15, Me.ToolStripLabel24, Me.ToolStripLabel25, Me.ToolStripSeparator13, Me.ToolStripLabel11, Me.ToolStripLabel12, Me.ToolStripSeparator21, Me.ToolStripLabel27, Me.ComboBox2, Me.ToolStripButton15, Me.ToolStripButton35})
        Me.ToolStrip8.Location = New System.Drawing.Point(4, 178)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1222, 28)
        Me.ToolStrip8.TabIndex = 50
        Me.ToolStrip8.Text = "ToolStrip8"
        Me.ToolTip1.SetToolTip(Me.ToolStrip8, "明细录入方式有两种：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.直接输入货号,规格,品名,单位;再填数量,单价" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.点击 货号 输入或选择," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果商品不存在，请先在商品资料录入或者批量导入" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输入时支持回车键，向上向下箭头键；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "规格支持两个数字相乘录入求面积运算，如输入 5*6 自动求得平方数 30")
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton36.Text = "选择商品"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton3.Text = "删除选中行"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton8.Text = "全选"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton37.Image = CType(resources.GetObject("ToolStripButton37.Image"), System.Drawing.Image)
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton37.Text = "导入数据,请先导出模板，"
        Me.ToolStripButton37.ToolTipText = "导入数据,请先导出模板，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "然后按照导出的格式填写再次导入"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton4.Text = "导出明细到EXCEL"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 28)
        Me.ToolStripSeparator17.Visible = False
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton13.Text = "取淘宝订单"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 28)
        Me.ToolStripSeparator11.Visible = False
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton20.Text = "设置商品单价取值"
        Me.ToolStripButton20.Visible = False
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton23.Text = "设置规格是否参与运算"
        Me.ToolStripButton23.Visible = False
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton21.Text = "设置输金额，求单价或数量"
        Me.ToolStripButton21.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton1.Text = "设置明细列显示,顺序"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 28)
        Me.ToolStripSeparator16.Visible = False
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton7.Text = "自定义列可见性，顺序"
        Me.ToolStripButton7.Visible = False
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton22.Text = "保存当前列显示顺序"
        Me.ToolStripButton22.Visible = False
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel8.Text = "0"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(43, 25)
        Me.ToolStripLabel9.Text = "金额:"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel10.Text = "0"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(73, 25)
        Me.ToolStripLabel22.Text = "加工金额:"
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel23.Text = "0"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(43, 25)
        Me.ToolStripLabel20.Text = "税额:"
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel21.Text = "0"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(58, 25)
        Me.ToolStripLabel24.Text = "总金额:"
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel25.Text = "0"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(73, 25)
        Me.ToolStripLabel11.Text = "折后金额:"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(18, 25)
        Me.ToolStripLabel12.Text = "0"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel27
        '
        Me.ToolStripLabel27.Name = "ToolStripLabel27"
        Me.ToolStripLabel27.Size = New System.Drawing.Size(69, 25)
        Me.ToolStripLabel27.Text = "整单拆扣"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoSize = False
        Me.ComboBox2.Items.AddRange(New Object() {"0.9144%", "1%"})
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(52, 28)
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton15.Text = "设置折扣"
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.Image = CType(resources.GetObject("ToolStripButton35.Image"), System.Drawing.Image)
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton35.Text = "ToolStripButton35"
        Me.ToolStripButton35.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Controls.Add(Me.ToolStrip8)
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Controls.Add(Me.DataGridView5)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 219)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(1230, 210)
        Me.GroupBox2.TabIndex = 81
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "明细录入方式有两种：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.直接输入货号,规格,品名,单位;再填数量,单价" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.点击 货号 输入或选择," & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果商品不存在，请先在商品资料录入或者批量导入" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输入时支持回车键，向上向下箭头键；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "规格支持两个数字相乘录入求面积运算，如输入 5*6 自动求得平方数 30" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.支持扫描枪快速录入，点货号，用扫描枪读码，确认录入;")
        '
        'ListBox1
        '
        Me.ListBox1.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.ListBox1.FullRowSelect = True
        Me.ListBox1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListBox1.Location = New System.Drawing.Point(54, 36)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(187, 138)
        Me.ListBox1.TabIndex = 191
        Me.ListBox1.UseCompatibleStateImageBehavior = False
        Me.ListBox1.View = System.Windows.Forms.View.List
        Me.ListBox1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox10)
        Me.Panel2.Controls.Add(Me.DataGridView3)
        Me.Panel2.Location = New System.Drawing.Point(683, 138)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(486, 161)
        Me.Panel2.TabIndex = 123
        Me.ToolTip1.SetToolTip(Me.Panel2, "* 双击选择商品单价")
        Me.Panel2.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Image = My.Resources.Resources.btn_close
        Me.PictureBox10.Location = New System.Drawing.Point(458, 130)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 22)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 122
        Me.PictureBox10.TabStop = False
        '
        'DataGridView3
        '
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridView3.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView3.Location = New System.Drawing.Point(5, 2)
        Me.DataGridView3.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView3.RowTemplate.Height = 23
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(479, 159)
        Me.DataGridView3.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.DataGridView3, "* 双击选择商品")
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripSeparator28, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripSeparator29, Me.导出明细数据ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(214, 136)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(213, 24)
        Me.ToolStripMenuItem3.Text = "增加商品"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(213, 24)
        Me.ToolStripMenuItem4.Text = "设置列名与显示顺序"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(213, 24)
        Me.ToolStripMenuItem5.Text = "保存当前列显示顺序"
        Me.ToolStripMenuItem5.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(213, 24)
        Me.ToolStripMenuItem6.Text = "隐藏当前列"
        Me.ToolStripMenuItem6.Visible = False
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(210, 6)
        '
        '导出明细数据ToolStripMenuItem
        '
        Me.导出明细数据ToolStripMenuItem.Name = "导出明细数据ToolStripMenuItem"
        Me.导出明细数据ToolStripMenuItem.Size = New System.Drawing.Size(213, 24)
        Me.导出明细数据ToolStripMenuItem.Text = "导出明细数据"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.DataGridView2)
        Me.Panel1.Location = New System.Drawing.Point(39, 50)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(623, 161)
        Me.Panel1.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.Panel1, "* 双击选择商品")
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.btn_close
        Me.PictureBox1.Location = New System.Drawing.Point(598, 130)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 22)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 122
        Me.PictureBox1.TabStop = False
        '
        'DataGridView2
        '
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.Location = New System.Drawing.Point(4, 2)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(618, 159)
        Me.DataGridView2.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.DataGridView2, "* 双击选择商品")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripLabel19, Me.Tsl_bz, Me.Tst_bz, Me.Tsl_bz1, Me.Tst_bz1, Me.Tsl_bz2, Me.Tst_bz2, Me.Tsl_bz3, Me.Tst_bz3, Me.Tsl_bz4, Me.Tst_bz4, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator20})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 22)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(1435, 27)
        Me.ToolStrip2.TabIndex = 119
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolStrip2.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(0, 24)
        '
        'Tsl_bz
        '
        Me.Tsl_bz.Name = "Tsl_bz"
        Me.Tsl_bz.Size = New System.Drawing.Size(39, 24)
        Me.Tsl_bz.Text = "备注"
        '
        'Tst_bz
        '
        Me.Tst_bz.AutoSize = False
        Me.Tst_bz.AutoToolTip = True
        Me.Tst_bz.Name = "Tst_bz"
        Me.Tst_bz.Size = New System.Drawing.Size(105, 27)
        '
        'Tsl_bz1
        '
        Me.Tsl_bz1.Name = "Tsl_bz1"
        Me.Tsl_bz1.Size = New System.Drawing.Size(48, 24)
        Me.Tsl_bz1.Text = "备注1"
        '
        'Tst_bz1
        '
        Me.Tst_bz1.AutoSize = False
        Me.Tst_bz1.AutoToolTip = True
        Me.Tst_bz1.Name = "Tst_bz1"
        Me.Tst_bz1.Size = New System.Drawing.Size(105, 27)
        '
        'Tsl_bz2
        '
        Me.Tsl_bz2.Name = "Tsl_bz2"
        Me.Tsl_bz2.Size = New System.Drawing.Size(48, 24)
        Me.Tsl_bz2.Text = "备注2"
        '
        'Tst_bz2
        '
        Me.Tst_bz2.AutoSize = False
        Me.Tst_bz2.AutoToolTip = True
        Me.Tst_bz2.Name = "Tst_bz2"
        Me.Tst_bz2.Size = New System.Drawing.Size(105, 27)
        '
        'Tsl_bz3
        '
        Me.Tsl_bz3.Name = "Tsl_bz3"
        Me.Tsl_bz3.Size = New System.Drawing.Size(48, 24)
        Me.Tsl_bz3.Text = "备注3"
        '
        'Tst_bz3
        '
        Me.Tst_bz3.AutoSize = False
        Me.Tst_bz3.AutoToolTip = True
        Me.Tst_bz3.Name = "Tst_bz3"
        Me.Tst_bz3.Size = New System.Drawing.Size(105, 27)
        '
        'Tsl_bz4
        '
        Me.Tsl_bz4.Name = "Tsl_bz4"
        Me.Tsl_bz4.Size = New System.Drawing.Size(48, 24)
        Me.Tsl_bz4.Text = "备注4"
        '
        'Tst_bz4
        '
        Me.Tst_bz4.AutoSize = False
        Me.Tst_bz4.AutoToolTip = True
        Me.Tst_bz4.Name = "Tst_bz4"
        Me.Tst_bz4.Size = New System.Drawing.Size(105, 27)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton2.Text = "增加明细行"
        Me.ToolStripButton2.ToolTipText = "选择商品后记得点我保存明细哦！"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox4, Me.ToolStripButton5, Me.ToolStripLabel26, Me.Tst_gg, Me.ToolStripLabel6, Me.Tst_dw, Me.ToolStripLabel1, Me.Tst_sl1, Me.ToolStripLabel2, Me.Tst_dj, Me.ToolStripLabel4, Me.Tst_je, Me.ToolStripSeparator4, Me.ToolStripLabel13, Me.Tst_jgdj, Me.ToolStripLabel14, Me.Tst_jgje, Me.ToolStripLabel15, Me.Tst_qthy, Me.ToolStripSeparator1, Me.ToolStripLabel16, Me.Tst_sl, Me.ToolStripLabel17, Me.Tst_se, Me.ToolStripLabel18, Me.Tst_zje, Me.ToolStripLabel5, Me.Tst_zk, Me.ToolStripLabel3, Me.Tst_zkje})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 21)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1435, 34)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 31)
        Me.ToolStripButton5.Text = "隐藏/显示选择商品明细"
        '
        'ToolStripLabel26
        '
        Me.ToolStripLabel26.Name = "ToolStripLabel26"
        Me.ToolStripLabel26.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel26.Text = "规格"
        '
        'Tst_gg
        '
        Me.Tst_gg.AutoSize = False
        Me.Tst_gg.AutoToolTip = True
        Me.Tst_gg.Name = "Tst_gg"
        Me.Tst_gg.Size = New System.Drawing.Size(105, 27)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel6.Text = "单位"
        '
        'Tst_dw
        '
        Me.Tst_dw.AutoSize = False
        Me.Tst_dw.AutoToolTip = True
        Me.Tst_dw.Name = "Tst_dw"
        Me.Tst_dw.Size = New System.Drawing.Size(45, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel1.Text = "数量"
        '
        'Tst_sl1
        '
        Me.Tst_sl1.AutoSize = False
        Me.Tst_sl1.AutoToolTip = True
        Me.Tst_sl1.Name = "Tst_sl1"
        Me.Tst_sl1.Size = New System.Drawing.Size(45, 27)
        Me.Tst_sl1.Text = "1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel2.Text = "单价"
        '
        'Tst_dj
        '
        Me.Tst_dj.AutoSize = False
        Me.Tst_dj.AutoToolTip = True
        Me.Tst_dj.Name = "Tst_dj"
        Me.Tst_dj.Size = New System.Drawing.Size(45, 27)
        Me.Tst_dj.Text = "0"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel4.Text = "金额"
        '
        'Tst_je
        '
        Me.Tst_je.AutoSize = False
        Me.Tst_je.AutoToolTip = True
        Me.Tst_je.ForeColor = System.Drawing.Color.Red
        Me.Tst_je.Name = "Tst_je"
        Me.Tst_je.Size = New System.Drawing.Size(52, 27)
        Me.Tst_je.Text = "0"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripLabel13.Text = "加工单价"
        '
        'Tst_jgdj
        '
        Me.Tst_jgdj.AutoToolTip = True
        Me.Tst_jgdj.Name = "Tst_jgdj"
        Me.Tst_jgdj.Size = New System.Drawing.Size(45, 34)
        Me.Tst_jgdj.Text = "0"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripLabel14.Text = "加工金额"
        '
        'Tst_jgje
        '
        Me.Tst_jgje.AutoToolTip = True
        Me.Tst_jgje.ForeColor = System.Drawing.Color.Red
        Me.Tst_jgje.Name = "Tst_jgje"
        Me.Tst_jgje.Size = New System.Drawing.Size(45, 34)
        Me.Tst_jgje.Text = "0"
        Me.Tst_jgje.ToolTipText = "加工金额=数量X加工单价"
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripLabel15.Text = "其它费用"
        '
        'Tst_qthy
        '
        Me.Tst_qthy.AutoToolTip = True
        Me.Tst_qthy.ForeColor = System.Drawing.Color.Red
        Me.Tst_qthy.Name = "Tst_qthy"
        Me.Tst_qthy.Size = New System.Drawing.Size(45, 34)
        Me.Tst_qthy.Text = "0"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel16.Text = "税率"
        '
        'Tst_sl
        '
        Me.Tst_sl.AutoToolTip = True
        Me.Tst_sl.Name = "Tst_sl"
        Me.Tst_sl.Size = New System.Drawing.Size(39, 34)
        Me.Tst_sl.Text = "0"
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel17.Text = "税额"
        '
        'Tst_se
        '
        Me.Tst_se.AutoToolTip = True
        Me.Tst_se.ForeColor = System.Drawing.Color.Red
        Me.Tst_se.Name = "Tst_se"
        Me.Tst_se.Size = New System.Drawing.Size(45, 34)
        Me.Tst_se.Text = "0"
        Me.Tst_se.ToolTipText = "税额=(金额+加工金额)X税率"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(54, 31)
        Me.ToolStripLabel18.Text = "总金额"
        '
        'Tst_zje
        '
        Me.Tst_zje.AutoToolTip = True
        Me.Tst_zje.ForeColor = System.Drawing.Color.Red
        Me.Tst_zje.Name = "Tst_zje"
        Me.Tst_zje.ReadOnly = True
        Me.Tst_zje.Size = New System.Drawing.Size(35, 34)
        Me.Tst_zje.Text = "0"
        Me.Tst_zje.ToolTipText = "总金额=金额+加工金额+税额+其它费用"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(39, 31)
        Me.ToolStripLabel5.Text = "折扣"
        '
        'Tst_zk
        '
        Me.Tst_zk.AutoSize = False
        Me.Tst_zk.AutoToolTip = True
        Me.Tst_zk.Name = "Tst_zk"
        Me.Tst_zk.Size = New System.Drawing.Size(30, 25)
        Me.Tst_zk.Text = "100"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(69, 31)
        Me.ToolStripLabel3.Text = "折后金额"
        '
        'Tst_zkje
        '
        Me.Tst_zkje.AutoSize = False
        Me.Tst_zkje.AutoToolTip = True
        Me.Tst_zkje.ForeColor = System.Drawing.Color.Red
        Me.Tst_zkje.Name = "Tst_zkje"
        Me.Tst_zkje.ReadOnly = True
        Me.Tst_zkje.Size = New System.Drawing.Size(35, 25)
        Me.Tst_zkje.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Com_Print)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Lab_yfje)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(926, 254)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(686, 236)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "小票打印"
        Me.GroupBox1.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Chk_center)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.Chk_logo)
        Me.GroupBox4.Controls.Add(Me.Txt_jcname)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Txt_font)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Txt_xpmx)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Txt_botstr)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Txt_topint)
        Me.GroupBox4.Controls.Add(Me.Txt_topstr)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Txt_leftint)
        Me.GroupBox4.Location = New System.Drawing.Point(737, 14)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(697, 269)
        Me.GroupBox4.TabIndex = 151
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = ""
        Me.GroupBox4.Text = "小票设计"
        '
        'Chk_center
        '
        Me.Chk_center.AutoSize = True
        Me.Chk_center.Location = New System.Drawing.Point(597, 84)
        Me.Chk_center.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_center.Name = "Chk_center"
        Me.Chk_center.Size = New System.Drawing.Size(89, 19)
        Me.Chk_center.TabIndex = 169
        Me.Chk_center.Text = "居中打印"
        Me.Chk_center.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(504, 21)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 55)
        Me.PictureBox3.TabIndex = 168
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "如果要更改此图片，请到安装目录下Logo.jpg")
        '
        'Chk_logo
        '
        Me.Chk_logo.AutoSize = True
        Me.Chk_logo.Checked = True
        Me.Chk_logo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_logo.Location = New System.Drawing.Point(504, 84)
        Me.Chk_logo.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_logo.Name = "Chk_logo"
        Me.Chk_logo.Size = New System.Drawing.Size(91, 19)
        Me.Chk_logo.TabIndex = 157
        Me.Chk_logo.Text = "打印LOGO"
        Me.Chk_logo.UseVisualStyleBackColor = True
        '
        'Txt_jcname
        '
        Me.Txt_jcname.Location = New System.Drawing.Point(101, 45)
        Me.Txt_jcname.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_jcname.Multiline = True
        Me.Txt_jcname.Name = "Txt_jcname"
        Me.Txt_jcname.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_jcname.Size = New System.Drawing.Size(383, 36)
        Me.Txt_jcname.TabIndex = 156
        Me.Txt_jcname.Text = "欢迎您光临示例商店！"
        Me.ToolTip1.SetToolTip(Me.Txt_jcname, "10号字体，会加粗打印")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(337, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 154
        Me.Label9.Text = "字体大小"
        '
        'Txt_font
        '
        Me.Txt_font.Location = New System.Drawing.Point(416, 16)
        Me.Txt_font.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_font.Name = "Txt_font"
        Me.Txt_font.Size = New System.Drawing.Size(65, 25)
        Me.Txt_font.TabIndex = 155
        Me.Txt_font.Text = "9"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 136)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "小票明细"
        '
        'Txt_xpmx
        '
        Me.Txt_xpmx.Location = New System.Drawing.Point(101, 140)
        Me.Txt_xpmx.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_xpmx.Multiline = True
        Me.Txt_xpmx.Name = "Txt_xpmx"
        Me.Txt_xpmx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_xpmx.Size = New System.Drawing.Size(383, 52)
        Me.Txt_xpmx.TabIndex = 152
        Me.Txt_xpmx.Text = "[序号][品名] [数量] [单价] [金额]"
        Me.ToolTip1.SetToolTip(Me.Txt_xpmx, "[序号][品名][规格][单位][数量][单价][金额][折扣][折后金额][备注][颜色][尺寸][产地][货号][重量][保质期][批次][许可证][执行标准][条码]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(504, 131)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 29)
        Me.Button9.TabIndex = 151
        Me.Button9.Text = "保存设置"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Txt_botstr
        '
        Me.Txt_botstr.Location = New System.Drawing.Point(101, 194)
        Me.Txt_botstr.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_botstr.Multiline = True
        Me.Txt_botstr.Name = "Txt_botstr"
        Me.Txt_botstr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_botstr.Size = New System.Drawing.Size(383, 65)
        Me.Txt_botstr.TabIndex = 150
        Me.Txt_botstr.Text = "多谢惠顾，请保留小票以便做退货之依据。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "电话：000-00000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "地址：示例路1号 www.shop.example"
        Me.ToolTip1.SetToolTip(Me.Txt_botstr, "[客户名称][联系电话][备注][当前日期][经手人][当前时间]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[付款类型][单据编号][联系人][送货方式]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[联系地址][单据日期][收款人][单据号码][明细行数]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "[找零][件数][实收][应收]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 20)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 15)
        Me.Label21.TabIndex = 140
        Me.Label21.Text = "上边距"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(44, 194)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 149
        Me.Label25.Text = "末尾"
        '
        'Txt_topint
        '
        Me.Txt_topint.Location = New System.Drawing.Point(101, 15)
        Me.Txt_topint.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_topint.Name = "Txt_topint"
        Me.Txt_topint.Size = New System.Drawing.Size(84, 25)
        Me.Txt_topint.TabIndex = 141
        Me.Txt_topint.Text = "0"
        '
        'Txt_topstr
        '
        Me.Txt_topstr.Location = New System.Drawing.Point(101, 86)
        Me.Txt_topstr.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_topstr.Multiline = True
        Me.Txt_topstr.Name = "Txt_topstr"
        Me.Txt_topstr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_topstr.Size = New System.Drawing.Size(383, 50)
        Me.Txt_topstr.TabIndex = 148
        Me.Txt_topstr.Text = "欢迎您光临示例商店！"
        Me.ToolTip1.SetToolTip(Me.Txt_topstr, "[客户名称][联系电话][备注][当前日期][经手人][当前时间]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[付款类型][单据编号][联系人][送货方式]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[联系地址][单据日期][收款人][单据号码][明细行数]" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[找零][件数][实收][应收]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(203, 21)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 15)
        Me.Label22.TabIndex = 142
        Me.Label22.Text = "左边距"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 72)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 15)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "小票抬头"
        '
        'Txt_leftint
        '
        Me.Txt_leftint.Location = New System.Drawing.Point(265, 12)
        Me.Txt_leftint.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_leftint.Name = "Txt_leftint"
        Me.Txt_leftint.Size = New System.Drawing.Size(65, 25)
        Me.Txt_leftint.TabIndex = 143
        Me.Txt_leftint.Text = "0"
        '
        'Com_Print
        '
        Me.Com_Print.FormattingEnabled = True
        Me.Com_Print.Items.AddRange(New Object() {"LPT1", "LPT2", "COM1", "COM2 ", "USB001", "USB002"})
        Me.Com_Print.Location = New System.Drawing.Point(1116, 30)
        Me.Com_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_Print.Name = "Com_Print"
        Me.Com_Print.Size = New System.Drawing.Size(160, 23)
        Me.Com_Print.TabIndex = 145
        Me.Com_Print.Text = "LPT1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1036, 35)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 15)
        Me.Label23.TabIndex = 144
        Me.Label23.Text = "打印端口"
        '
        'Lab_yfje
        '
        Me.Lab_yfje.AutoSize = True
        Me.Lab_yfje.Font = New System.Drawing.Font("宋体", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_yfje.ForeColor = System.Drawing.Color.Red
        Me.Lab_yfje.Location = New System.Drawing.Point(303, 112)
        Me.Lab_yfje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_yfje.Name = "Lab_yfje"
        Me.Lab_yfje.Size = New System.Drawing.Size(44, 47)
        Me.Lab_yfje.TabIndex = 138
        Me.Lab_yfje.Text = "0"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(420, 250)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 29)
        Me.Button8.TabIndex = 135
        Me.Button8.Text = "关 闭"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(312, 250)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 29)
        Me.Button7.TabIndex = 134
        Me.Button7.Text = "结算打印"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1003, 4)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 26)
        Me.PictureBox5.TabIndex = 125
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "更改自定义字段")
        '
        'txt_sfje
        '
        Me.txt_sfje.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_sfje.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txt_sfje.ForeColor = System.Drawing.Color.Red
        Me.txt_sfje.Location = New System.Drawing.Point(364, 22)
        Me.txt_sfje.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_sfje.Name = "txt_sfje"
        Me.txt_sfje.Size = New System.Drawing.Size(141, 25)
        Me.txt_sfje.TabIndex = 76
        Me.txt_sfje.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txt_sfje, "双击填实收金额," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.输入金额按 回车键 打印小票;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.按 F1　自动填入单据的金额，并打印单据;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.按 F2　 新开一张单据；")
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.Com_mb)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_remark)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.开单日期DateTimePicker)
        Me.GroupBox3.Controls.Add(Me.Txt_lxr)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txt_address)
        Me.GroupBox3.Controls.Add(Me.txt_djhm)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.Txt_phone)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txt_fkrmc)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 45)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(1232, 174)
        Me.GroupBox3.TabIndex = 173
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "* 客户支持直接输入，无需在客户资料中录入，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "您也可在客户资料中录入或批量导入;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Location = New System.Drawing.Point(114, 82)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(987, 92)
        Me.DataGridView1.TabIndex = 184
        Me.DataGridView1.Visible = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel2.Controls.Add(Me.Txt_zdy1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel2.Controls.Add(Me.Txt_zdy2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Txt_zdy3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Txt_zdy4)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Txt_zdy5)
        Me.FlowLayoutPanel2.Controls.Add(Me.PictureBox5)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(42, 140)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1069, 33)
        Me.FlowLayoutPanel2.TabIndex = 183
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 9)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 15)
        Me.Label19.TabIndex = 127
        Me.Label19.Text = "自定义1:"
        '
        'Txt_zdy1
        '
        Me.Txt_zdy1.FormattingEnabled = True
        Me.Txt_zdy1.Location = New System.Drawing.Point(80, 4)
        Me.Txt_zdy1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_zdy1.Name = "Txt_zdy1"
        Me.Txt_zdy1.Size = New System.Drawing.Size(125, 23)
        Me.Txt_zdy1.TabIndex = 119
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(213, 9)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 15)
        Me.Label20.TabIndex = 128
        Me.Label20.Text = "自定义2:"
        '
        'Txt_zdy2
        '
        Me.Txt_zdy2.FormattingEnabled = True
        Me.Txt_zdy2.Location = New System.Drawing.Point(289, 4)
        Me.Txt_zdy2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_zdy2.Name = "Txt_zdy2"
        Me.Txt_zdy2.Size = New System.Drawing.Size(115, 23)
        Me.Txt_zdy2.TabIndex = 120
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(412, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 15)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "自定义3:"
        '
        'Txt_zdy3
        '
        Me.Txt_zdy3.FormattingEnabled = True
        Me.Txt_zdy3.Location = New System.Drawing.Point(488, 4)
        Me.Txt_zdy3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_zdy3.Name = "Txt_zdy3"
        Me.Txt_zdy3.Size = New System.Drawing.Size(104, 23)
        Me.Txt_zdy3.TabIndex = 121
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(600, 9)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 15)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "自定义4:"
        '
        'Txt_zdy4
        '
        Me.Txt_zdy4.FormattingEnabled = True
        Me.Txt_zdy4.Location = New System.Drawing.Point(676, 4)
        Me.Txt_zdy4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_zdy4.Name = "Txt_zdy4"
        Me.Txt_zdy4.Size = New System.Drawing.Size(113, 23)
        Me.Txt_zdy4.TabIndex = 122
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(797, 9)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 15)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "自定义5:"
        '
        'Txt_zdy5
        '
        Me.Txt_zdy5.FormattingEnabled = True
        Me.Txt_zdy5.Location = New System.Drawing.Point(873, 4)
        Me.Txt_zdy5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_zdy5.Name = "Txt_zdy5"
        Me.Txt_zdy5.Size = New System.Drawing.Size(122, 23)
        Me.Txt_zdy5.TabIndex = 123
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(794, 27)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "单据号码"
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(13, 26)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 180
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "把当前模板设置为默认模板")
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.dtp_shrq)
        Me.FlowLayoutPanel1.Controls.Add(Me.Lab_shrq)
        Me.FlowLayoutPanel1.Controls.Add(Me.Com_shfs)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Com_ywy)
        Me.FlowLayoutPanel1.Controls.Add(Me.Lab_ywy)
        Me.FlowLayoutPanel1.Controls.Add(Label17)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(781, 49)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(324, 95)
        Me.FlowLayoutPanel1.TabIndex = 174
        '
        'dtp_shrq
        '
        Me.dtp_shrq.Location = New System.Drawing.Point(87, 4)
        Me.dtp_shrq.Margin = New System.Windows.Forms.Padding(4)
        Me.dtp_shrq.Name = "dtp_shrq"
        Me.dtp_shrq.Size = New System.Drawing.Size(233, 25)
        Me.dtp_shrq.TabIndex = 169
        '
        'Lab_shrq
        '
        Me.Lab_shrq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_shrq.AutoSize = True
        Me.Lab_shrq.Location = New System.Drawing.Point(12, 9)
        Me.Lab_shrq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_shrq.Name = "Lab_shrq"
        Me.Lab_shrq.Size = New System.Drawing.Size(67, 15)
        Me.Lab_shrq.TabIndex = 170
        Me.Lab_shrq.Text = "送货日期"
        '
        'Com_shfs
        '
        Me.Com_shfs.FormattingEnabled = True
        Me.Com_shfs.Location = New System.Drawing.Point(87, 37)
        Me.Com_shfs.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_shfs.Name = "Com_shfs"
        Me.Com_shfs.Size = New System.Drawing.Size(233, 23)
        Me.Com_shfs.TabIndex = 116
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 41)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 15)
        Me.Label26.TabIndex = 157
        Me.Label26.Text = "送货方式"
        '
        'Com_ywy
        '
        Me.Com_ywy.FormattingEnabled = True
        Me.Com_ywy.Location = New System.Drawing.Point(87, 68)
        Me.Com_ywy.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_ywy.Name = "Com_ywy"
        Me.Com_ywy.Size = New System.Drawing.Size(233, 23)
        Me.Com_ywy.TabIndex = 179
        '
        'Lab_ywy
        '
        Me.Lab_ywy.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_ywy.Location = New System.Drawing.Point(12, 70)
        Me.Lab_ywy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_ywy.Name = "Lab_ywy"
        Me.Lab_ywy.Size = New System.Drawing.Size(67, 19)
        Me.Lab_ywy.TabIndex = 178
        Me.Lab_ywy.Text = "业务员"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "选择模板"
        Me.ToolTip1.SetToolTip(Me.Label1, "选择合适的模板后，请点 默认  保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可滚动 鼠标滑轮 连续查看样图")
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Location = New System.Drawing.Point(1117, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(93, 155)
        Me.GroupBox6.TabIndex = 182
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "状态"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(12, 101)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 15)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "未收款"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(12, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 15)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "未打印"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(1, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "正在新增..."
        '
        'Com_mb
        '
        Me.Com_mb.FormattingEnabled = True
        Me.Com_mb.Location = New System.Drawing.Point(114, 22)
        Me.Com_mb.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_mb.Name = "Com_mb"
        Me.Com_mb.Size = New System.Drawing.Size(322, 23)
        Me.Com_mb.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.Com_mb, "选择合适的模板后，请点 默认  保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可滚动 鼠标滑轮 连续查看样图")
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(447, 27)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 172
        Me.Label29.Text = "开单日期"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(1325, 195)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 15)
        Me.Label4.TabIndex = 82
        '
        'txt_remark
        '
        Me.txt_remark.FormattingEnabled = True
        Me.txt_remark.Location = New System.Drawing.Point(114, 117)
        Me.txt_remark.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_remark.Name = "txt_remark"
        Me.txt_remark.Size = New System.Drawing.Size(638, 23)
        Me.txt_remark.TabIndex = 158
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.Location = New System.Drawing.Point(39, 117)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 19)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "备注"
        '
        '开单日期DateTimePicker
        '
        Me.开单日期DateTimePicker.Location = New System.Drawing.Point(519, 22)
        Me.开单日期DateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.开单日期DateTimePicker.Name = "开单日期DateTimePicker"
        Me.开单日期DateTimePicker.Size = New System.Drawing.Size(235, 25)
        Me.开单日期DateTimePicker.TabIndex = 64
        '
        'Txt_lxr
        '
        Me.Txt_lxr.Location = New System.Drawing.Point(520, 86)
        Me.Txt_lxr.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_lxr.Name = "Txt_lxr"
        Me.Txt_lxr.Size = New System.Drawing.Size(232, 25)
        Me.Txt_lxr.TabIndex = 114
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(778, 24)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox2.TabIndex = 141
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "更改单据号码生成的格式")
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.Location = New System.Drawing.Point(447, 91)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 15)
        Me.Label31.TabIndex = 174
        Me.Label31.Text = "联 系 人"
        '
        'txt_address
        '
        Me.txt_address.Location = New System.Drawing.Point(114, 86)
        Me.txt_address.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(322, 25)
        Me.txt_address.TabIndex = 92
        '
        'txt_djhm
        '
        Me.txt_djhm.ForeColor = System.Drawing.Color.Red
        Me.txt_djhm.Location = New System.Drawing.Point(869, 22)
        Me.txt_djhm.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_djhm.Name = "txt_djhm"
        Me.txt_djhm.Size = New System.Drawing.Size(233, 25)
        Me.txt_djhm.TabIndex = 78
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(39, 91)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 15)
        Me.Label16.TabIndex = 175
        Me.Label16.Text = "联系地址"
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(13, 60)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 181
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "编辑客户资料")
        '
        'Txt_phone
        '
        Me.Txt_phone.Location = New System.Drawing.Point(519, 53)
        Me.Txt_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_phone.Name = "Txt_phone"
        Me.Txt_phone.Size = New System.Drawing.Size(233, 25)
        Me.Txt_phone.TabIndex = 90
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(39, 61)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 15)
        Me.Label30.TabIndex = 173
        Me.Label30.Text = "客户名称"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(447, 55)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 176
        Me.Label7.Text = "联系电话"
        '
        'txt_fkrmc
        '
        Me.txt_fkrmc.ForeColor = System.Drawing.Color.Red
        Me.txt_fkrmc.Location = New System.Drawing.Point(114, 53)
        Me.txt_fkrmc.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_fkrmc.Name = "txt_fkrmc"
        Me.txt_fkrmc.Size = New System.Drawing.Size(322, 25)
        Me.txt_fkrmc.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.txt_fkrmc, "* 客户支持直接输入，无需在客户资料中录入，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "您也可在客户资料中录入或批量导入;")
        '
        'PictureBox9
        '
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(6, 126)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 21)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 182
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "新增用户")
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.BackgroundImage = My.Resources.Resources.未命名_44
        Me.GroupBox5.Controls.Add(Me.PictureBox9)
        Me.GroupBox5.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox5.Controls.Add(Me.txt_je)
        Me.GroupBox5.Controls.Add(Me.Lab_wsje)
        Me.GroupBox5.Controls.Add(Label36)
        Me.GroupBox5.Controls.Add(Me.Lab_ysje)
        Me.GroupBox5.Controls.Add(Label34)
        Me.GroupBox5.Controls.Add(Me.Lab_ljje)
        Me.GroupBox5.Controls.Add(Label10)
        Me.GroupBox5.Controls.Add(Me.PictureBox8)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.txt_zl)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(lab_zl)
        Me.GroupBox5.Controls.Add(Me.txt_sfje)
        Me.GroupBox5.Controls.Add(Label18)
        Me.GroupBox5.Controls.Add(Me.Com_zy)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txt_dx)
        Me.GroupBox5.Controls.Add(Me.Com_fklx)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 431)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1230, 210)
        Me.GroupBox5.TabIndex = 172
        Me.GroupBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "明细录入方式有两种：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.直接输入货号,规格,品名,单位;再填数量,单价" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.点击 货号 输入或选择," & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果商品不存在，请先在商品资料录入或者批量导入" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输入时支持回车键，向上向下箭头键；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "规格支持两个数字相乘录入求面积运算，如输入 5*6 自动求得平方数 30" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.支持扫描枪快速录入，点货号，用扫描枪读码，确认录入;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_经手人)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_jsr)
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_收款人)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_skr)
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_记帐人)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_jzr)
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_复核人)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_fhr)
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_会计)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_kj)
        Me.FlowLayoutPanel3.Controls.Add(Me.Lab_出纳)
        Me.FlowLayoutPanel3.Controls.Add(Me.Com_cn)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(47, 124)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(683, 68)
        Me.FlowLayoutPanel3.TabIndex = 191
        '
        'Lab_经手人
        '
        Me.Lab_经手人.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_经手人.AutoSize = True
        Me.Lab_经手人.Location = New System.Drawing.Point(4, 8)
        Me.Lab_经手人.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_经手人.Name = "Lab_经手人"
        Me.Lab_经手人.Size = New System.Drawing.Size(52, 15)
        Me.Lab_经手人.TabIndex = 162
        Me.Lab_经手人.Text = "经手人"
        '
        'Com_jsr
        '
        Me.Com_jsr.FormattingEnabled = True
        Me.Com_jsr.Location = New System.Drawing.Point(64, 4)
        Me.Com_jsr.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_jsr.Name = "Com_jsr"
        Me.Com_jsr.Size = New System.Drawing.Size(141, 23)
        Me.Com_jsr.TabIndex = 104
        '
        'Lab_收款人
        '
        Me.Lab_收款人.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_收款人.AutoSize = True
        Me.Lab_收款人.Location = New System.Drawing.Point(213, 8)
        Me.Lab_收款人.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_收款人.Name = "Lab_收款人"
        Me.Lab_收款人.Size = New System.Drawing.Size(52, 15)
        Me.Lab_收款人.TabIndex = 167
        Me.Lab_收款人.Text = "收款人"
        '
        'Com_skr
        '
        Me.Com_skr.FormattingEnabled = True
        Me.Com_skr.Location = New System.Drawing.Point(273, 4)
        Me.Com_skr.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_skr.Name = "Com_skr"
        Me.Com_skr.Size = New System.Drawing.Size(141, 23)
        Me.Com_skr.TabIndex = 107
        '
        'Lab_记帐人
        '
        Me.Lab_记帐人.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_记帐人.AutoSize = True
        Me.Lab_记帐人.Location = New System.Drawing.Point(422, 8)
        Me.Lab_记帐人.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_记帐人.Name = "Lab_记帐人"
        Me.Lab_记帐人.Size = New System.Drawing.Size(52, 15)
        Me.Lab_记帐人.TabIndex = 165
        Me.Lab_记帐人.Text = "记帐人"
        '
        'Com_jzr
        '
        Me.Com_jzr.FormattingEnabled = True
        Me.Com_jzr.Location = New System.Drawing.Point(482, 4)
        Me.Com_jzr.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_jzr.Name = "Com_jzr"
        Me.Com_jzr.Size = New System.Drawing.Size(141, 23)
        Me.Com_jzr.TabIndex = 106
        '
        'Lab_复核人
        '
        Me.Lab_复核人.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_复核人.AutoSize = True
        Me.Lab_复核人.Location = New System.Drawing.Point(4, 39)
        Me.Lab_复核人.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_复核人.Name = "Lab_复核人"
        Me.Lab_复核人.Size = New System.Drawing.Size(52, 15)
        Me.Lab_复核人.TabIndex = 166
        Me.Lab_复核人.Text = "复核人"
        '
        'Com_fhr
        '
        Me.Com_fhr.FormattingEnabled = True
        Me.Com_fhr.Location = New System.Drawing.Point(64, 35)
        Me.Com_fhr.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_fhr.Name = "Com_fhr"
        Me.Com_fhr.Size = New System.Drawing.Size(141, 23)
        Me.Com_fhr.TabIndex = 108
        '
        'Lab_会计
        '
        Me.Lab_会计.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_会计.AutoSize = True
        Me.Lab_会计.Location = New System.Drawing.Point(213, 39)
        Me.Lab_会计.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_会计.Name = "Lab_会计"
        Me.Lab_会计.Size = New System.Drawing.Size(52, 15)
        Me.Lab_会计.TabIndex = 161
        Me.Lab_会计.Text = "会计员"
        '
        'Com_kj
        '
        Me.Com_kj.FormattingEnabled = True
        Me.Com_kj.Location = New System.Drawing.Point(273, 35)
        Me.Com_kj.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_kj.Name = "Com_kj"
        Me.Com_kj.Size = New System.Drawing.Size(141, 23)
        Me.Com_kj.TabIndex = 103
        '
        'Lab_出纳
        '
        Me.Lab_出纳.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lab_出纳.AutoSize = True
        Me.Lab_出纳.Location = New System.Drawing.Point(422, 39)
        Me.Lab_出纳.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_出纳.Name = "Lab_出纳"
        Me.Lab_出纳.Size = New System.Drawing.Size(52, 15)
        Me.Lab_出纳.TabIndex = 163
        Me.Lab_出纳.Text = "出纳员"
        '
        'Com_cn
        '
        Me.Com_cn.FormattingEnabled = True
        Me.Com_cn.Location = New System.Drawing.Point(482, 35)
        Me.Com_cn.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_cn.Name = "Com_cn"
        Me.Com_cn.Size = New System.Drawing.Size(141, 23)
        Me.Com_cn.TabIndex = 105
        '
        'txt_je
        '
        Me.txt_je.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txt_je.ForeColor = System.Drawing.Color.Red
        Me.txt_je.Location = New System.Drawing.Point(109, 22)
        Me.txt_je.Name = "txt_je"
        Me.txt_je.Size = New System.Drawing.Size(141, 25)
        Me.txt_je.TabIndex = 190
        Me.txt_je.Text = "0"
        '
        'Lab_wsje
        '
        Me.Lab_wsje.AutoSize = True
        Me.Lab_wsje.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_wsje.ForeColor = System.Drawing.Color.Red
        Me.Lab_wsje.Location = New System.Drawing.Point(613, 60)
        Me.Lab_wsje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_wsje.Name = "Lab_wsje"
        Me.Lab_wsje.Size = New System.Drawing.Size(15, 15)
        Me.Lab_wsje.TabIndex = 188
        Me.Lab_wsje.Text = "0"
        '
        'Lab_ysje
        '
        Me.Lab_ysje.AutoSize = True
        Me.Lab_ysje.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_ysje.ForeColor = System.Drawing.Color.Red
        Me.Lab_ysje.Location = New System.Drawing.Point(361, 61)
        Me.Lab_ysje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_ysje.Name = "Lab_ysje"
        Me.Lab_ysje.Size = New System.Drawing.Size(15, 15)
        Me.Lab_ysje.TabIndex = 186
        Me.Lab_ysje.Text = "0"
        '
        'Lab_ljje
        '
        Me.Lab_ljje.AutoSize = True
        Me.Lab_ljje.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_ljje.ForeColor = System.Drawing.Color.Red
        Me.Lab_ljje.Location = New System.Drawing.Point(111, 63)
        Me.Lab_ljje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_ljje.Name = "Lab_ljje"
        Me.Lab_ljje.Size = New System.Drawing.Size(15, 15)
        Me.Lab_ljje.TabIndex = 184
        Me.Lab_ljje.Text = "0"
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(6, 22)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 181
        Me.PictureBox8.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(817, 186)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 15)
        Me.Label5.TabIndex = 177
        Me.Label5.Text = "合计大写:"
        Me.Label5.Visible = False
        '
        'txt_zl
        '
        Me.txt_zl.AutoSize = True
        Me.txt_zl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txt_zl.ForeColor = System.Drawing.Color.Red
        Me.txt_zl.Location = New System.Drawing.Point(613, 25)
        Me.txt_zl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txt_zl.Name = "txt_zl"
        Me.txt_zl.Size = New System.Drawing.Size(15, 15)
        Me.txt_zl.TabIndex = 139
        Me.txt_zl.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label32.Location = New System.Drawing.Point(27, 28)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 15)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "本次金额:"
        '
        'Com_zy
        '
        Me.Com_zy.FormattingEnabled = True
        Me.Com_zy.Location = New System.Drawing.Point(364, 90)
        Me.Com_zy.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_zy.Name = "Com_zy"
        Me.Com_zy.Size = New System.Drawing.Size(306, 23)
        Me.Com_zy.TabIndex = 110
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(304, 96)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 15)
        Me.Label28.TabIndex = 156
        Me.Label28.Text = "摘要:"
        '
        'txt_dx
        '
        Me.txt_dx.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txt_dx.Enabled = False
        Me.txt_dx.Location = New System.Drawing.Point(900, 182)
        Me.txt_dx.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_dx.Name = "txt_dx"
        Me.txt_dx.ReadOnly = True
        Me.txt_dx.Size = New System.Drawing.Size(141, 25)
        Me.txt_dx.TabIndex = 88
        Me.txt_dx.Visible = False
        '
        'Com_fklx
        '
        Me.Com_fklx.FormattingEnabled = True
        Me.Com_fklx.Location = New System.Drawing.Point(113, 91)
        Me.Com_fklx.Margin = New System.Windows.Forms.Padding(4)
        Me.Com_fklx.Name = "Com_fklx"
        Me.Com_fklx.Size = New System.Drawing.Size(137, 23)
        Me.Com_fklx.TabIndex = 83
        Me.Com_fklx.Text = "现金"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 94)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 15)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "付款类型:"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(443, 66)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(790, 568)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 186
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "滚动鼠标 ""滚轮"" 可以连续查看单据样图；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果模板合适请设置为默认,样图点击关闭。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "单据上的公司抬头，公司Logo图片，联系方式，地址等信息请在 公司资料 中进行修改。" & Global.Microsoft.VisualBasic.ChrW(13) & _
                Global.Microsoft.VisualBasic.ChrW(10))
        Me.PictureBox4.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.BackgroundImage = CType(resources.GetObject("ToolStrip3.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton14, Me.ToolStripButton39, Me.ToolStripButton10, Me.ToolStripButton9, Me.ToolStripButton34, Me.ToolStripButton6, Me.ToolStripButton40, Me.ToolStripButton50, Me.ToolStripButton38, Me.ToolStripButton32, Me.ToolStripSeparator12, Me.ToolStripButton24, Me.ToolStripButton25, Me.ToolStripButton26, Me.ToolStripButton27, Me.ToolStripSeparator24, Me.ToolStripButton28, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripSeparator10, Me.ToolStripButton19, Me.ToolStripButton11, Me.ToolStripSeparator18, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripSeparator8, Me.ToolStripButton31, Me.ToolStripButton16, Me.ToolStripSeparator23, Me.ToolStripButton12, Me.ToolStripSeparator19, Me.ToolStripButton33})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(1232, 47)
        Me.ToolStrip3.TabIndex = 83
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton14.Text = "新增单据"
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.AutoSize = False
        Me.ToolStripButton39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton39.Image = CType(resources.GetObject("ToolStripButton39.Image"), System.Drawing.Image)
        Me.ToolStripButton39.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Size = New System.Drawing.Size(40, 41)
        Me.ToolStripButton39.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton39.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton39.ToolTipText = " 预览单据"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton10.Text = "保存并打印"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton9.Text = "保存"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton34.Image = CType(resources.GetObject("ToolStripButton34.Image"), System.Drawing.Image)
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton34.Text = "收款并打印"
        Me.ToolStripButton34.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton6.Text = "查询已开单据"
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton40.Image = CType(resources.GetObject("ToolStripButton40.Image"), System.Drawing.Image)
        Me.ToolStripButton40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton40.Text = "将当前单据导出到税控盘开发票"
        '
        'ToolStripButton50
        '
        Me.ToolStripButton50.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton50.Font = New System.Drawing.Font("宋体", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton50.Image = CType(resources.GetObject("ToolStripButton50.Image"), System.Drawing.Image)
        Me.ToolStripButton50.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton50.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton50.Name = "ToolStripButton50"
        Me.ToolStripButton50.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton50.Text = "导入"
        Me.ToolStripButton50.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton50.ToolTipText = "选择批量导入要开单的数据"
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.AutoSize = False
        Me.ToolStripButton38.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton38.Image = CType(resources.GetObject("ToolStripButton38.Image"), System.Drawing.Image)
        Me.ToolStripButton38.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(40, 41)
        Me.ToolStripButton38.Text = "淘宝"
        Me.ToolStripButton38.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton38.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton38.ToolTipText = "取淘宝订单开送货单"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.AutoSize = False
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(40, 41)
        Me.ToolStripButton32.Text = "开快递单"
        Me.ToolStripButton32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton32.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton32.ToolTipText = "将当前的客户信息转化为开快递单"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton24.Text = "首张单据"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton25.Text = "上一张单据"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton26.Text = "下一张单据"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton27.Text = "最后单据"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton28.Text = "删除当前单据"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton29.Text = "复制当前单据生成新的单据并进入新增状态"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = CType(resources.GetObject("ToolStripButton30.Image"), System.Drawing.Image)
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton30.Text = "清空当前录入窗口"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton19.Text = "编辑单据打印模板"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton11.Text = "小票打印"
        Me.ToolStripButton11.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton17.Text = "商品资料"
        Me.ToolStripButton17.ToolTipText = "编辑商品资料"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton18.Text = "客户资料"
        Me.ToolStripButton18.ToolTipText = "编辑客户资料"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.AutoSize = False
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(40, 41)
        Me.ToolStripButton31.Text = "自定义"
        Me.ToolStripButton31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton31.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton16.Text = "开单演示视频，开单前最少看三遍."
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(44, 44)
        Me.ToolStripButton12.Text = "关闭"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 47)
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(73, 44)
        Me.ToolStripButton33.Text = "车位项目"
        Me.ToolStripButton33.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton33.Visible = False
        '
        'Frm_sksj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ClientSize = New System.Drawing.Size(1232, 638)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_sksj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "收款收据\送货单\多行收款收据"
        Me.ToolTip1.SetToolTip(Me, "1.按 F1　自动填入单据的金额，并打印单据;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.按 F2　清空当前数据，新建一张单据;")
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制当前行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 插入行将复制的行插入到当前行前面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 插入空白行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除行 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 剪切行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清空当前行数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 全选 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 读取文件自动设置列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置明细行小数点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 单栏收据 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 广告制作ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 玻璃行业ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 塑料制品ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 图文印务ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 照明LED工业ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 培训教育收费ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 服装ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 化妆品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 汽摩及配件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 化学化工原料ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 商品零售批发ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 来料加工ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导出数据库中列与自定义对应表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel22 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel23 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel24 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel25 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel27 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsl_bz1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsl_bz2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsl_bz3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsl_bz4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel26 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_logo As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Com_Print As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Lab_yfje As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents dtp_shrq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lab_shrq As System.Windows.Forms.Label
    Friend WithEvents Com_shfs As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_ywy As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 开单日期DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Lab_经手人 As System.Windows.Forms.Label
    Friend WithEvents Lab_收款人 As System.Windows.Forms.Label
    Friend WithEvents Lab_记帐人 As System.Windows.Forms.Label
    Friend WithEvents Lab_复核人 As System.Windows.Forms.Label
    Friend WithEvents Lab_会计 As System.Windows.Forms.Label
    Friend WithEvents Lab_出纳 As System.Windows.Forms.Label
    Friend WithEvents Lab_wsje As System.Windows.Forms.Label
    Friend WithEvents Lab_ysje As System.Windows.Forms.Label
    Friend WithEvents Lab_ljje As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_zl As System.Windows.Forms.Label
    Friend WithEvents Com_zy As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_dx As System.Windows.Forms.TextBox
    Friend WithEvents Com_fklx As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton40 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton50 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
End Class
