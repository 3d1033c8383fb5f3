<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Regedit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim 公司名称Label As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Button4 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Txt_bankperson = New System.Windows.Forms.TextBox
        Me.Txt_qq = New System.Windows.Forms.TextBox
        Me.Txt_mobi = New System.Windows.Forms.TextBox
        Me.Txt_englishName = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Txt_tax = New System.Windows.Forms.TextBox
        Me.Pic_logo = New System.Windows.Forms.PictureBox
        Me.Txt_bankNum = New System.Windows.Forms.TextBox
        Me.Txt_khblank = New System.Windows.Forms.TextBox
        Me.Txt_mail = New System.Windows.Forms.TextBox
        Me.Txt_weburl = New System.Windows.Forms.TextBox
        Me.Txt_meno = New System.Windows.Forms.TextBox
        Me.Txt_address = New System.Windows.Forms.TextBox
        Me.Txt_yb = New System.Windows.Forms.TextBox
        Me.Txt_fax = New System.Windows.Forms.TextBox
        Me.Txt_phone = New System.Windows.Forms.TextBox
        Me.Txt_linkman = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.公司名称TextBox = New System.Windows.Forms.TextBox
        Me.注册码TextBox = New System.Windows.Forms.TextBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.授权号TextBox = New System.Windows.Forms.TextBox
        Me.日期DateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Dim 授权号Label As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim 日期Label As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim 注册码Label As System.Windows.Forms.Label = New System.Windows.Forms.Label
        公司名称Label = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Me.GroupBox15.SuspendLayout()
        CType(Me.Pic_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '授权号Label
        '
        授权号Label.AutoSize = True
        授权号Label.ForeColor = System.Drawing.Color.Red
        授权号Label.Location = New System.Drawing.Point(28, 79)
        授权号Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        授权号Label.Name = "授权号Label"
        授权号Label.Size = New System.Drawing.Size(60, 15)
        授权号Label.TabIndex = 45
        授权号Label.Text = "授权号:"
        Me.ToolTip1.SetToolTip(授权号Label, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        '日期Label
        '
        日期Label.AutoSize = True
        日期Label.Location = New System.Drawing.Point(373, 84)
        日期Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        日期Label.Name = "日期Label"
        日期Label.Size = New System.Drawing.Size(75, 15)
        日期Label.TabIndex = 43
        日期Label.Text = "购买日期:"
        '
        '注册码Label
        '
        注册码Label.AutoSize = True
        注册码Label.ForeColor = System.Drawing.Color.Red
        注册码Label.Location = New System.Drawing.Point(28, 113)
        注册码Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        注册码Label.Name = "注册码Label"
        注册码Label.Size = New System.Drawing.Size(60, 15)
        注册码Label.TabIndex = 25
        注册码Label.Text = "注册码:"
        Me.ToolTip1.SetToolTip(注册码Label, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        '公司名称Label
        '
        公司名称Label.AutoSize = True
        公司名称Label.ForeColor = System.Drawing.Color.Red
        公司名称Label.Location = New System.Drawing.Point(12, 44)
        公司名称Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        公司名称Label.Name = "公司名称Label"
        公司名称Label.Size = New System.Drawing.Size(75, 15)
        公司名称Label.TabIndex = 23
        公司名称Label.Text = "公司名称:"
        Me.ToolTip1.SetToolTip(公司名称Label, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.ForeColor = System.Drawing.Color.Red
        Label2.Location = New System.Drawing.Point(28, 146)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(60, 15)
        Label2.TabIndex = 52
        Label2.Text = "联系人:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.ForeColor = System.Drawing.Color.Red
        Label3.Location = New System.Drawing.Point(373, 146)
        Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(75, 15)
        Label3.TabIndex = 54
        Label3.Text = "联系电话:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(44, 180)
        Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(45, 15)
        Label4.TabIndex = 56
        Label4.Text = "传真:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(389, 180)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(45, 15)
        Label5.TabIndex = 58
        Label5.Text = "邮编:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.ForeColor = System.Drawing.Color.Red
        Label7.Location = New System.Drawing.Point(44, 237)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(45, 15)
        Label7.TabIndex = 61
        Label7.Text = "地址:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(12, 275)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(75, 15)
        Label8.TabIndex = 63
        Label8.Text = "公司简介:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(743, 184)
        Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(75, 15)
        Label9.TabIndex = 67
        Label9.Text = "电子邮件:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(743, 150)
        Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(75, 15)
        Label10.TabIndex = 65
        Label10.Text = "公司网址:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(743, 254)
        Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(75, 15)
        Label11.TabIndex = 71
        Label11.Text = "银行帐号:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(743, 220)
        Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(75, 15)
        Label12.TabIndex = 69
        Label12.Text = "开户银行:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(777, 51)
        Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(77, 15)
        Label13.TabIndex = 74
        Label13.Text = "公司LOGO:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(743, 319)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(76, 15)
        Label14.TabIndex = 75
        Label14.Text = "税 务 号:"
        AddHandler Label14.Click, AddressOf Me.Label14_Click_1
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(373, 116)
        Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(75, 15)
        Label15.TabIndex = 78
        Label15.Text = "英文名称:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(389, 211)
        Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(31, 15)
        Label16.TabIndex = 86
        Label16.Text = "QQ:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.ForeColor = System.Drawing.Color.Red
        Label17.Location = New System.Drawing.Point(44, 211)
        Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(45, 15)
        Label17.TabIndex = 84
        Label17.Text = "手机:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(743, 287)
        Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(77, 15)
        Label18.TabIndex = 88
        Label18.Text = "户    名:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.ForeColor = System.Drawing.Color.Red
        Label19.Location = New System.Drawing.Point(373, 44)
        Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(75, 15)
        Label19.TabIndex = 91
        Label19.Text = "购买版本:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.LinkLabel5)
        Me.GroupBox15.Controls.Add(Me.LinkLabel4)
        Me.GroupBox15.Controls.Add(Me.Label6)
        Me.GroupBox15.Controls.Add(Me.LinkLabel3)
        Me.GroupBox15.Controls.Add(Me.WebBrowser2)
        Me.GroupBox15.Controls.Add(Me.LinkLabel2)
        Me.GroupBox15.Controls.Add(Me.WebBrowser1)
        Me.GroupBox15.Controls.Add(Me.Button4)
        Me.GroupBox15.Controls.Add(Label19)
        Me.GroupBox15.Controls.Add(Me.ComboBox1)
        Me.GroupBox15.Controls.Add(Label18)
        Me.GroupBox15.Controls.Add(Me.Txt_bankperson)
        Me.GroupBox15.Controls.Add(Label16)
        Me.GroupBox15.Controls.Add(Me.Txt_qq)
        Me.GroupBox15.Controls.Add(Label17)
        Me.GroupBox15.Controls.Add(Me.Txt_mobi)
        Me.GroupBox15.Controls.Add(Label15)
        Me.GroupBox15.Controls.Add(Me.Txt_englishName)
        Me.GroupBox15.Controls.Add(Me.LinkLabel1)
        Me.GroupBox15.Controls.Add(Label14)
        Me.GroupBox15.Controls.Add(Me.Txt_tax)
        Me.GroupBox15.Controls.Add(Label13)
        Me.GroupBox15.Controls.Add(Me.Pic_logo)
        Me.GroupBox15.Controls.Add(Label11)
        Me.GroupBox15.Controls.Add(Me.Txt_bankNum)
        Me.GroupBox15.Controls.Add(Label12)
        Me.GroupBox15.Controls.Add(Me.Txt_khblank)
        Me.GroupBox15.Controls.Add(Label9)
        Me.GroupBox15.Controls.Add(Me.Txt_mail)
        Me.GroupBox15.Controls.Add(Label10)
        Me.GroupBox15.Controls.Add(Me.Txt_weburl)
        Me.GroupBox15.Controls.Add(Me.Txt_meno)
        Me.GroupBox15.Controls.Add(Label8)
        Me.GroupBox15.Controls.Add(Me.Txt_address)
        Me.GroupBox15.Controls.Add(Label7)
        Me.GroupBox15.Controls.Add(Label5)
        Me.GroupBox15.Controls.Add(Me.Txt_yb)
        Me.GroupBox15.Controls.Add(Label4)
        Me.GroupBox15.Controls.Add(Me.Txt_fax)
        Me.GroupBox15.Controls.Add(Label3)
        Me.GroupBox15.Controls.Add(Me.Txt_phone)
        Me.GroupBox15.Controls.Add(Label2)
        Me.GroupBox15.Controls.Add(Me.Txt_linkman)
        Me.GroupBox15.Controls.Add(Me.Button3)
        Me.GroupBox15.Controls.Add(Me.Button2)
        Me.GroupBox15.Controls.Add(Me.Button1)
        Me.GroupBox15.Controls.Add(Me.公司名称TextBox)
        Me.GroupBox15.Controls.Add(授权号Label)
        Me.GroupBox15.Controls.Add(Me.注册码TextBox)
        Me.GroupBox15.Controls.Add(Me.Button13)
        Me.GroupBox15.Controls.Add(Me.授权号TextBox)
        Me.GroupBox15.Controls.Add(日期Label)
        Me.GroupBox15.Controls.Add(注册码Label)
        Me.GroupBox15.Controls.Add(Me.日期DateTimePicker)
        Me.GroupBox15.Controls.Add(公司名称Label)
        Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox15.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(1106, 393)
        Me.GroupBox15.TabIndex = 48
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "注册"
        Me.ToolTip1.SetToolTip(Me.GroupBox15, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel5.Location = New System.Drawing.Point(832, 356)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel5.TabIndex = 98
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "购买网址"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel4.Location = New System.Drawing.Point(753, 356)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel4.TabIndex = 97
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "帮助视频"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(12, 16)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(707, 15)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "* 试用时，红色项目(除注册码外)一定要填写,填写数据将打印在单据上面，填后点申请注册，再点关闭．"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel3.Location = New System.Drawing.Point(643, 356)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(97, 15)
        Me.LinkLabel3.TabIndex = 96
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "删除注册信息"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(652, 375)
        Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(443, 42)
        Me.WebBrowser2.TabIndex = 95
        Me.WebBrowser2.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(548, 356)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel2.TabIndex = 94
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "代理商登陆"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(880, 369)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(183, 52)
        Me.WebBrowser1.TabIndex = 93
        Me.WebBrowser1.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(207, 350)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(115, 29)
        Me.Button4.TabIndex = 92
        Me.Button4.Text = "2.获取注册码"
        Me.ToolTip1.SetToolTip(Me.Button4, "在线自动获取注册码")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"企业版"})
        Me.ComboBox1.Location = New System.Drawing.Point(460, 40)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(265, 23)
        Me.ComboBox1.TabIndex = 90
        Me.ComboBox1.Text = "企业版"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "请正确选择你购买的版本信息")
        '
        'Txt_bankperson
        '
        Me.Txt_bankperson.Location = New System.Drawing.Point(828, 281)
        Me.Txt_bankperson.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_bankperson.Name = "Txt_bankperson"
        Me.Txt_bankperson.Size = New System.Drawing.Size(265, 25)
        Me.Txt_bankperson.TabIndex = 89
        Me.Txt_bankperson.Text = "李先生"
        '
        'Txt_qq
        '
        Me.Txt_qq.Location = New System.Drawing.Point(460, 207)
        Me.Txt_qq.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_qq.Name = "Txt_qq"
        Me.Txt_qq.Size = New System.Drawing.Size(265, 25)
        Me.Txt_qq.TabIndex = 87
        '
        'Txt_mobi
        '
        Me.Txt_mobi.Location = New System.Drawing.Point(99, 207)
        Me.Txt_mobi.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_mobi.Name = "Txt_mobi"
        Me.Txt_mobi.Size = New System.Drawing.Size(265, 25)
        Me.Txt_mobi.TabIndex = 85
        '
        'Txt_englishName
        '
        Me.Txt_englishName.Location = New System.Drawing.Point(460, 113)
        Me.Txt_englishName.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_englishName.Name = "Txt_englishName"
        Me.Txt_englishName.Size = New System.Drawing.Size(265, 25)
        Me.Txt_englishName.TabIndex = 79
        Me.Txt_englishName.Text = "Xinghe Soft Inc.LTD"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(785, 86)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel1.TabIndex = 77
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "更改图标"
        '
        'Txt_tax
        '
        Me.Txt_tax.Location = New System.Drawing.Point(828, 315)
        Me.Txt_tax.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_tax.Name = "Txt_tax"
        Me.Txt_tax.Size = New System.Drawing.Size(265, 25)
        Me.Txt_tax.TabIndex = 76
        Me.Txt_tax.Text = "515000"
        '
        'Pic_logo
        '
        Me.Pic_logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_logo.Image = My.Resources.Resources.media_1_
        Me.Pic_logo.Location = New System.Drawing.Point(880, 37)
        Me.Pic_logo.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_logo.Name = "Pic_logo"
        Me.Pic_logo.Size = New System.Drawing.Size(177, 101)
        Me.Pic_logo.TabIndex = 73
        Me.Pic_logo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic_logo, "(尺寸不要超过150*150)")
        '
        'Txt_bankNum
        '
        Me.Txt_bankNum.Location = New System.Drawing.Point(828, 250)
        Me.Txt_bankNum.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_bankNum.Name = "Txt_bankNum"
        Me.Txt_bankNum.Size = New System.Drawing.Size(265, 25)
        Me.Txt_bankNum.TabIndex = 72
        Me.Txt_bankNum.Text = "12345678901234567"
        '
        'Txt_khblank
        '
        Me.Txt_khblank.Location = New System.Drawing.Point(828, 216)
        Me.Txt_khblank.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_khblank.Name = "Txt_khblank"
        Me.Txt_khblank.Size = New System.Drawing.Size(265, 25)
        Me.Txt_khblank.TabIndex = 70
        Me.Txt_khblank.Text = "中国工商银行广州软件园支行"
        '
        'Txt_mail
        '
        Me.Txt_mail.Location = New System.Drawing.Point(828, 180)
        Me.Txt_mail.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_mail.Name = "Txt_mail"
        Me.Txt_mail.Size = New System.Drawing.Size(265, 25)
        Me.Txt_mail.TabIndex = 68
        Me.Txt_mail.Text = "service@company.example"
        '
        'Txt_weburl
        '
        Me.Txt_weburl.Location = New System.Drawing.Point(828, 146)
        Me.Txt_weburl.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_weburl.Name = "Txt_weburl"
        Me.Txt_weburl.Size = New System.Drawing.Size(265, 25)
        Me.Txt_weburl.TabIndex = 66
        Me.Txt_weburl.Text = "www.company.example"
        '
        'Txt_meno
        '
        Me.Txt_meno.Location = New System.Drawing.Point(99, 271)
        Me.Txt_meno.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_meno.Multiline = True
        Me.Txt_meno.Name = "Txt_meno"
        Me.Txt_meno.Size = New System.Drawing.Size(627, 70)
        Me.Txt_meno.TabIndex = 64
        Me.Txt_meno.Text = "公司主要开发软件，帮客户定制开发管理软件，采集软件。"
        '
        'Txt_address
        '
        Me.Txt_address.Location = New System.Drawing.Point(99, 237)
        Me.Txt_address.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_address.Name = "Txt_address"
        Me.Txt_address.Size = New System.Drawing.Size(627, 25)
        Me.Txt_address.TabIndex = 62
        '
        'Txt_yb
        '
        Me.Txt_yb.Location = New System.Drawing.Point(460, 176)
        Me.Txt_yb.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_yb.Name = "Txt_yb"
        Me.Txt_yb.Size = New System.Drawing.Size(265, 25)
        Me.Txt_yb.TabIndex = 59
        Me.Txt_yb.Text = "515000"
        '
        'Txt_fax
        '
        Me.Txt_fax.Location = New System.Drawing.Point(99, 176)
        Me.Txt_fax.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_fax.Name = "Txt_fax"
        Me.Txt_fax.Size = New System.Drawing.Size(265, 25)
        Me.Txt_fax.TabIndex = 57
        '
        'Txt_phone
        '
        Me.Txt_phone.Location = New System.Drawing.Point(460, 143)
        Me.Txt_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_phone.Name = "Txt_phone"
        Me.Txt_phone.Size = New System.Drawing.Size(265, 25)
        Me.Txt_phone.TabIndex = 55
        '
        'Txt_linkman
        '
        Me.Txt_linkman.Location = New System.Drawing.Point(99, 143)
        Me.Txt_linkman.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_linkman.Name = "Txt_linkman"
        Me.Txt_linkman.Size = New System.Drawing.Size(265, 25)
        Me.Txt_linkman.TabIndex = 53
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(99, 350)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 29)
        Me.Button3.TabIndex = 51
        Me.Button3.Text = "1.申请注册"
        Me.ToolTip1.SetToolTip(Me.Button3, "此功能将公司名称、授权号自动提交给我们。")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(745, 350)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 29)
        Me.Button2.TabIndex = 50
        Me.Button2.Text = "加密"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(440, 350)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "关闭"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '公司名称TextBox
        '
        Me.公司名称TextBox.Location = New System.Drawing.Point(99, 40)
        Me.公司名称TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.公司名称TextBox.Name = "公司名称TextBox"
        Me.公司名称TextBox.Size = New System.Drawing.Size(265, 25)
        Me.公司名称TextBox.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.公司名称TextBox, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        '注册码TextBox
        '
        Me.注册码TextBox.Location = New System.Drawing.Point(99, 109)
        Me.注册码TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.注册码TextBox.Name = "注册码TextBox"
        Me.注册码TextBox.Size = New System.Drawing.Size(265, 25)
        Me.注册码TextBox.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.注册码TextBox, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(332, 350)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 29)
        Me.Button13.TabIndex = 42
        Me.Button13.Text = "3.开始注册"
        Me.ToolTip1.SetToolTip(Me.Button13, "注册并保存当前的资料")
        Me.Button13.UseVisualStyleBackColor = True
        '
        '授权号TextBox
        '
        Me.授权号TextBox.Location = New System.Drawing.Point(99, 75)
        Me.授权号TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.授权号TextBox.Name = "授权号TextBox"
        Me.授权号TextBox.ReadOnly = True
        Me.授权号TextBox.Size = New System.Drawing.Size(265, 25)
        Me.授权号TextBox.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.授权号TextBox, "请输入您的 公司基本资料，完成后点 申请注册！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 红色项目须填写。")
        '
        '日期DateTimePicker
        '
        Me.日期DateTimePicker.Location = New System.Drawing.Point(460, 79)
        Me.日期DateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.日期DateTimePicker.Name = "日期DateTimePicker"
        Me.日期DateTimePicker.Size = New System.Drawing.Size(265, 25)
        Me.日期DateTimePicker.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(70, 411)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(622, 15)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "*购买，注册请联系qq:10000000,同时请将您的公司名称、软件上的授权号发送给QQ或旺旺。"
        Me.ToolTip1.SetToolTip(Me.Label1, "点击开启QQ，与我们联系.")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Frm_Regedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1118, 405)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Regedit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "开始注册"
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.Pic_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 公司名称TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 注册码TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents 授权号TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 日期DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Txt_meno As System.Windows.Forms.TextBox
    Friend WithEvents Txt_address As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_yb As System.Windows.Forms.TextBox
    Friend WithEvents Txt_fax As System.Windows.Forms.TextBox
    Friend WithEvents Txt_phone As System.Windows.Forms.TextBox
    Friend WithEvents Txt_linkman As System.Windows.Forms.TextBox
    Friend WithEvents Txt_tax As System.Windows.Forms.TextBox
    Friend WithEvents Pic_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_bankNum As System.Windows.Forms.TextBox
    Friend WithEvents Txt_khblank As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mail As System.Windows.Forms.TextBox
    Friend WithEvents Txt_weburl As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_englishName As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Txt_qq As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mobi As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bankperson As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
End Class
