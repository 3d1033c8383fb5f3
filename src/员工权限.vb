Imports System.Data.OleDb

''' <summary>
''' Merges with the designer's Partial class, which declares the controls and Dispose.
''' 用户权限: pick a user in TreeView1, tick the rights in CheckedListBox1, save them to 权限清单
''' (the rows databaseOle.CheckPopedom reads). DataGridView1 lists the users; Button3 gives the
''' right selected in CheckedListBox1 to every user ticked in its 设置 column.
''' </summary>
Class 员工权限
    ''' <summary>
    ''' Supplies the connections and datasets used to read users and their stored rights.
    ''' </summary>
    Private objdb As New databaseOle
    ''' <summary>The rights the program checks with CheckPopedom.</summary>
    Private Shared ReadOnly 权限 As String() = {"用户权限", "系统用户", "系统日志", "数据清空", "数据备分恢复", "公司资料", "商品资料", "客户资料", "寄件人信息", "快递单", "收据\送货单", "查询", "模板", "汇总查询打印", "对帐单查询打印", "库存查询打印", "银行单据", "新增", "修改", "删除", "打印"}

    Private Sub 员工权限_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rights must be in the list before any user is picked, because AfterSelect ticks
        ' items by matching their text against the rows stored for that user.
        CheckedListBox1.Items.AddRange(权限)
        读用户()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch and binds the same table to the grid; the tree nodes carry
    ''' only 用户名, so rights are keyed by user name rather than 用户编号.
    ''' </summary>
    Private Sub 读用户()
        TreeView1.Nodes.Clear()
        Dim dt As DataTable = objdb.myds("select 用户编号,用户名 from 系统用户").Tables(0)
        For Each r As DataRow In dt.Rows
            TreeView1.Nodes.Add(r("用户名").ToString)
        Next
        DataGridView1.DataSource = dt
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ToolStripLabel2.Text = e.Node.Text
        Dim 有 As New List(Of String)
        Dim conn As OleDbConnection = objdb.myconnect()
        Try
            conn.Open()
            ' OleDb binds the ? placeholders by position, so the parameter name given below does
            ' not affect the query.
            Dim cmd As New OleDbCommand("select 权限名称 from 权限清单 where 用户=?", conn)
            cmd.Parameters.AddWithValue("用户", e.Node.Text)
            Dim rd As OleDbDataReader = cmd.ExecuteReader()
            While rd.Read
                有.Add(rd(0).ToString)
            End While
            rd.Close()
        Finally
            conn.Close()
        End Try
        ' An item is ticked only if its exact text is among the stored rows. For example, stored
        ' rows {查询, 打印} tick just those two items and clear every other one.
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, 有.Contains(CheckedListBox1.Items(i).ToString))
        Next
    End Sub

    Private Sub 全选_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, ToolStripButton2.Click
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub 分配权限_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, 权限清单BindingNavigatorSaveItem.Click
        ' ToolStripLabel2 holds the user name set in AfterSelect, so an empty label means no user
        ' has been picked yet.
        If ToolStripLabel2.Text = "" Then
            MsgBox("请先选择用户！")
            Exit Sub
        End If
        ' Deleting all of the user's rows before inserting the ticked ones replaces the whole set,
        ' so unticked rights are removed.
        Frm_systemUser.执行("delete from 权限清单 where 用户=?", ToolStripLabel2.Text)
        For Each item In CheckedListBox1.CheckedItems
            Frm_systemUser.执行("insert into 权限清单 (用户,权限名称) values (?,?)", ToolStripLabel2.Text, item.ToString)
        Next
        MsgBox("保存成功！")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' This uses the highlighted item, not the ticked ones.
        If CheckedListBox1.SelectedItem Is Nothing Then
            MsgBox("请先选择权限！")
            Exit Sub
        End If
        ' Commits a checkbox still being edited so its new value is seen below.
        DataGridView1.EndEdit()
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.Cells(0).Value = True Then
                ' Deleting first keeps the right from being stored twice for a user who already
                ' has it.
                Frm_systemUser.执行("delete from 权限清单 where 用户=? and 权限名称=?", row.Cells("用户名").Value, CheckedListBox1.SelectedItem)
                Frm_systemUser.执行("insert into 权限清单 (用户,权限名称) values (?,?)", row.Cells("用户名").Value, CheckedListBox1.SelectedItem)
            End If
        Next
        MsgBox("保存成功！")
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim frm As New Frm_systemUser
        ' The list is reloaded only when the dialog closes with OK.
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then 读用户()
    End Sub
End Class
