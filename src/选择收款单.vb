''' <summary>
''' 选择收款单 (missing from the files): the 收款单 saved so far; 确定 or a double click returns the chosen one in
''' objarray as 收款单's 选择 reads it: 编号, 客户编号, 客户名称, 单据日期, 金额, 整单折扣, 实收金额, 收款银行编号,
''' 收款类型, 收款方式, 经手人编号, 收款人编号, 按单收款, 备注, 是否审核.
''' </summary>
Public Class 选择收款单
    Inherits System.Windows.Forms.Form

    Public objarray As Object()
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents Button1 As New Button With {.Text = "确定", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "选择收款单"
        ClientSize = New Size(760, 400)
        Controls.AddRange({DataGridView1, Button1})
    End Sub

    Private Sub 选择收款单_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = New database().myds("SELECT 收款单主表.编号, 收款单主表.客户编号, 客户清单.名称 AS 客户名称, 单据日期, 金额, 整单折扣, 实收金额, 收款银行编号, 收款类型, 收款方式, 经手人编号, 收款人编号, 按单收款, 收款单主表.备注, 是否审核 FROM 收款单主表 LEFT JOIN 客户清单 ON 收款单主表.客户编号 = 客户清单.客户编号 ORDER BY 单据日期 DESC").Tables(0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Return
        objarray = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row.ItemArray.Select(Function(v) If(IsDBNull(v), "", v)).ToArray
        DialogResult = DialogResult.OK
    End Sub
End Class
