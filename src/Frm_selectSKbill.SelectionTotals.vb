Option Strict Off
Partial Public Class Frm_selectSKbill
    Inherits Form

    Friend WithEvents DataGridView2 As DataGridView

    Public Delegate Sub MyMethod()
    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        SelectRowcount()
    End Sub

    Private Sub ToolStripLabel20_Click(sender As Object, e As EventArgs) Handles ToolStripLabel20.Click
        SelectRowcount()
    End Sub

    Private Sub DataGridView2_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseMove
        If e.RowIndex > -1 Then
            Me.DataGridView2.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub DataGridView5_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView5.SelectionChanged
        SelectRowcount()
    End Sub

End Class
