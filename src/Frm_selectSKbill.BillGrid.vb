' Members Frm_selectSKbill uses that no file holds, and its handlers listed in EVENTS.md.
Partial Public Class Frm_selectSKbill
    Inherits System.Windows.Forms.Form

    Dim objdbole As New databaseOle
    Public Shared isfromsksj As Boolean
    Public objbill As String = ""
    Dim printBillItem As String

    Private ReadOnly Property username As String
        Get
            Return DataStr.username
        End Get
    End Property

    Public Function ChangeColumn5(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim rd As OleDb.OleDbDataReader = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "' order by 字段顺序")
        Try
            Do While rd.Read
                Try
                    With objdatagridview.Columns(rd.GetValue(0).ToString)
                        .HeaderText = rd.GetValue(1)
                        .Visible = rd.GetValue(2)
                        .DisplayIndex = rd.GetValue(3)
                        .Width = IIf(IsDBNull(rd.GetValue(4)), 80, rd.GetValue(4))
                    End With
                Catch ex As Exception
                End Try
            Loop
        Finally
            rd.Close()
        End Try
    End Function

    '期间、状态、付款人一起过滤
    Private Sub filterbills()
        Dim dt As DataTable = objdbole.myds("SELECT * FROM 收款收据 order by 编号 desc").Tables(0)
        Dim payer As String = If(TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.Parent Is Nothing, "", TreeView1.SelectedNode.Text)
        Dim t As Date = Today, m As Date = Today.AddMonths(-1)
        For i As Integer = dt.Rows.Count - 1 To 0 Step -1
            Dim r As DataRow = dt.Rows(i)
            Dim d As Date
            Dim ok As Boolean = payer = "" OrElse r("付款人名称").ToString = payer
            If ComboBox3.Text <> "" AndAlso ComboBox3.Text <> "全部" Then
                ok = ok AndAlso Date.TryParse(r("单据日期").ToString, d)
                Select Case ComboBox3.Text
                    Case "今日" : ok = ok AndAlso d.Date = t
                    Case "上月" : ok = ok AndAlso d.Year = m.Year AndAlso d.Month = m.Month
                    Case "本月" : ok = ok AndAlso d.Year = t.Year AndAlso d.Month = t.Month
                    Case "上年" : ok = ok AndAlso d.Year = t.Year - 1
                    Case "本年" : ok = ok AndAlso d.Year = t.Year
                End Select
            End If
            Select Case ComboBox4.Text
                Case "未收款" : ok = ok AndAlso r("收款状态").ToString = ""
                Case "已收款" : ok = ok AndAlso r("收款状态").ToString <> ""
                Case "未打印" : ok = ok AndAlso r("打印时间").ToString = ""
                Case "已打印" : ok = ok AndAlso r("打印时间").ToString <> ""
            End Select
            If Not ok Then dt.Rows.RemoveAt(i)
        Next
        DataGridView5.DataSource = dt.DefaultView
        rowcount()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox3.SelectedIndexChanged, ComboBox4.SelectedIndexChanged
        filterbills()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        filterbills()
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton16.Click, 导出明细数据.Click
        objdbole.DatagridViewToExcelOrderDisp(DataGridView5)
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton15.Click
        Dim url As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            IO.File.Delete(url)
        Catch
        End Try
        Try
            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), url, "URL")
            Process.Start(url)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub 保存当前列显示顺序_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 保存当前列显示顺序.Click
        Dim conn As New OleDb.OleDbConnection(objdbole.objstr)
        conn.Open()
        Try
            For Each c As DataGridViewColumn In DataGridView5.Columns
                Dim cmd As New OleDb.OleDbCommand("update 自定义字段对应表 set 字段顺序=?,宽度=? where 表名='送货单' and 字段名=?", conn)
                cmd.Parameters.AddWithValue("?0", c.DisplayIndex)
                cmd.Parameters.AddWithValue("?1", c.Width)
                cmd.Parameters.AddWithValue("?2", c.Name)
                cmd.ExecuteNonQuery()
            Next
            MsgBox("保存成功 ！")
        Catch ex As Exception
            MsgBox("保存出错了 ！")
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub 全选_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 全选.Click
        For Each r As DataGridViewRow In DataGridView5.Rows
            If Not r.IsNewRow Then r.Selected = True
        Next
    End Sub

    Private Sub 删除行_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除行.Click
        If Not objdbole.CheckPopedom(username, "删除") Then Exit Sub
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") <> vbYes Then Exit Sub
        Dim conn As New OleDb.OleDbConnection(objdbole.objstr)
        conn.Open()
        Dim tr As OleDb.OleDbTransaction = conn.BeginTransaction
        Try
            For Each r As DataGridViewRow In DataGridView5.SelectedRows
                If Not r.IsNewRow Then
                    For Each sql As String In New String() {"delete from 收据明细 where 单据编号=?", "delete from 收款收据 where 编号=?"}
                        Dim cmd As New OleDb.OleDbCommand(sql, conn)
                        cmd.Transaction = tr
                        cmd.Parameters.AddWithValue("?", r.Cells("编号").Value)
                        cmd.ExecuteNonQuery()
                    Next
                End If
            Next
            tr.Commit()
            MsgBox("删除成功！")
        Catch ex As Exception
            tr.Rollback()
            MsgBox("删除失败！" & ex.Message)
        Finally
            conn.Close()
        End Try
        filterbills()
    End Sub

    Private Sub 设置表格列名与显示顺序_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 设置表格列名与显示顺序.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "送货单"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = DialogResult.OK Then
            ChangeColumn5("送货单", DataGridView5)
        End If
    End Sub

    Private Sub 隐藏当前列ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 隐藏当前列ToolStripMenuItem.Click
        If DataGridView5.CurrentCell Is Nothing Then Exit Sub
        Dim conn As New OleDb.OleDbConnection(objdbole.objstr)
        conn.Open()
        Try
            Dim cmd As New OleDb.OleDbCommand("update 自定义字段对应表 set 是否显示='0' where 表名='送货单' and 字段名=?", conn)
            cmd.Parameters.AddWithValue("?", DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name)
            cmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        ChangeColumn5("送货单", DataGridView5)
    End Sub
End Class
