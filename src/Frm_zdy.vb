Imports System.Data.OleDb

''' <summary>
''' 自定义字段: edits the captions, visibility, order and widths of one grid's columns
''' (自定义字段对应表 rows of 表名 = tableStr). The caller re-applies them with its ChangeColumn.
''' </summary>
Public Class Frm_zdy
    Private objdb As New databaseOle

    Public tableStr As String
    Public dgv As DataGridView

    Private Sub Frm_zdy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As OleDbConnection = objdb.myconnect()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名=? order by 字段顺序", conn)
            cmd.Parameters.AddWithValue("表名", tableStr)
            Dim rd As OleDbDataReader = cmd.ExecuteReader()
            While rd.Read
                DataGridView1.Rows.Add(rd(0), rd(1), rd(2).ToString = "1", rd(3), rd(4))
            End While
            rd.Close()
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DataGridView1.EndEdit()
        Dim conn As OleDbConnection = objdb.myconnect()
        Try
            conn.Open()
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim cmd As New OleDbCommand("update 自定义字段对应表 set 转换后列名=?,是否显示=?,字段顺序=?,宽度=? where 表名=? and 字段名=?", conn)
                cmd.Parameters.AddWithValue("转换后列名", row.Cells("转换后列名").Value)
                cmd.Parameters.AddWithValue("是否显示", IIf(CBool(row.Cells("是否显示").Value), "1", "0"))
                cmd.Parameters.AddWithValue("字段顺序", row.Cells("字段顺序").Value)
                cmd.Parameters.AddWithValue("宽度", row.Cells("宽度").Value)
                cmd.Parameters.AddWithValue("表名", tableStr)
                cmd.Parameters.AddWithValue("字段名", row.Cells("字段名").Value)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show("保存失败！" & ex.Message)
            Exit Sub
        Finally
            conn.Close()
        End Try
        MessageBox.Show("保存成功！")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
