''' <summary>
''' On form load, reads a report from the path in DataStr.reportPatch, hands it to DesignerControl1,
''' and shows it if not already running; any failure is shown in a message box.
''' </summary>
Public Class Frm_reports

    Private Sub Frm_reports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Report1.Load(DataStr.reportPatch)
            DesignerControl1.Report = Report1
            If Not Report1.IsRunning Then
                Report1.Show()
            End If
        Catch ex As Exception
            ' Load, binding and show failures all end up here.
            MessageBox.Show(ex.ToString(), "错误提示", MessageBoxButtons.OK)
        End Try
    End Sub
End Class
