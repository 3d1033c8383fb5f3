''' <summary>
''' 系统日志: lists the rows of 操作日志 (written by Frm_sksj when a bill is changed).
''' </summary>
Public Class Frm_log
    Private objdbole As New databaseOle

    Private Sub Frm_log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = objdbole.myds("select 登陆名,操作内容,操作时间,系统日志,操作模块,备注,IP,操作系统 from 操作日志").Tables(0).DefaultView
    End Sub
End Class
