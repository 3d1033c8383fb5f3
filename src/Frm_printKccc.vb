''' <summary>
''' 库存打印: Frm_kccc's stock list (objcmdstr), printed as Frm_printProduct prints the product list,
''' through the 商品清单模板 templates.
''' </summary>
Public Class Frm_printKccc
    Inherits Frm_printProduct

    Public Sub New()
        Text = "库存打印"
    End Sub
End Class
