<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_showImportbill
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.编号, Me.单据号码, Me.单据日期, Me.送货方式, Me.付款类型, Me.付款人名称, Me.联系人, Me.联系电话, Me.联系地址, Me.备注, Me.摘要, Me.会计, Me.出纳, Me.收款人, Me.经手人, Me.复核人, Me.记帐人, Me.金额, Me.自定义1, Me.自定义2, Me.自定义3, Me.自定义4, Me.自定义5, Me.应收金额, Me.实收金额, Me.找零金额, Me.打印时间, Me.打印人, Me.审核人, Me.审核时间, Me.收款时间, Me.收款状态, Me.业务员})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView5.Location = New System.Drawing.Point(540, 382)
        Me.DataGridView5.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView5.Name = "DataGridView5"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(801, 337)
        Me.DataGridView5.TabIndex = 6
        '
        '编号
        '
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Red
        Me.编号.DefaultCellStyle = DataGridViewCellStyle5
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
        'Frm_showImportbill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1354, 722)
        Me.Controls.Add(Me.DataGridView5)
        Me.Name = "Frm_showImportbill"
        Me.Text = "导入数据预览"
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents 编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单据号码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单据日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送货方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付款类型 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付款人名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系电话 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 摘要 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出纳 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 经手人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 复核人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 记帐人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 找零金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 打印时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 打印人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审核人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审核时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收款状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 业务员 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
