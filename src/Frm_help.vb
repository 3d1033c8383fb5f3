''' <summary>
''' 软件帮助视频: starts the chosen help video as MDIexpress's tree does
''' (DirectoryPath & "\help\" & name & ".exe"); a failure to start it is swallowed (the tree shows it).
''' </summary>
Public Class Frm_help
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick, Button1.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\help\" & ListBox1.Text & ".exe")
        Catch ex As Exception
        End Try
    End Sub
End Class
