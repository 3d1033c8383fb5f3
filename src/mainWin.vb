Public Class mainWin
    ''' <summary>
    ''' One instance per window, used by every tile to check the signed-in user's right before
    ''' opening a screen.
    ''' </summary>
    Dim objdbole As New databaseOle
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' When CheckPopedom returns False the handler exits before the form is built, so nothing
        ' opens.
        If objdbole.CheckPopedom(DataStr.username, "商品资料") = False Then
            Exit Sub
        End If
        ' Each click builds a new form; an already open copy is not reused, so repeated clicks
        ' open more windows.
        Dim obj As New Frm_showproduct
        obj.Show()
        obj.BringToFront()
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        SetstyleMousehover(PictureBox2)
    End Sub
    Private Sub PictureBox2_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        SetstyleMouseleave(PictureBox2)
    End Sub
    ''' <summary>
    ''' Grows the tile by 4 px each way and stretches the image to fill it; a 112x89 tile becomes
    ''' 116x93. Location is unchanged, so it grows to the right and down. SetstyleMouseleave must
    ''' undo exactly the same amounts, or the tile drifts in size.
    ''' </summary>
    Private Sub SetstyleMousehover(ByVal objpicture As PictureBox)
        Try
            objpicture.Cursor = Cursors.Hand
            objpicture.Height += 4
            objpicture.Width += 4
            ' StretchImage makes the image fill the enlarged box; without it the extra 4 px would
            ' show as an empty border.
            objpicture.SizeMode = PictureBoxSizeMode.StretchImage
        Catch ex As Exception
            ' objex must be set before ShowDialog so the dialog has the exception to show. The
            ' dialog is modal, so the hover change stops until it is closed.
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Reverses SetstyleMousehover: minus 4 px each way and Normal size mode. It relies on every
    ''' MouseLeave following a matching MouseEnter, otherwise the size will not return to its
    ''' designer value.
    ''' </summary>
    Private Sub SetstyleMouseleave(ByVal objpicture As PictureBox)
        Try
            objpicture.Cursor = Cursors.Default
            objpicture.Height -= 4
            objpicture.Width -= 4
            objpicture.SizeMode = PictureBoxSizeMode.Normal
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        End Try
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If objdbole.CheckPopedom(DataStr.username, "用户权限") = False Then
            Exit Sub
        End If
        Dim obj As New 用户权限
        obj.Show()
        obj.BringToFront()
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        SetstyleMousehover(PictureBox3)
    End Sub
    Private Sub PictureBox3_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        SetstyleMouseleave(PictureBox3)
    End Sub

    ''' <summary>
    ''' The help tile is the only one here with no permission check.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim obj As New Frm_help
        obj.Show()
        obj.BringToFront()
    End Sub

    Private Sub PictureBox6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseEnter
        SetstyleMousehover(PictureBox6)
    End Sub
    Private Sub PictureBox6_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        SetstyleMouseleave(PictureBox6)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If objdbole.CheckPopedom(DataStr.username, "数据清空") = False Then
            Exit Sub
        End If
        Dim obj As New 数据清空
        obj.Show()
        obj.BringToFront()
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter
        SetstyleMousehover(PictureBox4)
    End Sub
    Private Sub PictureBox4_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        SetstyleMouseleave(PictureBox4)
    End Sub

    Private Sub PictureBox129_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox129.Click
        If objdbole.CheckPopedom(DataStr.username, "快递单") = False Then
            Exit Sub
        End If
        Dim obj As New frm_expressnew
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox129_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox129.MouseEnter
        SetstyleMousehover(PictureBox129)
    End Sub
    Private Sub PictureBox129_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox129.MouseLeave
        SetstyleMouseleave(PictureBox129)
    End Sub
    Private Sub PictureBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox22.Click
        ' In Visual Basic a backslash is not an escape, so this right name holds a literal
        ' backslash and must match the stored name character for character.
        If objdbole.CheckPopedom(DataStr.username, "收据\送货单") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_sksj
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox22.MouseEnter
        SetstyleMousehover(PictureBox22)
    End Sub
    Private Sub PictureBox22_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox22.MouseLeave
        SetstyleMouseleave(PictureBox22)
    End Sub

    Private Sub PictureBox53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox53.Click
        If objdbole.CheckPopedom(DataStr.username, "汇总查询打印") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_shhz
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox53_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox53.MouseEnter
        SetstyleMousehover(PictureBox53)
    End Sub
    Private Sub PictureBox53_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox53.MouseLeave
        SetstyleMouseleave(PictureBox53)
    End Sub
    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        ' This tile and PictureBox55 both check the "查询" right, so one grant opens both query
        ' screens.
        If objdbole.CheckPopedom(DataStr.username, "查询") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_PrintSKSJqd
        Frm_PrintSKSJqd.isfromsksjqd = True
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox24_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox24.MouseEnter
        SetstyleMousehover(PictureBox24)
    End Sub
    Private Sub PictureBox24_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox24.MouseLeave
        SetstyleMouseleave(PictureBox24)
    End Sub
    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.Click
        If objdbole.CheckPopedom(DataStr.username, "模板") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_mb_sksj
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox19.MouseEnter
        SetstyleMousehover(PictureBox19)
    End Sub
    Private Sub PictureBox19_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox19.MouseLeave
        SetstyleMouseleave(PictureBox19)
    End Sub
    Private Sub PictureBox55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox55.Click
        If objdbole.CheckPopedom(DataStr.username, "查询") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_selectSKbill
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox55_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox55.MouseEnter
        SetstyleMousehover(PictureBox55)
    End Sub
    Private Sub PictureBox55_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox55.MouseLeave
        SetstyleMouseleave(PictureBox55)
    End Sub

    ''' <summary>
    ''' PictureBox52 and PictureBox54 both open Frm_shmx under the same right; changing one handler
    ''' means changing the other to keep them alike.
    ''' </summary>
    Private Sub PictureBox52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox52.Click
        If objdbole.CheckPopedom(DataStr.username, "对帐单查询打印") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_shmx
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox52_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox52.MouseEnter
        SetstyleMousehover(PictureBox52)
    End Sub
    Private Sub PictureBox52_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox52.MouseLeave
        SetstyleMouseleave(PictureBox52)
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If objdbole.CheckPopedom(DataStr.username, "系统用户") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_systemUser
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseEnter
        SetstyleMousehover(PictureBox5)
    End Sub
    Private Sub PictureBox5_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        SetstyleMouseleave(PictureBox5)
    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox21.Click
        If objdbole.CheckPopedom(DataStr.username, "数据备分恢复") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_backup
        ' Forces a normal window whatever state the backup form was designed with.
        obj.WindowState = FormWindowState.Normal
        obj.StartPosition = FormStartPosition.CenterParent
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox21.MouseEnter
        SetstyleMousehover(PictureBox21)
    End Sub
    Private Sub PictureBox21_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox21.MouseLeave
        SetstyleMouseleave(PictureBox21)
    End Sub

    Private Sub PictureBox54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox54.Click
        If objdbole.CheckPopedom(DataStr.username, "对帐单查询打印") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_shmx
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox54_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox54.MouseEnter
        SetstyleMousehover(PictureBox54)
    End Sub
    Private Sub PictureBox54_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox54.MouseLeave
        SetstyleMouseleave(PictureBox54)
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If objdbole.CheckPopedom(DataStr.username, "客户资料") = False Then
            Exit Sub
        End If
        Dim obj As New Frm_sjrinfo
        obj.Show()
        obj.BringToFront()
    End Sub
    Private Sub PictureBox9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.MouseEnter
        SetstyleMousehover(PictureBox9)
    End Sub
    Private Sub PictureBox9_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.MouseLeave
        SetstyleMouseleave(PictureBox9)
    End Sub
    ''' <summary>
    ''' Points four tiles at image files in the frm_Image folder beside the program, in place of the
    ''' embedded images.
    ''' </summary>
    Private Sub setpic()
        Try
            PictureBox22.ImageLocation = My.Application.Info.DirectoryPath & "\frm_Image\kd.gif"
            PictureBox55.ImageLocation = My.Application.Info.DirectoryPath & "\frm_Image\selectBill.gif"
            PictureBox52.ImageLocation = My.Application.Info.DirectoryPath & "\frm_Image\billitems.gif"
            PictureBox53.ImageLocation = My.Application.Info.DirectoryPath & "\frm_Image\billsum.gif"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mainWin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
