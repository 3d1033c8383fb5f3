<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Company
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Txt_bankperson = New System.Windows.Forms.TextBox()
        Me.Txt_qq = New System.Windows.Forms.TextBox()
        Me.Txt_mobi = New System.Windows.Forms.TextBox()
        Me.Txt_englishName = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Txt_tax = New System.Windows.Forms.TextBox()
        Me.Pic_logo = New System.Windows.Forms.PictureBox()
        Me.Txt_bankNum = New System.Windows.Forms.TextBox()
        Me.Txt_khblank = New System.Windows.Forms.TextBox()
        Me.Txt_mail = New System.Windows.Forms.TextBox()
        Me.Txt_weburl = New System.Windows.Forms.TextBox()
        Me.Txt_meno = New System.Windows.Forms.TextBox()
        Me.Txt_address = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_yb = New System.Windows.Forms.TextBox()
        Me.Txt_fax = New System.Windows.Forms.TextBox()
        Me.Txt_phone = New System.Windows.Forms.TextBox()
        Me.Txt_linkman = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.公司名称TextBox = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.日期DateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Dim Label15 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label14 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label13 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label11 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label12 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label9 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label10 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label8 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label7 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label5 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label4 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label3 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label2 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim 公司名称Label As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim 日期Label As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label16 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label17 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.GroupBox15.SuspendLayout()
        CType(Me.Pic_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(12, 62)
        Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(75, 15)
        Label15.TabIndex = 78
        Label15.Text = "英文名称:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(743, 309)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(76, 15)
        Label14.TabIndex = 75
        Label14.Text = "税 务 号:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(777, 36)
        Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(77, 15)
        Label13.TabIndex = 74
        Label13.Text = "公司LOGO:"
        AddHandler Label13.Click, AddressOf Me.Label13_Click
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(743, 251)
        Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(75, 15)
        Label11.TabIndex = 71
        Label11.Text = "银行帐号:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(743, 218)
        Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(75, 15)
        Label12.TabIndex = 69
        Label12.Text = "开户银行:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(743, 181)
        Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(75, 15)
        Label9.TabIndex = 67
        Label9.Text = "电子邮件:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(743, 148)
        Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(75, 15)
        Label10.TabIndex = 65
        Label10.Text = "公司网址:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(12, 246)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(75, 15)
        Label8.TabIndex = 63
        Label8.Text = "公司简介:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(44, 194)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(45, 15)
        Label7.TabIndex = 61
        Label7.Text = "地址:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(389, 130)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(45, 15)
        Label5.TabIndex = 58
        Label5.Text = "邮编:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(44, 130)
        Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(45, 15)
        Label4.TabIndex = 56
        Label4.Text = "传真:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(373, 96)
        Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(75, 15)
        Label3.TabIndex = 54
        Label3.Text = "联系电话:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(28, 96)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(60, 15)
        Label2.TabIndex = 52
        Label2.Text = "联系人:"
        '
        '公司名称Label
        '
        公司名称Label.AutoSize = True
        公司名称Label.ForeColor = System.Drawing.Color.Red
        公司名称Label.Location = New System.Drawing.Point(12, 29)
        公司名称Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        公司名称Label.Name = "公司名称Label"
        公司名称Label.Size = New System.Drawing.Size(75, 15)
        公司名称Label.TabIndex = 23
        公司名称Label.Text = "公司名称:"
        '
        '日期Label
        '
        日期Label.AutoSize = True
        日期Label.Location = New System.Drawing.Point(373, 64)
        日期Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        日期Label.Name = "日期Label"
        日期Label.Size = New System.Drawing.Size(75, 15)
        日期Label.TabIndex = 43
        日期Label.Text = "购买日期:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(389, 164)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(31, 15)
        Label1.TabIndex = 82
        Label1.Text = "QQ:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(44, 164)
        Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(45, 15)
        Label16.TabIndex = 80
        Label16.Text = "手机:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(743, 280)
        Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(77, 15)
        Label17.TabIndex = 84
        Label17.Text = "户    名:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Label17)
        Me.GroupBox15.Controls.Add(Me.Txt_bankperson)
        Me.GroupBox15.Controls.Add(Label1)
        Me.GroupBox15.Controls.Add(Me.Txt_qq)
        Me.GroupBox15.Controls.Add(Label16)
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
        Me.GroupBox15.Controls.Add(Me.Label6)
        Me.GroupBox15.Controls.Add(Label5)
        Me.GroupBox15.Controls.Add(Me.Txt_yb)
        Me.GroupBox15.Controls.Add(Label4)
        Me.GroupBox15.Controls.Add(Me.Txt_fax)
        Me.GroupBox15.Controls.Add(Label3)
        Me.GroupBox15.Controls.Add(Me.Txt_phone)
        Me.GroupBox15.Controls.Add(Label2)
        Me.GroupBox15.Controls.Add(Me.Txt_linkman)
        Me.GroupBox15.Controls.Add(Me.Button1)
        Me.GroupBox15.Controls.Add(Me.公司名称TextBox)
        Me.GroupBox15.Controls.Add(Me.Button13)
        Me.GroupBox15.Controls.Add(日期Label)
        Me.GroupBox15.Controls.Add(Me.日期DateTimePicker)
        Me.GroupBox15.Controls.Add(公司名称Label)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(1111, 431)
        Me.GroupBox15.TabIndex = 49
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "公司资料"
        '
        'Txt_bankperson
        '
        Me.Txt_bankperson.Location = New System.Drawing.Point(828, 276)
        Me.Txt_bankperson.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_bankperson.Name = "Txt_bankperson"
        Me.Txt_bankperson.Size = New System.Drawing.Size(265, 25)
        Me.Txt_bankperson.TabIndex = 85
        Me.Txt_bankperson.Text = "张先生"
        '
        'Txt_qq
        '
        Me.Txt_qq.Location = New System.Drawing.Point(460, 160)
        Me.Txt_qq.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_qq.Name = "Txt_qq"
        Me.Txt_qq.Size = New System.Drawing.Size(265, 25)
        Me.Txt_qq.TabIndex = 83
        Me.Txt_qq.Text = "10000001"
        '
        'Txt_mobi
        '
        Me.Txt_mobi.Location = New System.Drawing.Point(99, 160)
        Me.Txt_mobi.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_mobi.Name = "Txt_mobi"
        Me.Txt_mobi.Size = New System.Drawing.Size(265, 25)
        Me.Txt_mobi.TabIndex = 81
        Me.Txt_mobi.Text = "13800000000"
        '
        'Txt_englishName
        '
        Me.Txt_englishName.Location = New System.Drawing.Point(99, 59)
        Me.Txt_englishName.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_englishName.Name = "Txt_englishName"
        Me.Txt_englishName.Size = New System.Drawing.Size(265, 25)
        Me.Txt_englishName.TabIndex = 79
        Me.Txt_englishName.Text = "Sample Soft Inc.LTD"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(785, 71)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 15)
        Me.LinkLabel1.TabIndex = 77
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "更改图标"
        '
        'Txt_tax
        '
        Me.Txt_tax.Location = New System.Drawing.Point(828, 305)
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
        Me.Pic_logo.Location = New System.Drawing.Point(880, 22)
        Me.Pic_logo.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_logo.Name = "Pic_logo"
        Me.Pic_logo.Size = New System.Drawing.Size(177, 113)
        Me.Pic_logo.TabIndex = 73
        Me.Pic_logo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic_logo, "(尺寸不要超过150*150)")
        '
        'Txt_bankNum
        '
        Me.Txt_bankNum.Location = New System.Drawing.Point(828, 248)
        Me.Txt_bankNum.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_bankNum.Name = "Txt_bankNum"
        Me.Txt_bankNum.Size = New System.Drawing.Size(265, 25)
        Me.Txt_bankNum.TabIndex = 72
        Me.Txt_bankNum.Text = "00000000000000000"
        '
        'Txt_khblank
        '
        Me.Txt_khblank.Location = New System.Drawing.Point(828, 214)
        Me.Txt_khblank.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_khblank.Name = "Txt_khblank"
        Me.Txt_khblank.Size = New System.Drawing.Size(265, 25)
        Me.Txt_khblank.TabIndex = 70
        Me.Txt_khblank.Text = "中国工商银行广州软件园支行"
        '
        'Txt_mail
        '
        Me.Txt_mail.Location = New System.Drawing.Point(828, 178)
        Me.Txt_mail.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_mail.Name = "Txt_mail"
        Me.Txt_mail.Size = New System.Drawing.Size(265, 25)
        Me.Txt_mail.TabIndex = 68
        Me.Txt_mail.Text = "contact@company.example"
        '
        'Txt_weburl
        '
        Me.Txt_weburl.Location = New System.Drawing.Point(828, 144)
        Me.Txt_weburl.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_weburl.Name = "Txt_weburl"
        Me.Txt_weburl.Size = New System.Drawing.Size(265, 25)
        Me.Txt_weburl.TabIndex = 66
        Me.Txt_weburl.Text = "www.company.example"
        '
        'Txt_meno
        '
        Me.Txt_meno.Location = New System.Drawing.Point(99, 228)
        Me.Txt_meno.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_meno.Multiline = True
        Me.Txt_meno.Name = "Txt_meno"
        Me.Txt_meno.Size = New System.Drawing.Size(627, 99)
        Me.Txt_meno.TabIndex = 64
        Me.Txt_meno.Text = "公司主要开发软件，帮客户定制开发管理软件，采集软件。"
        '
        'Txt_address
        '
        Me.Txt_address.Location = New System.Drawing.Point(99, 194)
        Me.Txt_address.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_address.Name = "Txt_address"
        Me.Txt_address.Size = New System.Drawing.Size(627, 25)
        Me.Txt_address.TabIndex = 62
        Me.Txt_address.Text = "示例市示例区软件园1号2F"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(96, 379)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(405, 15)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "*请尽量正确完善您的资料，此资料将会在单据中打印呈现。"
        '
        'Txt_yb
        '
        Me.Txt_yb.Location = New System.Drawing.Point(460, 126)
        Me.Txt_yb.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_yb.Name = "Txt_yb"
        Me.Txt_yb.Size = New System.Drawing.Size(265, 25)
        Me.Txt_yb.TabIndex = 59
        Me.Txt_yb.Text = "515000"
        '
        'Txt_fax
        '
        Me.Txt_fax.Location = New System.Drawing.Point(99, 126)
        Me.Txt_fax.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_fax.Name = "Txt_fax"
        Me.Txt_fax.Size = New System.Drawing.Size(265, 25)
        Me.Txt_fax.TabIndex = 57
        Me.Txt_fax.Text = "0000-00000000"
        '
        'Txt_phone
        '
        Me.Txt_phone.Location = New System.Drawing.Point(460, 92)
        Me.Txt_phone.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_phone.Name = "Txt_phone"
        Me.Txt_phone.Size = New System.Drawing.Size(265, 25)
        Me.Txt_phone.TabIndex = 55
        Me.Txt_phone.Text = "0000-00000001 13800000000"
        '
        'Txt_linkman
        '
        Me.Txt_linkman.Location = New System.Drawing.Point(99, 92)
        Me.Txt_linkman.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_linkman.Name = "Txt_linkman"
        Me.Txt_linkman.Size = New System.Drawing.Size(265, 25)
        Me.Txt_linkman.TabIndex = 53
        Me.Txt_linkman.Text = "张先生"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(201, 335)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "取消"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '公司名称TextBox
        '
        Me.公司名称TextBox.Location = New System.Drawing.Point(99, 25)
        Me.公司名称TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.公司名称TextBox.Name = "公司名称TextBox"
        Me.公司名称TextBox.Size = New System.Drawing.Size(627, 25)
        Me.公司名称TextBox.TabIndex = 24
        Me.公司名称TextBox.Text = "示例软件有限公司"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(93, 335)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 29)
        Me.Button13.TabIndex = 42
        Me.Button13.Text = "保存"
        Me.Button13.UseVisualStyleBackColor = True
        '
        '日期DateTimePicker
        '
        Me.日期DateTimePicker.Location = New System.Drawing.Point(460, 59)
        Me.日期DateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.日期DateTimePicker.Name = "日期DateTimePicker"
        Me.日期DateTimePicker.Size = New System.Drawing.Size(265, 25)
        Me.日期DateTimePicker.TabIndex = 44
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Frm_Company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1143, 461)
        Me.Controls.Add(Me.GroupBox15)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Company"
        Me.Text = "公司资料"
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.Pic_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_englishName As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_tax As System.Windows.Forms.TextBox
    Friend WithEvents Pic_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_bankNum As System.Windows.Forms.TextBox
    Friend WithEvents Txt_khblank As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mail As System.Windows.Forms.TextBox
    Friend WithEvents Txt_weburl As System.Windows.Forms.TextBox
    Friend WithEvents Txt_meno As System.Windows.Forms.TextBox
    Friend WithEvents Txt_address As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_yb As System.Windows.Forms.TextBox
    Friend WithEvents Txt_fax As System.Windows.Forms.TextBox
    Friend WithEvents Txt_phone As System.Windows.Forms.TextBox
    Friend WithEvents Txt_linkman As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 公司名称TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents 日期DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_qq As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mobi As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bankperson As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
