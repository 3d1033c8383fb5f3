''' <summary>
''' 选择商品 (several at once): frm_selectProduct with the selected rows kept. After OK,
''' objdataarray holds the 货号 of every selected product, in grid order.
''' </summary>
Public Class Frm_selectpro
    Inherits frm_selectProduct

    Public objdataarray As New ArrayList

    Private Sub Frm_selectpro_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        For Each r As DataGridViewRow In DataGridView5.Rows
            If r.Selected AndAlso Not r.IsNewRow Then objdataarray.Add(r.Cells("货号").Value.ToString)
        Next
    End Sub
End Class
