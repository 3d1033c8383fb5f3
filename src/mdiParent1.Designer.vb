Partial Class MDIParent1
    Inherits TreeShell

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("查询收据\送货单")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("送货明细\对帐单")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("送货汇总")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("库存查询")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("收据\送货单\模板")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("收款单")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("送货应收情况")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户应收汇总")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户往来帐务明细")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("预收款明细")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("应收管理", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("收据\送货单", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode11})
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("快递单模板")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("发货单模板")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("开快递单", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14})
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("寄件人信息")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("快递单", New System.Windows.Forms.TreeNode() {TreeNode15, TreeNode16})
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("支票模板")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("支票", New System.Windows.Forms.TreeNode() {TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("进帐单模板")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("进帐单", New System.Windows.Forms.TreeNode() {TreeNode20})
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("业务委托书模板")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("业务委托书", New System.Windows.Forms.TreeNode() {TreeNode22})
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电汇凭证模板")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电汇凭证", New System.Windows.Forms.TreeNode() {TreeNode24})
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("银行单据", New System.Windows.Forms.TreeNode() {TreeNode19, TreeNode21, TreeNode23, TreeNode25})
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("公司资料")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品资料")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("类别")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户资料")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("系统用户")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("用户权限")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("软件注册")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("数据清空")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("系统日志")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("数据库备分、恢复")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("系统维护", New System.Windows.Forms.TreeNode() {TreeNode27, TreeNode28, TreeNode58, TreeNode29, TreeNode30, TreeNode31, TreeNode32, TreeNode33, TreeNode34, TreeNode35})
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("软件安装")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("收据开单")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("送货单开单")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("送货单查询修改")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("自定义送货单界面上的字段、明细列名")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("设置默认打印报表")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("设置三联纸自定义纸张打印")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("报表设计器的汉化")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("导入打印模板")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("更改打印报表")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品资料新增、修改")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品资料批量导入")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("自定义商品资料界面上的字段")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户资料编辑")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("快递单开单")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("取淘宝订单开快递单、发货单")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("系统注册")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("数据备分、恢复")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("单据以及明细清空")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("系统用户编辑")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("软件帮助视频", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41, TreeNode42, TreeNode43, TreeNode44, TreeNode45, TreeNode46, TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode51, TreeNode52, TreeNode53, TreeNode54, TreeNode55, TreeNode56})
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.系统配置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.网络共享ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据库路径ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置系统首页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.送货单明细打印SQL查询语句ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置送货单明细累计SQL查询语句ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置是否显示快递单界面中的打印选项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置是否显示送货单主界面明细行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置开票额度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置总金额保留小数位数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据升级ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sql语句执行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.税收商品编码维护ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.发票导入格式生成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqlliteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.增加系统配置项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.模板下载ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.送货单模板ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.客户模板ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.快递单模板ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.管理模板ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于软件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.软件帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线升级ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.淘宝店铺ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts_help = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线合作商家名称ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.软件未授权ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip.BackgroundImage = CType(resources.GetObject("MenuStrip.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统配置ToolStripMenuItem, Me.模板下载ToolStripMenuItem, Me.系统注册ToolStripMenuItem, Me.关于软件ToolStripMenuItem, Me.软件帮助ToolStripMenuItem, Me.在线升级ToolStripMenuItem, Me.淘宝店铺ToolStripMenuItem, Me.Ts_help, Me.在线合作商家名称ToolStripMenuItem, Me.软件未授权ToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1206, 28)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        '系统配置ToolStripMenuItem
        '
        Me.系统配置ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.网络共享ToolStripMenuItem, Me.数据库路径ToolStripMenuItem, Me.设置系统首页ToolStripMenuItem, Me.送货单明细打印SQL查询语句ToolStripMenuItem, Me.设置送货单明细累计SQL查询语句ToolStripMenuItem, Me.设置ToolStripMenuItem, Me.设置ToolStripMenuItem1, Me.设置是否显示快递单界面中的打印选项ToolStripMenuItem, Me.设置是否显示送货单主界面明细行ToolStripMenuItem, Me.设置开票额度ToolStripMenuItem, Me.设置总金额保留小数位数ToolStripMenuItem, Me.数据升级ToolStripMenuItem, Me.Sql语句执行ToolStripMenuItem, Me.税收商品编码维护ToolStripMenuItem, Me.发票导入格式生成ToolStripMenuItem, Me.SqlliteToolStripMenuItem, Me.增加系统配置项ToolStripMenuItem})
        Me.系统配置ToolStripMenuItem.Name = "系统配置ToolStripMenuItem"
        Me.系统配置ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.系统配置ToolStripMenuItem.Text = "系统配置"
        '
        '网络共享ToolStripMenuItem
        '
        Me.网络共享ToolStripMenuItem.Name = "网络共享ToolStripMenuItem"
        Me.网络共享ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.网络共享ToolStripMenuItem.Text = "设置网络共享"
        Me.网络共享ToolStripMenuItem.Visible = False
        '
        '数据库路径ToolStripMenuItem
        '
        Me.数据库路径ToolStripMenuItem.Name = "数据库路径ToolStripMenuItem"
        Me.数据库路径ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.数据库路径ToolStripMenuItem.Text = "数据库路径配置"
        '
        '设置系统首页ToolStripMenuItem
        '
        Me.设置系统首页ToolStripMenuItem.Name = "设置系统首页ToolStripMenuItem"
        Me.设置系统首页ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置系统首页ToolStripMenuItem.Text = "设置系统首页"
        '
        '送货单明细打印SQL查询语句ToolStripMenuItem
        '
        Me.送货单明细打印SQL查询语句ToolStripMenuItem.Name = "送货单明细打印SQL查询语句ToolStripMenuItem"
        Me.送货单明细打印SQL查询语句ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.送货单明细打印SQL查询语句ToolStripMenuItem.Text = "送货单明细打印SQL查询语句"
        '
        '设置送货单明细累计SQL查询语句ToolStripMenuItem
        '
        Me.设置送货单明细累计SQL查询语句ToolStripMenuItem.Name = "设置送货单明细累计SQL查询语句ToolStripMenuItem"
        Me.设置送货单明细累计SQL查询语句ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置送货单明细累计SQL查询语句ToolStripMenuItem.Text = "设置送货单明细累计SQL查询语句"
        '
        '设置ToolStripMenuItem
        '
        Me.设置ToolStripMenuItem.Name = "设置ToolStripMenuItem"
        Me.设置ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置ToolStripMenuItem.Text = "设置是否显示快递单开单界面中的订单明细模块"
        '
        '设置ToolStripMenuItem1
        '
        Me.设置ToolStripMenuItem1.Name = "设置ToolStripMenuItem1"
        Me.设置ToolStripMenuItem1.Size = New System.Drawing.Size(393, 24)
        Me.设置ToolStripMenuItem1.Text = "设置是否显示快递单开单界面中的寄件人模块"
        '
        '设置是否显示快递单界面中的打印选项ToolStripMenuItem
        '
        Me.设置是否显示快递单界面中的打印选项ToolStripMenuItem.Name = "设置是否显示快递单界面中的打印选项ToolStripMenuItem"
        Me.设置是否显示快递单界面中的打印选项ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置是否显示快递单界面中的打印选项ToolStripMenuItem.Text = "设置是否显示快递单界面中的打印选项模块"
        '
        '设置是否显示送货单主界面明细行ToolStripMenuItem
        '
        Me.设置是否显示送货单主界面明细行ToolStripMenuItem.Name = "设置是否显示送货单主界面明细行ToolStripMenuItem"
        Me.设置是否显示送货单主界面明细行ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置是否显示送货单主界面明细行ToolStripMenuItem.Text = "设置是否显示送货单主界面明细行模块"
        '
        '设置开票额度ToolStripMenuItem
        '
        Me.设置开票额度ToolStripMenuItem.Name = "设置开票额度ToolStripMenuItem"
        Me.设置开票额度ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置开票额度ToolStripMenuItem.Text = "设置开票额度"
        '
        '设置总金额保留小数位数ToolStripMenuItem
        '
        Me.设置总金额保留小数位数ToolStripMenuItem.Name = "设置总金额保留小数位数ToolStripMenuItem"
        Me.设置总金额保留小数位数ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.设置总金额保留小数位数ToolStripMenuItem.Text = "设置总金额保留小数位数"
        '
        '数据升级ToolStripMenuItem
        '
        Me.数据升级ToolStripMenuItem.Name = "数据升级ToolStripMenuItem"
        Me.数据升级ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.数据升级ToolStripMenuItem.Text = "数据升级"
        '
        'Sql语句执行ToolStripMenuItem
        '
        Me.Sql语句执行ToolStripMenuItem.Name = "Sql语句执行ToolStripMenuItem"
        Me.Sql语句执行ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.Sql语句执行ToolStripMenuItem.Text = "sql语句执行"
        '
        '税收商品编码维护ToolStripMenuItem
        '
        Me.税收商品编码维护ToolStripMenuItem.Name = "税收商品编码维护ToolStripMenuItem"
        Me.税收商品编码维护ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.税收商品编码维护ToolStripMenuItem.Text = "税收商品编码维护"
        Me.税收商品编码维护ToolStripMenuItem.Visible = False
        '
        '发票导入格式生成ToolStripMenuItem
        '
        Me.发票导入格式生成ToolStripMenuItem.Name = "发票导入格式生成ToolStripMenuItem"
        Me.发票导入格式生成ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.发票导入格式生成ToolStripMenuItem.Text = "发票导入格式生成"
        Me.发票导入格式生成ToolStripMenuItem.Visible = False
        '
        'SqlliteToolStripMenuItem
        '
        Me.SqlliteToolStripMenuItem.Name = "SqlliteToolStripMenuItem"
        Me.SqlliteToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.SqlliteToolStripMenuItem.Text = "sqllite"
        Me.SqlliteToolStripMenuItem.Visible = False
        '
        '增加系统配置项ToolStripMenuItem
        '
        Me.增加系统配置项ToolStripMenuItem.Name = "增加系统配置项ToolStripMenuItem"
        Me.增加系统配置项ToolStripMenuItem.Size = New System.Drawing.Size(393, 24)
        Me.增加系统配置项ToolStripMenuItem.Text = "增加系统配置项"
        '
        '模板下载ToolStripMenuItem
        '
        Me.模板下载ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.送货单模板ToolStripMenuItem, Me.客户模板ToolStripMenuItem, Me.快递单模板ToolStripMenuItem, Me.管理模板ToolStripMenuItem})
        Me.模板下载ToolStripMenuItem.Name = "模板下载ToolStripMenuItem"
        Me.模板下载ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.模板下载ToolStripMenuItem.Text = "模板下载"
        '
        '送货单模板ToolStripMenuItem
        '
        Me.送货单模板ToolStripMenuItem.Name = "送货单模板ToolStripMenuItem"
        Me.送货单模板ToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.送货单模板ToolStripMenuItem.Text = "送货单模板"
        '
        '客户模板ToolStripMenuItem
        '
        Me.客户模板ToolStripMenuItem.Name = "客户模板ToolStripMenuItem"
        Me.客户模板ToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.客户模板ToolStripMenuItem.Text = "客户模板"
        Me.客户模板ToolStripMenuItem.Visible = False
        '
        '快递单模板ToolStripMenuItem
        '
        Me.快递单模板ToolStripMenuItem.Name = "快递单模板ToolStripMenuItem"
        Me.快递单模板ToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.快递单模板ToolStripMenuItem.Text = "快递单模板"
        '
        '管理模板ToolStripMenuItem
        '
        Me.管理模板ToolStripMenuItem.Name = "管理模板ToolStripMenuItem"
        Me.管理模板ToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.管理模板ToolStripMenuItem.Text = "管理模板"
        Me.管理模板ToolStripMenuItem.Visible = False
        '
        '系统注册ToolStripMenuItem
        '
        Me.系统注册ToolStripMenuItem.Name = "系统注册ToolStripMenuItem"
        Me.系统注册ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.系统注册ToolStripMenuItem.Text = "系统注册"
        '
        '关于软件ToolStripMenuItem
        '
        Me.关于软件ToolStripMenuItem.Name = "关于软件ToolStripMenuItem"
        Me.关于软件ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.关于软件ToolStripMenuItem.Text = "关于软件"
        '
        '软件帮助ToolStripMenuItem
        '
        Me.软件帮助ToolStripMenuItem.Name = "软件帮助ToolStripMenuItem"
        Me.软件帮助ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.软件帮助ToolStripMenuItem.Text = "软件帮助"
        '
        '在线升级ToolStripMenuItem
        '
        Me.在线升级ToolStripMenuItem.Name = "在线升级ToolStripMenuItem"
        Me.在线升级ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.在线升级ToolStripMenuItem.Text = "在线升级"
        '
        '淘宝店铺ToolStripMenuItem
        '
        Me.淘宝店铺ToolStripMenuItem.Name = "淘宝店铺ToolStripMenuItem"
        Me.淘宝店铺ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.淘宝店铺ToolStripMenuItem.Text = "淘宝店铺"
        '
        'Ts_help
        '
        Me.Ts_help.Name = "Ts_help"
        Me.Ts_help.Size = New System.Drawing.Size(81, 24)
        Me.Ts_help.Text = "远程协助"
        '
        '在线合作商家名称ToolStripMenuItem
        '
        Me.在线合作商家名称ToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.在线合作商家名称ToolStripMenuItem.Name = "在线合作商家名称ToolStripMenuItem"
        Me.在线合作商家名称ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.在线合作商家名称ToolStripMenuItem.Text = "在线合作"
        '
        '软件未授权ToolStripMenuItem
        '
        Me.软件未授权ToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.软件未授权ToolStripMenuItem.Name = "软件未授权ToolStripMenuItem"
        Me.软件未授权ToolStripMenuItem.Size = New System.Drawing.Size(106, 24)
        Me.软件未授权ToolStripMenuItem.Text = "[软件未授权]"
        '
        'ToolStrip
        '
        Me.ToolStrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.SaveToolStripButton, Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripButton5, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.HelpToolStripButton, Me.ToolStripSeparator9, Me.OpenToolStripButton, Me.NewToolStripButton, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.ToolStripButton6, Me.ToolStripButton4, Me.ToolStripButton19, Me.ToolStripSeparator2, Me.ToolStripLabel1})
        Me.ToolStrip.Location = New System.Drawing.Point(400, 26)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip.Size = New System.Drawing.Size(809, 43)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton7.Text = "返回首页"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(73, 40)
        Me.SaveToolStripButton.Text = "在线客服"
        Me.SaveToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SaveToolStripButton.ToolTipText = "在线客服QQ:10000001"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton1.Text = "数据备分"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton3.Text = "浏览目录"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton5.Text = "软件注册"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(73, 40)
        Me.PrintToolStripButton.Text = "官方网站"
        Me.PrintToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(73, 40)
        Me.PrintPreviewToolStripButton.Text = "远程协助"
        Me.PrintPreviewToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(73, 40)
        Me.HelpToolStripButton.Text = "视频帮助"
        Me.HelpToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 43)
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(58, 40)
        Me.OpenToolStripButton.Text = "计算器"
        Me.OpenToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(58, 40)
        Me.NewToolStripButton.Text = "记事本"
        Me.NewToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(79, 40)
        Me.ToolStripButton2.Text = "收缩/展开"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(58, 40)
        Me.ToolStripButton6.Text = "最小化"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton6.Visible = False
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton4.Text = "关闭系统"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(73, 40)
        Me.ToolStripButton19.Text = "购买软件"
        Me.ToolStripButton19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton19.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 40)
        Me.ToolStripLabel1.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip.BackgroundImage = CType(resources.GetObject("StatusStrip.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 596)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1211, 25)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(88, 20)
        Me.ToolStripStatusLabel.Text = "当前数据库:"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 20)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(221, 20)
        Me.ToolStripStatusLabel2.Text = "｜软件核心版本：BD20170508"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(307, 20)
        Me.ToolStripStatusLabel3.Text = "【蓝橙软件购买及服务电话:13000000000】"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(170, 20)
        Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(377, 8)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(21, 18)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox4, "关闭当前")
        Me.PictureBox4.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "gr1.gif")
        Me.ImageList1.Images.SetKeyName(1, "Next.gif")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.未命名_44
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TreeView1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(4, 68)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(217, 465)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(84, 415)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 29)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "打 开"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(-1, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(219, 32)
        Me.Panel3.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.media_1_
        Me.PictureBox1.Location = New System.Drawing.Point(4, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(31, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "当前用户:admin"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(40, 470)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 29)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "打 开"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(11, 451)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "打 开"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.ImageIndex = 1
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(4, 39)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.ImageKey = "(默认值)"
        TreeNode1.Name = "查询收据\送货单"
        TreeNode1.SelectedImageKey = "(默认值)"
        TreeNode1.StateImageKey = "(无)"
        TreeNode1.Text = "查询收据\送货单"
        TreeNode2.Name = "送货明细\对帐单"
        TreeNode2.Text = "送货明细\对帐单"
        TreeNode3.Name = "送货汇总"
        TreeNode3.Text = "送货汇总"
        TreeNode4.Name = "库存查询"
        TreeNode4.Text = "库存查询"
        TreeNode5.Name = "收据\送货单\模板"
        TreeNode5.Text = "收据\送货单\模板"
        TreeNode6.Name = "收款单"
        TreeNode6.Text = "收款单"
        TreeNode7.Name = "送货应收情况"
        TreeNode7.Text = "送货应收情况"
        TreeNode8.Name = "客户应收汇总"
        TreeNode8.Text = "客户应收汇总"
        TreeNode9.Name = "客户往来帐务明细"
        TreeNode9.Text = "客户往来帐务明细"
        TreeNode10.Name = "预收款明细"
        TreeNode10.Text = "预收款明细"
        TreeNode11.Name = "应收管理"
        TreeNode11.Text = "应收管理"
        TreeNode12.Name = "收据\送货单"
        TreeNode12.Text = "收据\送货单"
        TreeNode13.Name = "节点5"
        TreeNode13.Text = "快递单模板"
        TreeNode14.Name = "发货单模板"
        TreeNode14.Text = "发货单模板"
        TreeNode15.Name = "开快递单"
        TreeNode15.Text = "开快递单"
        TreeNode16.Name = "寄件人信息"
        TreeNode16.Text = "寄件人信息"
        TreeNode17.Name = "快递单"
        TreeNode17.Text = "快递单"
        TreeNode18.Name = "支票模板"
        TreeNode18.Text = "支票模板"
        TreeNode19.Name = "支票"
        TreeNode19.Text = "支票"
        TreeNode20.Name = "进帐单模板"
        TreeNode20.Text = "进帐单模板"
        TreeNode21.Name = "进帐单"
        TreeNode21.Text = "进帐单"
        TreeNode22.Name = "业务委托书模板"
        TreeNode22.Text = "业务委托书模板"
        TreeNode23.Name = "业务委托书"
        TreeNode23.Text = "业务委托书"
        TreeNode24.Name = "电汇凭证模板"
        TreeNode24.Text = "电汇凭证模板"
        TreeNode25.Name = "节点10"
        TreeNode25.Text = "电汇凭证"
        TreeNode26.Name = "银行单据"
        TreeNode26.Text = "银行单据"
        TreeNode27.Name = "节点0"
        TreeNode27.Text = "公司资料"
        TreeNode28.Name = "商品资料"
        TreeNode28.Text = "商品资料"
        TreeNode58.Name = "类别"
        TreeNode58.Text = "类别"
        TreeNode29.Name = "客户资料"
        TreeNode29.Text = "客户资料"
        TreeNode30.Name = "系统用户"
        TreeNode30.Text = "系统用户"
        TreeNode31.Name = "用户权限"
        TreeNode31.Text = "用户权限"
        TreeNode32.Name = "软件注册"
        TreeNode32.Text = "软件注册"
        TreeNode33.Name = "数据清空"
        TreeNode33.Text = "数据清空"
        TreeNode34.Name = "系统日志"
        TreeNode34.Text = "系统日志"
        TreeNode35.Name = "数据库备分、恢复"
        TreeNode35.Text = "数据库备分、恢复"
        TreeNode36.Name = "系统维护"
        TreeNode36.Text = "系统维护"
        TreeNode37.Name = "软件安装"
        TreeNode37.Text = "软件安装"
        TreeNode38.Name = "收据开单"
        TreeNode38.Text = "收据开单"
        TreeNode39.Name = "送货单开单"
        TreeNode39.Text = "送货单开单"
        TreeNode40.Name = "送货单查询修改"
        TreeNode40.Text = "送货单查询修改"
        TreeNode41.Name = "自定义送货单界面上的字段、明细列名"
        TreeNode41.Text = "自定义送货单界面上的字段、明细列名"
        TreeNode42.Name = "设置默认打印报表"
        TreeNode42.Text = "设置默认打印报表"
        TreeNode43.Name = "设置三联纸自定义纸张打"
        TreeNode43.Text = "设置三联纸自定义纸张打印"
        TreeNode44.Name = "报表设计器的汉化"
        TreeNode44.Text = "报表设计器的汉化"
        TreeNode45.Name = "导入打印模板"
        TreeNode45.Text = "导入打印模板"
        TreeNode46.Name = "更改打印报表"
        TreeNode46.Text = "更改打印报表"
        TreeNode47.Name = "商品资料新增、修改"
        TreeNode47.Text = "商品资料新增、修改"
        TreeNode48.Name = "商品资料批量导入"
        TreeNode48.Text = "商品资料批量导入"
        TreeNode49.Name = "自定义商品资料界面上的字段"
        TreeNode49.Text = "自定义商品资料界面上的字段"
        TreeNode50.Name = "客户资料编辑"
        TreeNode50.Text = "客户资料编辑"
        TreeNode51.Name = "快递单开单"
        TreeNode51.Text = "快递单开单"
        TreeNode52.Name = "节点13"
        TreeNode52.Text = "取淘宝订单开快递单、发货单"
        TreeNode53.Name = "系统注册"
        TreeNode53.Text = "系统注册"
        TreeNode54.Name = "数据备分、恢复"
        TreeNode54.Text = "数据备分、恢复"
        TreeNode55.Name = "单据以及明细清空"
        TreeNode55.Text = "单据以及明细清空"
        TreeNode56.Name = "系统用户编辑"
        TreeNode56.Text = "系统用户编辑"
        TreeNode57.ForeColor = System.Drawing.Color.Red
        TreeNode57.Name = "软件帮助视频"
        TreeNode57.Text = "软件帮助视频"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode17, TreeNode26, TreeNode36, TreeNode57})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(205, 416)
        Me.TreeView1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.ToolStrip)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1206, 100)
        Me.Panel1.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoSize = True
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(217, 68)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 32)
        Me.Panel4.TabIndex = 5
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 23)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("幼圆", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(36, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "当前位置-->首页"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(234, 56)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(0, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1211, 533)
        Me.Panel2.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(228, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(976, 426)
        Me.GroupBox2.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Controls.Add(Me.ToolStrip1)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(-1, -18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1212, 62)
        Me.Panel5.TabIndex = 14
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton14, Me.ToolStripSeparator6, Me.ToolStripButton15, Me.ToolStripSeparator5, Me.ToolStripButton17, Me.ToolStripSeparator7, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(1074, 20)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip1.Size = New System.Drawing.Size(131, 30)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(39, 27)
        Me.ToolStripButton14.Text = "最小化"
        Me.ToolStripButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(39, 27)
        Me.ToolStripButton15.Text = "还原"
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton17.Text = "关闭"
        Me.ToolStripButton17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(0, 27)
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.AutoSize = True
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Controls.Add(Me.PictureBox10)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7.Location = New System.Drawing.Point(-51, 17)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1096, 32)
        Me.Panel7.TabIndex = 16
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(55, 5)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(30, 23)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 6
        Me.PictureBox10.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("幼圆", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(86, 5)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(265, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "蓝橙单据打印系统 Ver2.01"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.AutoSize = True
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.Controls.Add(Me.MenuStrip)
        Me.Panel6.Location = New System.Drawing.Point(1, 32)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1206, 32)
        Me.Panel6.TabIndex = 15
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1211, 621)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MDIParent1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
