Imports System.IO

''' <summary>The print screens and their templates (report\*.frx beside the exe).</summary>
Public Class PrintTests

    Private Shared ReadOnly Dir As String = Path.GetDirectoryName(GetType(Global.PrintWin.Frm_reports).Assembly.Location)

    <Fact>
    Public Sub ReportsDesignsAndShowsTheTemplateOfReportPatch()
        Global.PrintWin.DataStr.reportPatch = Path.Combine(Dir, "report", "收款收据.frx")
        Dim windows As New List(Of String)
        Using m As New Modal, f As New Global.PrintWin.Frm_reports
            m.OnDialog = Sub(d)
                             windows.Add(d.Text & ":" & d.Controls(0).Text)
                             d.Close()
                         End Sub
            f.Show()
            f.Hide()
        End Using
        Assert.Equal(2, windows.Count)
        Assert.StartsWith("报表设计 收款收据.frx:", windows(0))
        Assert.Contains("<DataBand Name=""Data1"" DataSource=""收款收据"">", windows(0))
        Assert.StartsWith("预览:报表: 收款收据.frx", windows(1))
    End Sub
End Class
