' A form that runs hand-typed SQL through the shared databaseOle object. On load it lists names
' read from MSysObjects in ComboBox1; picking one writes a select for that table into the text
' box, and ComboBox2 copies its text there. Running the text calls mycmd, and only on success with
' a select does myds fill the grid.
Imports System.Data.OleDb
Public Class Frm_sql
    '连接ole数据库
    Dim objdb As New databaseOle
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clears only the statement text; the grid keeps the last result.
        Me.RichTextBox1.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '如果什么都没加，直接返回
            If RichTextBox1.Text.Trim() = "" Then
                ' Whitespace-only text stops here, before any database call.
                MsgBox("不能为空！")
                Exit Sub
            End If
            '不然则执行语句
            If objdb.mycmd(Me.RichTextBox1.Text) Then
                Try
                    ' Only a select fills the grid (myds runs the statement again). Any error while
                    ' filling it is swallowed, so the statement still reports success.
                    If Me.RichTextBox1.Text.Trim.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then Me.DataGridView5.DataSource = objdb.myds(Me.RichTextBox1.Text).Tables(0).DefaultView
                Catch ex As Exception
                End Try

                MsgBox("执行成功！")
            Else
                MsgBox("执行出错！")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_sql_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载到comboBox1

        Dim mydr As OleDbDataReader
        mydr = objdb.myrd("select name from MSysObjects where type=1 and flags=0 ")
        While mydr.Read
            ' Each row adds one name, in the order the reader returns them.
            ComboBox1.Items.Add(mydr("name"))
        End While
        mydr.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Picking Orders gives "select * from Orders"; the name is inserted as is.
        Me.RichTextBox1.Text = "select * from " & ComboBox1.Text
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Me.RichTextBox1.Text = ComboBox2.Text
    End Sub
End Class
