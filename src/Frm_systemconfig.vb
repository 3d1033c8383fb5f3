' Edits one row of the 系统配置 table, whose id the caller puts in objint before showing the form.
' Load fills three boxes from that row, and saving writes back only the value. Both build their
' SQL through ConfigId.
Imports System.Data.OleDb
Public Class Frm_systemconfig
    Private objdb As New databaseOle

    Public objint As String
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Frm_systemconfig_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close, so the caller gets OK even when the window's close box is
        ' used.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Frm_systemconfig_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim rd As OleDbDataReader
        rd = objdb.myrd("select * from 系统配置 where 编号=" & ConfigId())
        Try
            ' If several rows match, the last row's fields win. If none match, the boxes keep
            ' their designer text.
            While rd.Read
                Txt_configname.Text = rd.Item("配置项").ToString()
                Txt_configvlaue.Text = rd.Item("项值").ToString()
                Txt_remark.Text = rd.Item("说明").ToString()
            End While
        Finally
            rd.Close()
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If Txt_configvlaue.Text.Trim <> "" Then
            ' Doubled quotes keep the value inside the SQL literal, e.g. O'Neil is sent as
            ' O''Neil.
            If objdb.mycmd("update 系统配置 set 项值='" & Txt_configvlaue.Text.Replace("'", "''") & "' where 编号=" & ConfigId() & "") Then
                MessageBox.Show("保存成功！")
                Exit Sub
            Else
                MessageBox.Show("保存失败！")
            End If
        Else
            MessageBox.Show("没有输入项值！")
        End If
    End Sub

    Private Function ConfigId() As String
        ' Round-tripping through Long lets only a signed integer reach the SQL, e.g. " 42 "
        ' becomes "42". A non-numeric objint throws here.
        Return Long.Parse(objint, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub Txt_remark_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_remark.TextChanged

    End Sub


End Class
