' Embeds documents in several DSOFramer controls on a form and keeps keyboard focus on the control
' under the current tab. On load, it opens three files from the application's data folder: kpkh
' goes into AxFramerControl2, mb into AxFramerControl1 and khinfo into AxFramerControl3. Tab
' events then select and activate the matching control. A save in AxFramerControl3 is turned into
' an explicit Save to the document's own full name, and a flag stops that save from re-entering
' the handler.
Imports AxDSOFramer

Public Class Frm_fpcl


    Private Sub Frm_fpcl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
       
        Try

            ' Each open has its own Try, so if one file fails to open, the error is shown and the
            ' other files are still loaded.
            AxFramerControl2.Open(My.Application.Info.DirectoryPath & "\data\kpkh")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            ' OpenExcel only forwards to AxFramerControl1.Open, so mb ends up in control 1, and
            ' any exception reaches this Catch.
            OpenExcel(My.Application.Info.DirectoryPath & "\data\mb")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            AxFramerControl3.Open(My.Application.Info.DirectoryPath & "\data\khinfo")

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
      

    End Sub

    ''' <summary>
    ''' Nothing here catches exceptions from Open, so a caller must wrap the call as Load does.
    ''' </summary>
    Public Sub OpenExcel(ByVal filePath As String)
        AxFramerControl1.Open(filePath)
    End Sub

    Private Sub TabControl1_Enter(sender As Object, e As EventArgs) Handles TabControl1.Enter

        AxFramerControl1.Select()

        AxFramerControl1.Activate()

        ' Control 1 is already active from the lines above. When SelectedIndex is -1 or above 2,
        ' no case matches and control 1 keeps focus; for example, index 1 becomes "1" and moves
        ' focus on to control 4.
        Select Case TabControl1.SelectedIndex.ToString
            Case "0"
                AxFramerControl1.Select()
                AxFramerControl1.Activate()
            Case "1"
                AxFramerControl4.Select()
                AxFramerControl4.Activate()
            Case "2"
                AxFramerControl5.Select()
                AxFramerControl5.Activate()
        End Select
    End Sub


    ''' <summary>
    ''' Whichever tab is clicked, focus goes to control 1.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        AxFramerControl1.Select()
        AxFramerControl1.Activate()
    End Sub

    Private Sub TabControl2_Click(sender As Object, e As EventArgs) Handles TabControl2.Click
        AxFramerControl2.Select()
        AxFramerControl2.Activate()
    End Sub

    Private Sub TabControl2_Enter(sender As Object, e As EventArgs) Handles TabControl2.Enter

        ' Case Else sends any index other than 1, including -1, to control 2.
        Select Case TabControl2.SelectedIndex.ToString
            Case "0"
                AxFramerControl2.Select()
                AxFramerControl2.Activate()
            Case "1"
                AxFramerControl3.Select()
                AxFramerControl3.Activate()
            Case Else
                AxFramerControl2.Select()
                AxFramerControl2.Activate()
        End Select

    End Sub

    ''' <summary>
    ''' With no Case Else here, an index outside 0 and 1 leaves focus unchanged.
    ''' </summary>
    Private Sub TabControl2_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl2.Selected

        Select Case TabControl2.SelectedIndex.ToString
            Case "0"
                AxFramerControl2.Select()
                AxFramerControl2.Activate()
            Case "1"
                AxFramerControl3.Select()
                AxFramerControl3.Activate()

        End Select

    End Sub

    ''' <summary>
    ''' True only while the save handler's own Save call runs.
    ''' </summary>
    Private _savingKhInfo As Boolean

    Private Sub AxFramerControl3_BeforeDocumentSaved(sender As Object, e As AxDSOFramer._DFramerCtlEvents_BeforeDocumentSavedEvent) Handles AxFramerControl3.BeforeDocumentSaved
        ' If the Save call below raises this event again, the handler returns at once instead of
        ' recursing.
        If _savingKhInfo Then Return
        Dim strFile As String
        strFile = AxFramerControl3.DocumentFullName
        _savingKhInfo = True
        Try
            ' Saves to the document's current path, and the True argument lets it overwrite the
            ' existing file.
            AxFramerControl3.Save(strFile, True)
        Finally
            ' Finally clears the flag even when Save throws, so later saves are not skipped.
            _savingKhInfo = False
        End Try
    End Sub

    Private Sub AxFramerControl3_OnFileCommand(sender As Object, e As AxDSOFramer._DFramerCtlEvents_OnFileCommandEvent) Handles AxFramerControl3.OnFileCommand

    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
      
    End Sub

    Private Sub getValue(ByVal _sValue As String, ByVal _iBeginRow As Integer, ByVal _iBeginCol As Integer)

    End Sub

End Class
