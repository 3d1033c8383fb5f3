''' <summary>取淘宝订单 (and 淘宝, "取淘宝订单开送货单"): opens frm_tbdd, beside this screen so the courier screen it opens can be used.</summary>
Partial Public Class Frm_sksj

    Private Sub ToolStripButton13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click, ToolStripButton38.Click
        Dim frm As New frm_tbdd
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub
End Class
