Imports System.Data.OleDb

''' <summary>
''' 客户资料: the Load (shared/EVENTS.md) and the members the screen calls but lacked. 表名, 主键 and
''' 录入框 name the table, its key and the inputs, so that Frm_jjrinfo (寄件人) reuses the screen.
''' </summary>
Partial Public Class Frm_sjrinfo
    Protected 表名 As String = "客户资料"
    Protected 主键 As String = "客户编号"

    Protected Overridable ReadOnly Property 录入框 As Dictionary(Of String, Control)
        Get
            Return New Dictionary(Of String, Control) From {{"客户编码", Txt_khbm}, {"单位名称", T_s_dwmc}, {"姓名", T_s_name}, {"省份", T_s_sh}, {"县市", T_s_xs}, {"区镇", T_s_qz}, {"地址", T_s_address}, {"手机", T_s_mobile}, {"电话", T_s_phone}, {"邮编", T_s_zip}, {"国家", T_s_gj}, {"旺旺ID", Txt_ww}, {"电子邮件", Txt_mail}, {"支付宝", Txt_zfb}, {"qq", Txt_qq}, {"拼音编码", Txt_pybm}, {"税号", Txt_sh}, {"类别", Com_lb}, {"客户等级", Com_khdj}, {"折扣", Com_zk}, {"备注", Txt_bz}, {"自定义1", Txt_zdy1}, {"自定义2", Txt_zdy2}, {"自定义3", Txt_zdy3}, {"自定义4", Txt_zdy4}, {"自定义5", Txt_zdy5}}
        End Get
    End Property

    Protected Overridable Sub Frm_sjrinfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateTree()
        Label4.Text = "正在新增..."
        objAddkd = True
        SELECT4 = "SELECT *  FROM 客户资料 order by 客户编号 desc"
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ToolStripComboBox4.Items.Clear()
        For i As Integer = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next
        ChangeColumn2("客户资料")
        ChangeColumn("客户资料", DataGridView5)
        GetNum()
    End Sub

    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim objcn As OleDbDataReader
        objcn = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            While objcn.Read()
                objdatagridview.Columns(objcn.GetValue(0).ToString).HeaderText = objcn.GetValue(1)
                objdatagridview.Columns(objcn.GetValue(0).ToString).Visible = objcn.GetValue(2)
                objdatagridview.Columns(objcn.GetValue(0).ToString).DisplayIndex = objcn.GetValue(3)
                objdatagridview.Columns(objcn.GetValue(0).ToString).Width = IIf(IsDBNull(objcn.GetValue(4)), 80, objcn.GetValue(4))
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objcn.Close()
        End Try
    End Function

    ''' <summary>A new 客户编码 by the 系统配置 编号=30 rule, as Frm_importKF numbers imported rows.</summary>
    Private Sub GetNum()
        Using f As New Frm_importKF
            Txt_khbm.Text = f.GetNum(0)
        End Using
    End Sub

    Private Sub CreateTree()
        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add("全部")
        Dim data As OleDbDataReader = objdbole.myrd("select 类别 from 客户资料 group by 类别")
        While data.Read
            If data("类别").ToString.Trim <> "" Then TreeView1.Nodes(0).Nodes.Add(data("类别").ToString)
        End While
        data.Close()
        TreeView1.Nodes(0).ExpandAll()
        ToolStripLabel2.Text = TreeView1.Nodes(0).Nodes.Count.ToString
    End Sub

    ''' <summary>Shows the record whose key is id in the inputs and switches to editing it; "" is ignored.</summary>
    Private Sub Readbill(ByVal id As String)
        If id = "" Then Exit Sub
        Dim conn As OleDbConnection = objdbole.myconnect()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand("SELECT * FROM " & 表名 & " where " & 主键 & "=?", conn)
            cmd.Parameters.AddWithValue(主键, id)
            Dim rd As OleDbDataReader = cmd.ExecuteReader()
            If rd.Read Then
                For Each kv In 录入框
                    kv.Value.Text = rd(kv.Key).ToString
                Next
                CheckBox1.Checked = rd("是否默认").ToString = "1"
            End If
            rd.Close()
        Finally
            conn.Close()
        End Try
        objbill = id
        objAddkd = False
        Label4.Text = "正在编辑，编号：" & id
        ToolStripButton29.Enabled = True
        ToolStripButton32.Enabled = True
    End Sub

    ''' <summary>保存追加数据: inserts the rows shown in DataGridView1, the header texts naming the columns.</summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim conn As OleDbConnection = objdbole.myconnect()
        Dim cols = DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText.Trim).ToList
        Dim sql As String = "insert into " & 表名 & " (" & String.Join(",", cols) & ") values (" & String.Join(",", cols.Select(Function(c) "?")) & ")"
        Try
            conn.Open()
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.IsNewRow Then Continue For
                Dim cmd As New OleDbCommand(sql, conn)
                For Each c As DataGridViewCell In row.Cells
                    cmd.Parameters.AddWithValue(cols(c.ColumnIndex), If(c.Value, "").ToString.Trim)
                Next
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox("保存失败！" & ex.Message)
            Exit Sub
        Finally
            conn.Close()
        End Try
        MsgBox("保存成功！")
        DataGridView1.Visible = False
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ChangeColumn(表名, DataGridView5)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If ToolStripComboBox4.Text.Trim = "" Then MsgBox("没有选择要查找的项目！") : Exit Sub
        If ToolStripTextBox1.Text.Trim = "" Then MsgBox("没有输入要查找的内容！") : Exit Sub
        Dim conn As OleDbConnection = objdbole.myconnect()
        Dim dt As DataTable = CType(DataGridView5.DataSource, DataView).Table.Clone()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand("SELECT * FROM " & 表名 & " where [" & ToolStripComboBox4.Text.Trim.Replace("]", "]]") & "] like ? order by " & 主键 & " desc", conn)
            cmd.Parameters.AddWithValue("查找", "%" & ToolStripTextBox1.Text.Trim & "%")
            Dim rd As OleDbDataReader = cmd.ExecuteReader()
            While rd.Read
                dt.Rows.Add(dt.Columns.Cast(Of DataColumn).Select(Function(c) rd(c.ColumnName)).ToArray)
            End While
            rd.Close()
        Finally
            conn.Close()
        End Try
        DataGridView5.DataSource = dt.DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ChangeColumn(表名, DataGridView5)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If TreeView1.SelectedNode.Text.Trim = "全部" Then
            SELECT4 = "SELECT *  FROM 客户资料 order by 客户编号 desc"
        Else
            SELECT4 = "SELECT *  FROM 客户资料 where 类别='" & SqlText(TreeView1.SelectedNode.Text.Trim) & "' order by 客户编号 desc"
        End If
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ChangeColumn(表名, DataGridView5)
    End Sub

    ''' <summary>编辑: the current grid row into the inputs.</summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        If DataGridView5.CurrentRow IsNot Nothing Then Readbill(DataGridView5.CurrentRow.Cells(主键).Value.ToString)
    End Sub

    ''' <summary>新增: empty inputs and a new number, ready to save a new record.</summary>
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        For Each kv In 录入框
            kv.Value.Text = ""
        Next
        CheckBox1.Checked = False
        objAddkd = True
        objbill = ""
        Label4.Text = "正在新增..."
        GetNum()
    End Sub

    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        删除(DataGridView5.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(主键).Value.ToString))
    End Sub

    Private Sub ToolStripButton33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton33.Click
        If objbill <> "" Then 删除({objbill})
    End Sub

    Private Sub 删除(ByVal ids As IEnumerable(Of String))
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = MsgBoxResult.No Then Exit Sub
        Dim conn As OleDbConnection = objdbole.myconnect()
        Try
            conn.Open()
            For Each id In ids
                Dim cmd As New OleDbCommand("delete from " & 表名 & " where " & 主键 & "=?", conn)
                cmd.Parameters.AddWithValue(主键, id)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox("删除失败！" & ex.Message)
            Exit Sub
        Finally
            conn.Close()
        End Try
        MsgBox("删除成功！")
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ChangeColumn(表名, DataGridView5)
        ToolStripButton16_Click(Nothing, Nothing)
    End Sub

    ''' <summary>导入: 客户资料导入 (Frm_importKF), then the list again.</summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If New Frm_importKF().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            ToolStripLabel8.Text = DataGridView5.RowCount - 1
            ChangeColumn(表名, DataGridView5)
            CreateTree()
            GetNum()
        End If
    End Sub
End Class
