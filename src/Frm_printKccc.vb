''' <summary>
''' 库存打印: Frm_kccc's stock list (objcmdstr), printed as Frm_printProduct prints the product list,
''' through the 商品清单模板 templates; it opens on 库存清单, whose band carries the stock figures.
''' </summary>
Public Class Frm_printKccc
    Inherits Frm_printProduct

    Public Sub New()
        Text = "库存打印"
    End Sub

    Private Sub Frm_printKccc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = ComboBox1.FindStringExact("库存清单")
    End Sub
End Class
