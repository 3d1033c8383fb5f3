''' <summary>
''' A customer lookup form: on load and on reset it fills DataGridView5 with all rows of the
''' customer table, and it fills ToolStripComboBox4 with the grid's column headers. Search builds a
''' LIKE filter on the chosen column, requeries through objdbole, and rebinds the grid. The status
''' label shows RowCount minus one after each load. Choosing a row stores that row's 地址 cell in the
''' shared objrowID and closes the form, so the value outlives the form instance.
''' </summary>
Public Class Frm_sjrinfoSelect
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Stays as last set until the next pick; closing the form by any other button leaves it
    ''' unchanged.
    ''' </summary>
    Public Shared objrowID As String

    Private Sub Frm_sjrinfoSelect_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String = "SELECT *  FROM 客户资料 order by 客户编号 desc"
        DataGridView5.DataSource = objdbole.myds(strSQL).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1

        ToolStripComboBox4.Items.Clear() '//清除原标题
        ' Headers are read from the bound grid, so the combo lists exactly the searchable column
        ' names used in the WHERE clause.
        For i As Integer = 0 To DataGridView5.ColumnCount - 1 Step 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Try


            If ToolStripComboBox4.Text.Trim = "" Then MsgBox("没有选择要查找的项目！") : Exit Sub
            If ToolStripTextBox1.Text.Trim = "" Then MsgBox("没有输入要查找的内容！") : Exit Sub
            ' Rejects typed text that is not one of the header names, because the combo text goes
            ' into the SQL unquoted as a column name.
            If Not ToolStripComboBox4.Items.Contains(ToolStripComboBox4.Text.Trim) Then MsgBox("没有选择要查找的项目！") : Exit Sub

            Dim strwhere, strSQL As String
            ' Doubling single quotes keeps a value such as O'Neil inside the string literal,
            ' giving like '%O''Neil%'.
            strwhere = " where " & ToolStripComboBox4.Text.Trim & " like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "%'"

            strSQL = "SELECT *  FROM 客户资料 "

            strSQL = strSQL & strwhere & " order by 客户编号 desc"

            DataGridView5.DataSource = objdbole.myds(strSQL).Tables(0).DefaultView
            ToolStripLabel8.Text = DataGridView5.RowCount - 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' Clears any search filter; without an ORDER BY the row order is left to the database.
        Dim strSQL As String = "SELECT *  FROM 客户资料"
        DataGridView5.DataSource = objdbole.myds(strSQL).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        objdbole.DatagridViewToExcel(DataGridView5)
    End Sub

    Private Sub ToolStripButton19_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton19.Click
        ' Skips when no row is selected or the selected one is the empty new row, whose cells hold
        ' no values.
        If DataGridView5.CurrentRow Is Nothing OrElse DataGridView5.CurrentRow.IsNewRow Then Exit Sub
        System.Diagnostics.Process.Start("iexplore", "http://amos1.taobao.com/msg.ww?v=2&uid=" & DataGridView5.CurrentRow.Cells("旺旺ID").Value.ToString & "&site=cntaobao&s=1")
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        If DataGridView5.CurrentRow Is Nothing OrElse DataGridView5.CurrentRow.IsNewRow Then Exit Sub
        objrowID = DataGridView5.CurrentRow.Cells("地址").Value.ToString
        Me.Close()
    End Sub
End Class
