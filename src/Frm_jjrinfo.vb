Imports System.Data.OleDb

''' <summary>
''' 寄件人信息 (MDIexpress's tree node): the senders of table 寄件人 on the 客户资料 screen it inherits.
''' Its list, search, edit, add, delete and export run unchanged over 寄件人; only the address inputs
''' and 默认 are shown, and saving with 默认 ticked makes that sender the only default.
''' </summary>
Public Class Frm_jjrinfo
    Inherits Frm_sjrinfo

    Public Sub New()
        表名 = "寄件人"
        主键 = "用户编号"
        Name = "Frm_jjrinfo"
    End Sub

    Protected Overrides ReadOnly Property 录入框 As Dictionary(Of String, Control)
        Get
            Return New Dictionary(Of String, Control) From {{"单位名称", T_s_dwmc}, {"姓名", T_s_name}, {"省份", T_s_sh}, {"县市", T_s_xs}, {"区镇", T_s_qz}, {"地址", T_s_address}, {"手机", T_s_mobile}, {"电话", T_s_phone}, {"邮编", T_s_zip}, {"国家", T_s_gj}}
        End Get
    End Property

    Protected Overrides Sub Frm_sjrinfo_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Text = "寄件人信息"
        ToolStripButton16.Text = "新增寄件人"
        ToolStripButton33.Text = "删除当前寄件人"
        Dim keep As New List(Of Control)(录入框.Values)
        keep.AddRange({Label21, Label20, Label19, Label18, Label14, Label15, Label17, Label16, Label12, Label13, CheckBox1, ToolStrip1})
        For Each c As Control In GroupBox1.Controls
            c.Visible = keep.Contains(c)
        Next
        GroupBox4.Visible = False
        DataGridView5.ContextMenuStrip = Nothing
        For Each b As ToolStripItem In {ToolStripButton29, ToolStripButton30, ToolStripButton31, ToolStripButton32, ToolStripButton22, ToolStripButton20, ToolStripLabel3, ToolStripButton18, ToolStripButton14, ToolStripButton12, ToolStripButton7, ToolStripButton11}
            b.Visible = False
        Next
        Label4.Text = "正在新增..."
        objAddkd = True
        SELECT4 = "SELECT *  FROM 寄件人 order by 用户编号 desc"
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ToolStripComboBox4.Items.Clear()
        For i As Integer = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next
    End Sub

    Protected Overrides Sub ToolStripButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If T_s_dwmc.Text.Trim = "" Then
            MsgBox("填写不完整,请检查单位名称！")
            T_s_dwmc.Focus()
            Exit Sub
        End If
        Dim cols = 录入框.Keys.Concat({"是否默认"})
        Dim sql As String = "insert into 寄件人 (" & String.Join(",", cols) & ") values (" & String.Join(",", cols.Select(Function(c) "?")) & ")"
        If Not objAddkd Then sql = "update 寄件人 set " & String.Join(",", cols.Select(Function(c) c & "=?")) & " where 用户编号=?"
        Dim conn As OleDbConnection = objdbole.myconnect()
        Try
            conn.Open()
            If CheckBox1.Checked Then Call New OleDbCommand("update 寄件人 set 是否默认='0'", conn).ExecuteNonQuery()
            Dim cmd As New OleDbCommand(sql, conn)
            For Each kv In 录入框
                cmd.Parameters.AddWithValue(kv.Key, kv.Value.Text.Trim)
            Next
            cmd.Parameters.AddWithValue("是否默认", IIf(CheckBox1.Checked, "1", "0"))
            If Not objAddkd Then cmd.Parameters.AddWithValue("用户编号", objbill)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("保存失败！" & ex.Message)
            Exit Sub
        Finally
            conn.Close()
        End Try
        MsgBox("保存成功！")
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
    End Sub
End Class
