Imports System.Data.OleDb

''' <summary>
''' 系统用户: adds, renames and deletes the users of 系统用户 (用户编号, 用户名, 是否默认). 确定 returns OK,
''' after which Frm_sksj reloads its user lists.
''' </summary>
Public Class Frm_systemUser
    Private objdb As New databaseOle

    ''' <summary>Runs one statement whose ? marks take 值 in order; False (with a message) on error.</summary>
    Friend Shared Function 执行(ByVal sql As String, ByVal ParamArray 值() As Object) As Boolean
        Dim conn As OleDbConnection = New databaseOle().myconnect()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand(sql, conn)
            For i As Integer = 0 To 值.Length - 1
                cmd.Parameters.AddWithValue("p" & i, 值(i))
            Next
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            conn.Close()
        End Try
    End Function

    Private Sub Frm_systemUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        读用户()
    End Sub

    Private Sub 读用户()
        DataGridView1.DataSource = objdb.myds("select 用户编号,用户名,是否默认 from 系统用户").Tables(0)
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBox1.Text = DataGridView1.CurrentRow.Cells("用户名").Value.ToString
        CheckBox1.Checked = DataGridView1.CurrentRow.Cells("是否默认").Value.ToString = "1"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then
            MsgBox("用户名不能为空！")
            Exit Sub
        End If
        If CheckBox1.Checked Then 执行("update 系统用户 set 是否默认=?", "0")
        If 执行("insert into 系统用户 (用户名,是否默认) values (?,?)", TextBox1.Text.Trim, IIf(CheckBox1.Checked, "1", "0")) Then
            读用户()
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells("用户名")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing OrElse TextBox1.Text.Trim = "" Then Exit Sub
        Dim 原名 As String = DataGridView1.CurrentRow.Cells("用户名").Value.ToString
        Dim 行 As Integer = DataGridView1.CurrentRow.Index
        If CheckBox1.Checked Then 执行("update 系统用户 set 是否默认=?", "0")
        If 执行("update 系统用户 set 用户名=?,是否默认=? where 用户编号=?", TextBox1.Text.Trim, IIf(CheckBox1.Checked, "1", "0"), DataGridView1.CurrentRow.Cells("用户编号").Value) Then
            执行("update 权限清单 set 用户=? where 用户=?", TextBox1.Text.Trim, 原名)
            读用户()
            DataGridView1.CurrentCell = DataGridView1.Rows(行).Cells("用户名")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确定要删除该用户吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "提示") <> MsgBoxResult.Yes Then Exit Sub
        执行("delete from 权限清单 where 用户=?", DataGridView1.CurrentRow.Cells("用户名").Value)
        If 执行("delete from 系统用户 where 用户编号=?", DataGridView1.CurrentRow.Cells("用户编号").Value) Then 读用户()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
