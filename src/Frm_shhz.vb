''' <summary>
''' 送货汇总 (missing from the files): Frm_shmx's bills summed per customer and product (数量, 金额, 行数) over
''' the period, captions from 表名 送货汇总; search, export and print are Frm_shmx's.
''' </summary>
Public Class Frm_shhz
    Inherits Frm_shmx

    Public Sub New()
        Text = "送货汇总"
        Name = "Frm_shhz"
        表名 = "送货汇总"
    End Sub

    Protected Overrides Function 查询() As String
        Return "SELECT 收款收据.付款人名称, 收据明细.货号, 商品清单.品名, 收据明细.规格, 收据明细.单位, SUM(收据明细.数量) AS 数量, SUM(收据明细.金额) AS 金额, COUNT(*) AS 行数 FROM (收据明细 INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号) LEFT JOIN 商品清单 ON 收据明细.货号 = 商品清单.货号 WHERE 收款收据.付款人名称 LIKE ? AND 收款收据.单据日期 >= ? AND 收款收据.单据日期 < ? GROUP BY 收款收据.付款人名称, 收据明细.货号, 商品清单.品名, 收据明细.规格, 收据明细.单位 ORDER BY 收款收据.付款人名称, 收据明细.货号"
    End Function
End Class
