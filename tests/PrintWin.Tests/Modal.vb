Imports System.Reflection

''' <summary>
''' Answers the modal message boxes (and, through OnDialog, other modal forms) that the program opens
''' while a test runs, so that no test hangs, and keeps their texts for the assertions. A modal form
''' still open after Bound is closed and fails the test with its title; Dispose closes the forms that
''' were opened since and left open.
''' </summary>
Public Class Modal
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public OnDialog As Action(Of Form)
    Public Shared ReadOnly Bound As TimeSpan = TimeSpan.FromSeconds(30)
    Private ReadOnly _answers As Queue(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Private ReadOnly _seen As New HashSet(Of Form)
    Private ReadOnly _since As New Dictionary(Of Form, Date)
    Private ReadOnly _unanswered As New List(Of String)
    Private ReadOnly _before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()

    ''' <param name="answers">The button texts to press in turn ("Yes", "No", "OK"...); when they run
    ''' out, the first button is pressed.</param>
    Public Sub New(ParamArray answers As String())
        _answers = New Queue(Of String)(answers)
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso Not _since.ContainsKey(f) Then _since(f) = Now
            If f.Modal AndAlso Now - _since(f) > Bound Then
                If Not _unanswered.Contains(f.Text) Then _unanswered.Add(f.Text)
                f.Close()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                If Not f.Visible OrElse _seen.Contains(f) Then Continue For
                _seen.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim want As String = If(_answers.Count > 0, _answers.Dequeue(), Nothing)
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim pick = buttons.FirstOrDefault(Function(b) want IsNot Nothing AndAlso b.Text.Replace("&", "") = want)
                If pick Is Nothing Then pick = buttons.First()
                pick.PerformClick()
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing AndAlso Not _seen.Contains(f) Then
                _seen.Add(f)
                ' Run after this tick: Mono fires no tick while one runs, so a dialog that OnDialog
                ' opened from within the tick would never be answered.
                f.BeginInvoke(Sub()
                                  Try
                                      OnDialog(f)
                                  Catch
                                      _seen.Remove(f) ' not ready yet (its Load still filling it on a busy machine): again at the next tick
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).Except(_before).ToList()
            f.Hide()
            f.Dispose()
        Next
        _timer.Stop()
        _timer.Dispose()
        If _unanswered.Count > 0 Then Assert.Fail("No answer to the dialog """ & String.Join(""", """, _unanswered) & """")
    End Sub
End Class
