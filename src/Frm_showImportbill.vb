''' <summary>
''' Declares a form class whose Load handler is empty, so loading it runs no extra setup.
''' </summary>
Public Class Frm_showImportbill

    
    Private Sub Frm_showImportbill_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
