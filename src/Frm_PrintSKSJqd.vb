''' <summary>
''' 收款收据清单打印 (mainWin's 查询 tile): Frm_printsksj over every receipt when isfromsksjqd is set.
''' </summary>
Public Class Frm_PrintSKSJqd
    Inherits Frm_printsksj
    Public Shared isfromsksjqd As Boolean

    Public Sub New()
        Text = "收款收据清单打印"
    End Sub

    Protected Overrides Function 选中(ByVal 编号 As String) As Boolean
        Return isfromsksjqd OrElse MyBase.选中(编号)
    End Function
End Class
