Partial Class frm_tbdd
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Private WithEvents button14 As System.Windows.Forms.Button
    Private WithEvents button10 As System.Windows.Forms.Button
    Private WithEvents button16 As System.Windows.Forms.Button
    Private WithEvents button17 As System.Windows.Forms.Button
    Private WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Private WithEvents Label34 As System.Windows.Forms.Label
    Private WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Txt_tbmm As System.Windows.Forms.TextBox
    Friend WithEvents Txt_tbzh As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Private WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Private WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton46 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton47 As System.Windows.Forms.ToolStripButton

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tbdd))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.SuspendLayout()
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1314, 799)
        Me.TabControl1.TabIndex = 20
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
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Location = New System.Drawing.Point(685, 50)
        Me.LinkLabel12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(45, 15)
        Me.LinkLabel12.TabIndex = 84
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "保 存"
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(392, 45)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 15)
        Me.Label34.TabIndex = 83
        Me.Label34.Text = "密码:"
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(32, 44)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 15)
        Me.Label33.TabIndex = 82
        Me.Label33.Text = "淘宝帐号:"
        Me.Txt_tbmm.Location = New System.Drawing.Point(451, 39)
        Me.Txt_tbmm.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_tbmm.Name = "Txt_tbmm"
        Me.Txt_tbmm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_tbmm.Size = New System.Drawing.Size(229, 25)
        Me.Txt_tbmm.TabIndex = 81
        Me.Txt_tbzh.Location = New System.Drawing.Point(119, 39)
        Me.Txt_tbzh.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_tbzh.Name = "Txt_tbzh"
        Me.Txt_tbzh.Size = New System.Drawing.Size(235, 25)
        Me.Txt_tbzh.TabIndex = 80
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
        Me.TabPage4.Controls.Add(Me.WebBrowser1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "已卖出宝贝"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 4)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(1286, 658)
        Me.WebBrowser1.TabIndex = 29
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
        Me.Button4.Location = New System.Drawing.Point(1167, 4)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 29)
        Me.Button4.TabIndex = 89
        Me.Button4.Text = "取买家地址"
        Me.ToolTip1.SetToolTip(Me.Button4, "采集买家地址")
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button3.Location = New System.Drawing.Point(1031, 4)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 29)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "复制源码"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button1.Location = New System.Drawing.Point(845, 5)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 29)
        Me.Button1.TabIndex = 85
        Me.Button1.Text = "分析当前并复制HTML"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Button2.Location = New System.Drawing.Point(680, 5)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(157, 29)
        Me.Button2.TabIndex = 87
        Me.Button2.Text = "1.打开网址"
        Me.Button2.UseVisualStyleBackColor = True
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
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 15)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "淘宝订单地址:"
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
        Me.Button6.Location = New System.Drawing.Point(935, 4)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 29)
        Me.Button6.TabIndex = 86
        Me.Button6.Text = "复制选中文本"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button5.Location = New System.Drawing.Point(1071, 4)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(128, 29)
        Me.Button5.TabIndex = 85
        Me.Button5.Text = "复制源码"
        Me.Button5.UseVisualStyleBackColor = True
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 38)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1260, 625)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        Me.TabPage8.Controls.Add(Me.WebBrowser3)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Size = New System.Drawing.Size(1294, 666)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "淘宝业务处理"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.WebBrowser3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser3.Location = New System.Drawing.Point(4, 8)
        Me.WebBrowser3.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(1283, 651)
        Me.WebBrowser3.TabIndex = 31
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
        Me.button14.Location = New System.Drawing.Point(905, 36)
        Me.button14.Margin = New System.Windows.Forms.Padding(4)
        Me.button14.Name = "button14"
        Me.button14.Size = New System.Drawing.Size(128, 29)
        Me.button14.TabIndex = 76
        Me.button14.Text = "复制源码"
        Me.button14.UseVisualStyleBackColor = True
        Me.button10.Location = New System.Drawing.Point(904, 8)
        Me.button10.Margin = New System.Windows.Forms.Padding(4)
        Me.button10.Name = "button10"
        Me.button10.Size = New System.Drawing.Size(129, 29)
        Me.button10.TabIndex = 70
        Me.button10.Text = "2.采集开单数据"
        Me.button10.UseVisualStyleBackColor = True
        Me.button16.Location = New System.Drawing.Point(739, 38)
        Me.button16.Margin = New System.Windows.Forms.Padding(4)
        Me.button16.Name = "button16"
        Me.button16.Size = New System.Drawing.Size(159, 29)
        Me.button16.TabIndex = 74
        Me.button16.Text = "自动输入帐号,密码"
        Me.button16.UseVisualStyleBackColor = True
        Me.button17.Location = New System.Drawing.Point(739, 8)
        Me.button17.Margin = New System.Windows.Forms.Padding(4)
        Me.button17.Name = "button17"
        Me.button17.Size = New System.Drawing.Size(157, 29)
        Me.button17.TabIndex = 73
        Me.button17.Text = "1.打开订单网址"
        Me.button17.UseVisualStyleBackColor = True
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(17, 14)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 15)
        Me.Label32.TabIndex = 72
        Me.Label32.Text = "淘宝订单地址:"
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
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel10, Me.ToolStripLabel9})
        Me.ToolStrip4.Location = New System.Drawing.Point(4, 741)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(1298, 25)
        Me.ToolStrip4.TabIndex = 41
        Me.ToolStrip4.Text = "ToolStrip4"
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel10.Text = "行数:"
        Me.ToolStripLabel9.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel9.Text = "0"
        Me.ToolStrip5.AutoSize = False
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.ToolStripButton4, Me.ToolStripButton42, Me.ToolStripButton47, Me.ToolStripButton46, Me.ToolStripButton41, Me.ToolStripSeparator3, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripSeparator23, Me.ToolStripButton22, Me.ToolStripButton23, Me.ToolStripButton24, Me.ToolStripButton25, Me.ToolStripSeparator24, Me.ToolStripButton26, Me.ToolStripLabel19, Me.ToolStripComboBox2, Me.ToolStripLabel20, Me.ToolStripComboBox1, Me.ToolStripTextBox2, Me.ToolStripButton27, Me.ToolStripButton38})
        Me.ToolStrip5.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(1298, 50)
        Me.ToolStrip5.TabIndex = 40
        Me.ToolStrip5.Text = "ToolStrip5"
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
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton4.Text = "合并订单"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton4.ToolTipText = "合并买家多个订单开快递单"
        Me.ToolStripButton42.Image = CType(resources.GetObject("ToolStripButton42.Image"), System.Drawing.Image)
        Me.ToolStripButton42.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Size = New System.Drawing.Size(73, 47)
        Me.ToolStripButton42.Text = "批量生成"
        Me.ToolStripButton42.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton42.ToolTipText = "对选中的行,自动生成快递单，生成后请在快递单查询中查看"
        Me.ToolStripButton47.Image = CType(resources.GetObject("ToolStripButton47.Image"), System.Drawing.Image)
        Me.ToolStripButton47.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton47.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton47.Name = "ToolStripButton47"
        Me.ToolStripButton47.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton47.Text = "打印快递单"
        Me.ToolStripButton47.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton47.ToolTipText = "对已生成的快递单进行打印；只打印快递单，不新增-多选可连打 快递单"
        Me.ToolStripButton46.Image = CType(resources.GetObject("ToolStripButton46.Image"), System.Drawing.Image)
        Me.ToolStripButton46.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton46.Name = "ToolStripButton46"
        Me.ToolStripButton46.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton46.Text = "打印出货单"
        Me.ToolStripButton46.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton46.ToolTipText = "--对当前选中行打印一张发货单"
        Me.ToolStripButton41.Image = CType(resources.GetObject("ToolStripButton41.Image"), System.Drawing.Image)
        Me.ToolStripButton41.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton41.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Size = New System.Drawing.Size(88, 47)
        Me.ToolStripButton41.Text = "生成并打印"
        Me.ToolStripButton41.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton41.ToolTipText = "批量生成并打印快递单-多选可连打 快递单"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton8.Text = "全选"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton9.Size = New System.Drawing.Size(58, 47)
        Me.ToolStripButton9.Text = "删除行"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton22.Text = "订单"
        Me.ToolStripButton22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton22.ToolTipText = "订单详情"
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton23.Text = "买家"
        Me.ToolStripButton23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton23.ToolTipText = "买家联系"
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton24.Text = "发货"
        Me.ToolStripButton24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton24.ToolTipText = "发货处理"
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton25.Text = "物流"
        Me.ToolStripButton25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton25.ToolTipText = "查询物流"
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton26.Text = "导出"
        Me.ToolStripButton26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton26.ToolTipText = "导出数据"
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripLabel19.Text = "筛选:"
        Me.ToolStripComboBox2.Items.AddRange(New Object() {"所有数据", "未发货", "已发货", "未确认收货", "已确认收货", "已取消", "待确认收货", "退款成功"})
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(105, 50)
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripLabel20.Text = "查找:"
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(80, 50)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 50)
        Me.ToolStripTextBox2.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton27.Text = "搜索"
        Me.ToolStripButton27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton38.Image = CType(resources.GetObject("ToolStripButton38.Image"), System.Drawing.Image)
        Me.ToolStripButton38.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(43, 47)
        Me.ToolStripButton38.Text = "刷新"
        Me.ToolStripButton38.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.Timer1.Interval = 6000
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.未命名_44
        Me.ClientSize = New System.Drawing.Size(1325, 804)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_tbdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递单"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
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
        Me.ResumeLayout(False)
    End Sub
End Class
