' The hand-off from Frm_sksj's 开快递单: fromsfbillInfo holds the customer's 单位名称, 联系人, 电话 and 地址
' (tab-separated), put into the recipient's inputs once the form is shown.
Partial Public Class frm_expressnew
    Private Sub frm_expressnew_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If formsfbill Then
            Dim v() As String = fromsfbillInfo.Split(ControlChars.Tab)
            T_s_dwmc.Text = v(0)
            T_s_name.Text = v(1)
            T_s_mobile.Text = v(2)
            T_s_address.Text = v(3)
        End If
    End Sub
End Class
