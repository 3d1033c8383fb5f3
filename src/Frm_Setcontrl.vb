''' <summary>
''' A layout editor form that writes the position, size, visibility and anchor of each leaf control
''' into TextBox2 as dash-separated lines, and can read those lines back to apply them to controls
''' matched by name. TextBox2 can also be dragged or resized with the mouse, and the text of
''' TextBox1 picks the mode: "0" does nothing, "1" moves the box while the mouse moves, and "2"
''' finds the edge under the cursor while the mouse moves and resizes on mouse up. MouseDown must
''' come first, because it records the start points in _oldPosition, OldX and OldY, which the move
''' and up handlers read, and Adjust carries the chosen edge from move to up.
''' </summary>
Public Class Frm_Setcontrl
    ''' <summary>
    ''' Cursor position in screen coordinates at the last drag step, so each move in mode 1 adds
    ''' only the change since the previous event.
    ''' </summary>
    Private _oldPosition As Point = New Point
    Public Enum mPosition
        left
        right
        top
        bottom
    End Enum
    ''' <summary>
    ''' Starts as left, its zero value, and keeps the last edge found, because moving off the edges
    ''' does not reset it.
    ''' </summary>
    Private Adjust As mPosition
    ''' <summary>
    ''' Client coordinates where the button went down on TextBox2; the right and bottom resize cases
    ''' overwrite them on release.
    ''' </summary>
    Dim OldX As Integer
    Dim OldY As Integer
    Dim objaction As String = "0"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Appends to the current text, so clicking again repeats every line.
        Me.GetAllControls(Me)
    End Sub

    ''' <summary>
    ''' Writes one line per control, for example "364-63-23-75-True-Button1-Top, Left" for Button1. The
    ''' seventh field holds the anchor. A name containing "-" shifts every later field when the line is
    ''' read back.
    ''' </summary>
    Public Function readContrl(ByVal objControl As Control) As String
        Dim Locx As String = objControl.Location.X.ToString
        Dim Locy As String = objControl.Location.Y.ToString
        Dim objHight As String = objControl.Height.ToString
        Dim objWidth As String = objControl.Width.ToString

        Dim objVisible As String = objControl.Visible.ToString
        ' Flag names are joined with ", ", giving texts such as "Top, Left", which SetContrl
        ' matches literally.
        Dim objanchor As String = objControl.Anchor.ToString
        Dim objName As String = objControl.Name.ToString
        Dim objLocation As String = objanchor
        Return Locx & "-" & Locy & "-" & objHight & "-" & objWidth & "-" & objVisible & "-" & objName & "-" & _
            objLocation
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each piece is applied to the whole form; a blank piece after the final newline is
        ' skipped by SetAllControls.
        For I As Integer = 0 To TextBox2.Text.Split(vbCrLf).Length - 1
            SetAllControls(Me, TextBox2.Text.Split(vbCrLf).GetValue(I))
        Next

    End Sub

    ''' <summary>
    ''' Fields are X-Y-Height-Width-Visible-Name-Anchor, with height before width, as readContrl
    ''' writes them. Fewer than seven fields or non-numeric size text throws here.
    ''' </summary>
    Private Sub SetContrl(ByVal objControl As Control, ByVal objstr As String)
        ' Each field is converted from text by implicit conversion, and the line is split again
        ' for every field.
        Dim Locx As Integer = objstr.Split("-").GetValue(0)
        Dim Locy As Integer = objstr.Split("-").GetValue(1)
        Dim objHight As Integer = objstr.Split("-").GetValue(2)
        Dim objWidth As Integer = objstr.Split("-").GetValue(3)
        Dim objVisible As Boolean = objstr.Split("-").GetValue(4)
        Dim objName As String = objstr.Split("-").GetValue(5)
        Dim objLocation As String = objstr.Split("-").GetValue(6)
        ' Location is set before the size, so a left or top edge keeps the stored coordinate.
        objControl.Location = New Point(Locx, Locy)
        objControl.Height = objHight
        objControl.Width = objWidth
        objControl.Visible = objVisible
        ' Only three anchor texts are recognised; any other, such as "Bottom, Right" or "None",
        ' falls back to Top, Left.
        Select Case objLocation
            Case "Top, Left"
                objControl.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Case "Top, Bottom, Left"
                objControl.Anchor = AnchorStyles.Top Or _
                AnchorStyles.Bottom Or _
                AnchorStyles.Left
            Case "Top, Bottom, Left, Right"
                objControl.Anchor = AnchorStyles.Top Or _
                AnchorStyles.Bottom Or _
                AnchorStyles.Left Or _
                AnchorStyles.Right
            Case Else
                objControl.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        End Select

    End Sub

    Sub GetAllControls(ByVal objcontrol As Control)
        Dim objC As Control
        For Each objC In objcontrol.Controls
            ' A control with children, such as a group box, is recursed into but never written
            ' itself, so a form holding a group box with Button1 yields only Button1's line.
            If objC.Controls.Count > 0 Then
                GetAllControls(objC)
            Else
                TextBox2.Text &= readContrl(objC) & vbCrLf
            End If
        Next

    End Sub

    Sub SetAllControls(ByVal objcontrol As Control, ByVal setStr As String)
        ' Trim drops blank or line-break-only pieces before any field is read.
        If setStr.Trim <> "" Then
            Dim objC As Control
            For Each objC In objcontrol.Controls
                If objC.Controls.Count > 0 Then
                    SetAllControls(objC, setStr)
                Else
                    ' Field 5 is the name; every leaf control with that name is updated, and
                    ' containers are never updated.
                    If objC.Name = setStr.Split("-").GetValue(5) Then
                        SetContrl(objC, setStr)
                    End If
                End If
            Next


        End If
    End Sub

    Private Sub TextBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseDown
        ' Screen position serves the move mode, and client position serves the resize mode.
        _oldPosition = Cursor.Position
        OldX = e.X
        OldY = e.Y

    End Sub

    Private Sub moveAction(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal objcontion As Control, ByVal objstr As String)

        ' The mode text is read again on every event; any value other than "0", "1" or "2" does
        ' nothing.
        Select Case objstr
            Case "0"
                Exit Select
            Case "1"

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    With TextBox2
                        ' Screen coordinates are used because e.X is measured from the box that is
                        ' moving; from (100,200) to (105,198) moves it 5 right and 2 up.
                        .Left += Cursor.Position.X - Me._oldPosition.X
                        .Top += Cursor.Position.Y - Me._oldPosition.Y
                        Me._oldPosition = Cursor.Position
                    End With

                End If
            Case "2"
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Dim rectleft As Rectangle
                    Dim rectright As Rectangle
                    Dim recttop As Rectangle
                    Dim rectbottom As Rectangle

                    ' Strips 2 pixels wide inside each edge, inset 2 pixels so corners match no
                    ' strip; for a 100 by 20 box the left strip covers x 0 to 1 and y 2 to 17.
                    rectleft = New Rectangle(0, 2, 2, objcontion.Height - 4)
                    rectright = New Rectangle(objcontion.Width - 2, 2, 2, _
                                   objcontion.Height - 4)
                    recttop = New Rectangle(2, 0, objcontion.Width - 4, 2)
                    rectbottom = New Rectangle(2, objcontion.Height - 2, _
                               objcontion.Width - 4, 2)

                    ' Checked only while the left button is held, in the order left, right, top,
                    ' bottom.
                    If rectleft.Contains(e.X, e.Y) Then
                        Adjust = mPosition.left
                        objcontion.Cursor = System.Windows.Forms.Cursors.SizeWE

                    ElseIf rectright.Contains(e.X, e.Y) Then
                        Adjust = mPosition.right
                        objcontion.Cursor = System.Windows.Forms.Cursors.SizeWE

                    ElseIf recttop.Contains(e.X, e.Y) Then
                        Adjust = mPosition.top
                        objcontion.Cursor = System.Windows.Forms.Cursors.SizeNS
                    ElseIf rectbottom.Contains(e.X, e.Y) Then
                        Adjust = mPosition.bottom
                        objcontion.Cursor = System.Windows.Forms.Cursors.SizeNS
                    Else
                        objcontion.Cursor = System.Windows.Forms.Cursors.Default

                    End If
                End If
        End Select

    End Sub
    Private Sub TextBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseMove

        moveAction(sender, e, TextBox2, TextBox1.Text)


    End Sub
    Private Sub UpAction(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal objcontion As Control, ByVal objstr As String)
        Dim objOffsetX As Integer
        Dim objOffsetY As Integer
        ' Mode "1" has already moved the box during MouseMove, so release has nothing to do.
        Select Case objstr
            Case "0"
                Exit Select
            Case "1"
                Exit Sub

            Case "2"
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' OldX and OldY hold the point where the button was pressed.
                    objOffsetX = e.X - OldX
                    ' Pressed at X=98 on the right strip and released at X=130 gives an offset of
                    ' 32, widening the box by 32.
                    objOffsetY = e.Y - OldY
                    Application.DoEvents()
                    Select Case Adjust
                        Case mPosition.left
                            ' The left edge moves and the width changes by the opposite amount, so
                            ' the right edge stays put; an offset of -10 gives Left -10 and Width
                            ' +10.
                            objcontion.Left += objOffsetX
                            objcontion.Width -= objOffsetX

                        Case mPosition.right
                            ' Resets the start point to the release point after the offset is
                            ' taken.
                            OldX = e.X
                            objcontion.Width += objOffsetX

                        Case mPosition.top
                            objcontion.Top += objOffsetY
                            objcontion.Height -= objOffsetY

                        Case mPosition.bottom
                            OldY = e.Y
                            objcontion.Height += objOffsetY
                    End Select

                End If
        End Select

    End Sub
    Private Sub TextBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseUp

        UpAction(sender, e, TextBox2, TextBox1.Text)
    End Sub
End Class
