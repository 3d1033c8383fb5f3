Namespace My

    'The start: Frm_login chooses the current user (取消 ends the program); then MDIParent1 is the main form;
    'the argument "express" starts the courier edition's shell, MDIexpress, instead.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If New Global.PrintWin.Frm_login().ShowDialog() <> Global.System.Windows.Forms.DialogResult.OK Then End
            If Me.CommandLineArgs.Contains("express") Then
                Me.MainForm = Global.PrintWin.MDIexpress
            Else
                Me.MainForm = Global.PrintWin.MDIParent1
            End If
        End Sub
    End Class
End Namespace
