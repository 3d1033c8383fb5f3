''' <summary>批量导入开单数据: opens Frm_exKDimport (built with it).</summary>
Partial Public Class frm_expressnew

    Private Sub ToolStripButton39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton39.Click
        Dim frm As New Frm_exKDimport
        frm.Show()
    End Sub
End Class
