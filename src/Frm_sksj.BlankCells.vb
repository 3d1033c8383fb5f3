' Fills the current row of DataGridView5 with empty strings in a fixed set of columns wherever a
' cell is Nothing, so that reading these cells after a call gives a string and not Nothing.
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a current row: if CurrentRow is Nothing, the first access throws. Each named column
    ''' must exist, or the Cells lookup throws.
    ''' </summary>
    Private Sub newRowsIsNothingSetValue()
        ' IsNothing is False for DBNull.Value, so a cell holding a database null keeps DBNull, and
        ' a cell already holding any value, including "", is left alone.
        If IsNothing(DataGridView5.CurrentRow.Cells("备注").Value) Then
            DataGridView5.CurrentRow.Cells("备注").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注1").Value) Then
            DataGridView5.CurrentRow.Cells("备注1").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注2").Value) Then
            DataGridView5.CurrentRow.Cells("备注2").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注3").Value) Then
            DataGridView5.CurrentRow.Cells("备注3").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注4").Value) Then
            DataGridView5.CurrentRow.Cells("备注4").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("规格").Value) Then
            DataGridView5.CurrentRow.Cells("规格").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("单位").Value) Then
            DataGridView5.CurrentRow.Cells("单位").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("重量").Value) Then
            DataGridView5.CurrentRow.Cells("重量").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("批次").Value) Then
            DataGridView5.CurrentRow.Cells("批次").Value = ""
        End If

        ' Each check touches only its own cell, so the order of the checks does not change the
        ' result.
        If IsNothing(DataGridView5.CurrentRow.Cells("颜色").Value) Then
            DataGridView5.CurrentRow.Cells("颜色").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("条码").Value) Then
            DataGridView5.CurrentRow.Cells("条码").Value = ""
        End If

    End Sub

End Class
