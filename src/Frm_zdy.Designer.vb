<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_zdy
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.字段名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.转换后列名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.是否显示 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.字段顺序 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.宽度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.字段名, Me.转换后列名, Me.是否显示, Me.字段顺序, Me.宽度})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.Size = New System.Drawing.Size(460, 300)
        Me.DataGridView1.TabIndex = 0
        '
        '字段名
        '
        Me.字段名.HeaderText = "字段名"
        Me.字段名.Name = "字段名"
        Me.字段名.ReadOnly = True
        '
        '转换后列名
        '
        Me.转换后列名.HeaderText = "转换后列名"
        Me.转换后列名.Name = "转换后列名"
        '
        '是否显示
        '
        Me.是否显示.HeaderText = "是否显示"
        Me.是否显示.Name = "是否显示"
        Me.是否显示.Width = 60
        '
        '字段顺序
        '
        Me.字段顺序.HeaderText = "字段顺序"
        Me.字段顺序.Name = "字段顺序"
        Me.字段顺序.Width = 70
        '
        '宽度
        '
        Me.宽度.HeaderText = "宽度"
        Me.宽度.Name = "宽度"
        Me.宽度.Width = 60
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(316, 322)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "保 存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(397, 322)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "关 闭"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Frm_zdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DataGridView1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_zdy"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自定义字段"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 字段名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 转换后列名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 是否显示 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 字段顺序 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 宽度 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
