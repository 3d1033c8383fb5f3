Imports System.IO

''' <summary>
''' 数据备分恢复: copies the database file (the Data Source of databaseOle.objstr) to the file in
''' TextBox1, or, after a confirmation, that file back over the database.
''' </summary>
Public Class Frm_backup
    Private objdb As New databaseOle

    Private Function 库文件() As String
        Return objdb.objstr.Substring(objdb.objstr.IndexOf("Data Source=") + 12)
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SaveFileDialog1.FileName = "printwin" & Now.ToString("yyyyMMdd") & ".dll"
        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then TextBox1.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then
            MsgBox("请选择备分文件！")
            Exit Sub
        End If
        Try
            File.Copy(库文件(), TextBox1.Text.Trim, True)
            MsgBox("备分成功！")
        Catch ex As Exception
            MsgBox("备分失败！" & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not File.Exists(TextBox1.Text.Trim) Then
            MsgBox("请选择备分文件！")
            Exit Sub
        End If
        If MsgBox("确定要用该备分恢复数据吗？当前数据将被覆盖！", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "提示") <> MsgBoxResult.Yes Then Exit Sub
        Try
            File.Copy(TextBox1.Text.Trim, 库文件(), True)
            MsgBox("恢复成功！")
        Catch ex As Exception
            MsgBox("恢复失败！" & ex.Message)
        End Try
    End Sub
End Class
