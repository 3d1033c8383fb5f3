Imports System.Data.OleDb

''' <summary>
''' 类别: the product categories (商品清单.类别). Renaming one renames it on every product.
''' </summary>
Public Class 类别
    Private objdb As New databaseOle

    Private Sub 类别_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        objdb.CreatLIST(ListBox1, "select MAX(编号) AS 编号,类别 from 商品清单 group by 类别", "类别", "编号")
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TextBox1.Text = ListBox1.Text
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 OrElse TextBox1.Text.Trim = "" Then
            MsgBox("没有选择类别或没有填写类别名称！")
            Exit Sub
        End If
        Dim conn As OleDbConnection = objdb.myconnect()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand("update 商品清单 set 类别=? where 类别=?", conn)
            cmd.Parameters.AddWithValue("新类别", TextBox1.Text.Trim)
            cmd.Parameters.AddWithValue("类别", ListBox1.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("修改失败！" & ex.Message)
            Exit Sub
        Finally
            conn.Close()
        End Try
        MsgBox("修改成功！")
        类别_Load(sender, e)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
