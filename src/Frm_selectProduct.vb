''' <summary>
''' Lets the user browse the rows of 商品清单 in a grid, filter them by substring on a chosen column,
''' export the grid, and pick one row for the caller. Load fills the grid and builds the column
''' picker from the grid headers. The search button checks the chosen column against that picker
''' list before building its query. Picking a row stores its 货号 and 品名 in the shared fields and
''' closes with DialogResult OK, so the caller reads those fields after ShowDialog returns OK.
''' </summary>
Public Class frm_selectProduct
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Shared, so these values outlive the form; they are set only when a row is picked, and keep
    ''' earlier values if the dialog closes otherwise.
    ''' </summary>
    Public Shared objrowID As String
    Public Shared objrowname As String

    Private Sub Frm_sjrinfoSelect_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '窗体载入时载入商品数据
        Dim Sqlstr = "SELECT *  FROM 商品清单 order by  编号 desc"
        DataGridView5.DataSource = objdbole.myds(Sqlstr).Tables(0).DefaultView
        ' Subtracts one for the grid's trailing new-row when adding rows is enabled; 20 data rows
        ' show 21 in RowCount and 20 on the label.
        ToolStripLabel8.Text = DataGridView5.RowCount - 1

        ToolStripComboBox4.Items.Clear() '以下使查找项目填入
        For  i As Integer=0 To DataGridView5.ColumnCount-1
            ' These header texts are the only column names the search accepts, since the check
            ' before the query tests membership in this list.
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next i
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' Any query failure is reported and the grid keeps its previous rows.
        Try
            If ToolStripComboBox4.Text.Trim = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim = "" Then
                MsgBox("没有输入要查找的内容！")
                Exit Sub
            End If
            If Not ToolStripComboBox4.Items.Contains(ToolStripComboBox4.Text.Trim) Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            Dim Sqlwhere As String
            ' Quotes in the search text are doubled to keep it inside the literal, so O'Neil
            ' becomes '%O''Neil%'; the column name goes in unquoted.
            Sqlwhere = " where " & ToolStripComboBox4.Text.Trim & " like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "%'"
            Dim Sqlstr = "SELECT *  FROM 商品清单 "
            Sqlstr = Sqlstr & Sqlwhere
            Sqlstr = Sqlstr & " order by  编号 desc"
            DataGridView5.DataSource = objdbole.myds(Sqlstr).Tables(0).DefaultView
            ToolStripLabel8.Text = DataGridView5.RowCount - 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' Unlike load and search, this query has no ordering, so rows come back in the database's
        ' default order.
        Dim Sqlstr = "SELECT *  FROM 商品清单"
        DataGridView5.DataSource = objdbole.myds(Sqlstr).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        objdbole.DatagridViewToExcelOrderDisp(DataGridView5)
    End Sub

    Private Sub ToolStripButton19_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton19.Click
        '与买家联系
        If DataGridView5.CurrentRow Is Nothing OrElse DataGridView5.CurrentRow.IsNewRow Then Exit Sub
        System.Diagnostics.Process.Start("iexplore", "http://amos1.taobao.com/msg.ww?v=2&uid=" & Me.DataGridView5.CurrentRow.Cells("旺旺ID").Value.ToString & "&site=cntaobao&s=1")
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        '选择当前客户
        If DataGridView5.CurrentRow Is Nothing OrElse DataGridView5.CurrentRow.IsNewRow Then Exit Sub
        ' The guard above ensures a real data row; these reads need the query to return columns
        ' named 货号 and 品名.
        objrowID = DataGridView5.CurrentRow.Cells("货号").Value.ToString()
        objrowname = DataGridView5.CurrentRow.Cells("品名").Value.ToString()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
