' 收款单's designer (none came with the files), written from the controls its code uses. Buttons: 5 选择收款单,
' 7 保存 (收款单.Saving), 4 审核 (收款单.Approval), 9 关闭; 3 (the older 保存 of 收款单.vb), 11 取消审核 and 12 打印 have no code
' of their own beyond being enabled and disabled, so they stay hidden.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 收款单
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip With {.Dock = DockStyle.Bottom}
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton With {.Text = "选择收款单"}
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton With {.Text = "保存"}
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton With {.Text = "审核"}
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton With {.Text = "保存", .Visible = False}
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton With {.Text = "取消审核", .Visible = False}
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton With {.Text = "打印", .Visible = False}
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton With {.Text = "关闭"}
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel With {.Text = "0"}
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel With {.Text = "0"}
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel With {.Text = "0"}
        Me.Tool_handler = New System.Windows.Forms.ToolStripLabel
        Me.Lab_alertMsg = New System.Windows.Forms.Label With {.AutoSize = True, .ForeColor = Color.Red, .Location = New Point(12, 30)}
        Me.Txt_providerNum = New System.Windows.Forms.TextBox With {.Location = New Point(80, 50), .Width = 110}
        Me.Txt_provider = New System.Windows.Forms.TextBox With {.Location = New Point(270, 50), .Width = 180}
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel With {.Text = "应收金额", .AutoSize = True, .Location = New Point(460, 54)}
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker With {.Location = New Point(580, 50), .Width = 130}
        Me.Txt_金额 = New System.Windows.Forms.TextBox With {.Location = New Point(80, 80), .Width = 110}
        Me.Txt_折扣 = New System.Windows.Forms.TextBox With {.Location = New Point(270, 80), .Width = 60, .Text = "100"}
        Me.Txt_实收金额 = New System.Windows.Forms.TextBox With {.Location = New Point(420, 80), .Width = 110}
        Me.CheckBox1 = New System.Windows.Forms.CheckBox With {.Text = "按单收款", .AutoSize = True, .Location = New Point(580, 82)}
        Me.Com_type = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(80, 110), .Width = 110}
        Me.Com_mode = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(270, 110), .Width = 110}
        Me.com_bank = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(420, 110), .Width = 110}
        Me.Com_Payer = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(580, 110), .Width = 130}
        Me.Txt_meno = New System.Windows.Forms.TextBox With {.Location = New Point(80, 140), .Width = 630}
        Me.Panel1 = New System.Windows.Forms.Panel With {.Visible = False, .Location = New Point(460, 20), .Size = New Size(250, 26), .BorderStyle = BorderStyle.FixedSingle}
        Me.Lab_payState = New System.Windows.Forms.Label With {.AutoSize = True, .Location = New Point(4, 4)}
        Me.DataGridView1 = New System.Windows.Forms.DataGridView With {.Location = New Point(12, 172), .Size = New Size(760, 300), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton7, Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton9})
        Me.ToolStrip2.Items.AddRange(New ToolStripItem() {New ToolStripLabel("共计:"), Me.ToolStripLabel1, New ToolStripLabel("实收:"), Me.ToolStripLabel5, New ToolStripLabel("折扣额:"), Me.ToolStripLabel7, New ToolStripLabel("经手人:"), Me.Tool_handler})
        Me.Panel1.Controls.Add(Me.Lab_payState)
        For Each l In {"客户编号", "客户名称", "日期", "金额", "折扣(%)", "实收金额", "收款类型", "结算方式", "银行", "收款人", "备注"}.Zip(
                {New Point(12, 53), New Point(200, 53), New Point(540, 53), New Point(12, 83), New Point(200, 83), New Point(350, 83), New Point(12, 113), New Point(200, 113), New Point(350, 113), New Point(540, 113), New Point(12, 143)},
                Function(t, p) New Label With {.Text = t, .AutoSize = True, .Location = p})
            Me.Controls.Add(l)
        Next
        Me.Controls.AddRange(New Control() {Me.Panel1, Me.DataGridView1, Me.Lab_alertMsg, Me.Txt_providerNum, Me.Txt_provider, Me.LinkLabel1, Me.DateTimePicker1, Me.Txt_金额, Me.Txt_折扣, Me.Txt_实收金额, Me.CheckBox1, Me.Com_type, Me.Com_mode, Me.com_bank, Me.Com_Payer, Me.Txt_meno, Me.ToolStrip1, Me.ToolStrip2})
        Me.ClientSize = New Size(784, 500)
        Me.Name = "收款单"
        Me.Text = "收款单"
    End Sub
End Class
