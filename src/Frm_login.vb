''' <summary>
''' 用户登陆: the start's choice of the current user among the rows of 系统用户, the 是否默认 one chosen
''' (admin where none is). 确定 makes it DataStr.username and DataStr.登陆名 and returns OK; 取消 returns Cancel.
''' </summary>
Public Class Frm_login
    Private objdb As New databaseOle

    Private Sub Frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = objdb.myds("select 用户名,是否默认 from 系统用户").Tables(0)
        For Each r As DataRow In dt.Rows
            ComboBox1.Items.Add(r("用户名").ToString)
        Next
        Dim 默认() As DataRow = dt.Select("是否默认='1'")
        ComboBox1.SelectedItem = If(默认.Length > 0, 默认(0)("用户名").ToString, "admin")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataStr.username = ComboBox1.Text
        DataStr.登陆名 = ComboBox1.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
