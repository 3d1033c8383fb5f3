''' <summary>
''' Lists parking-space records from the 车位号管理 table in a grid. The user can filter them by any
''' column with a substring match, add a space, export the grid, or pick one record. Picking a
''' record stores its 编号 in the shared objrowID, then closes the form with DialogResult OK. All
''' reads and writes go through one databaseOle instance, and each grid reload also refreshes the
''' count label.
''' </summary>
Public Class Frm_CheWei
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Because the field is Shared, it holds the last picked 编号 across form instances, and only the
    ''' select button sets it.
    ''' </summary>
    Public Shared objrowID As String

    Private Sub Frm_sjrinfoSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str As String = "SELECT *  FROM 车位号管理 order by  编号 desc"
        DataGridView5.DataSource = objdbole.myds(str).Tables(0).DefaultView

        ' Subtracting one leaves out a trailing new row, so a RowCount of 4 shows 3.
        ToolStripLabel8.Text = DataGridView5.RowCount - 1

        ToolStripComboBox4.Items.Clear()

        Dim intRow As Integer
        ' The search-field list is built from the grid's own column headers, so searches are only
        ' offered on columns the query returned.
        For intRow = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(intRow).HeaderText.Trim)
        Next intRow
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        '查找
        Try
            If ToolStripComboBox4.Text.Trim = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim = "" Then
                MsgBox("没有输入要查找的内容！")
                Exit Sub
            End If

            Dim str As String = "SELECT *  FROM 车位号管理 "

            Dim strTemp As String
            ' The column name is bracketed with any ] doubled, and quotes in the search text are
            ' doubled so it stays inside the literal. The % on both sides matches the text
            ' anywhere, so A1 finds A10 and BA1.
            strTemp = " where [" & ToolStripComboBox4.Text.Trim.Replace("]", "]]") & "] like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "%'"
            str = str & strTemp
            str = str & " order by  编号 desc"
            DataGridView5.DataSource = objdbole.myds(str).Tables(0).DefaultView

            ToolStripLabel8.Text = DataGridView5.RowCount - 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        '刷新显示
        Dim str As String = "SELECT *  FROM 车位号管理"
        ' This reload has no ORDER BY, so rows come back in the database's order.
        DataGridView5.DataSource = objdbole.myds(str).Tables(0).DefaultView

        ToolStripLabel8.Text = DataGridView5.RowCount - 1

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        '最小化
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        '导出EXCEL
        objdbole.DatagridViewToExcel(DataGridView5)

    End Sub

    Private Sub ToolStripButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        System.Diagnostics.Process.Start("iexplore", "http://amos1.taobao.com/msg.ww?v=2&uid=" & DataGridView5.CurrentRow.Cells("旺旺ID").Value.ToString & "&site=cntaobao&s=1")
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' A missing selection or the blank new row has no stored 编号 to return.
        If DataGridView5.CurrentRow Is Nothing OrElse DataGridView5.CurrentRow.IsNewRow Then
            MsgBox("没有选择记录！")
            Exit Sub
        End If
        objrowID = DataGridView5.CurrentRow.Cells("编号").Value.ToString
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '保存
        If Txt_cwh.Text.Trim = "" Then
            MsgBox("车位号没填写！")
            Exit Sub
        End If

        ' New spaces are stored with 锁定状态 '0', and the grid reloads only when mycmd reports
        ' success.
        If objdbole.mycmd("insert into 车位号管理 (车位号,锁定状态,备注)values('" & Txt_cwh.Text.Trim.Replace("'", "''") & "','0','" & Txt_remark.Text.Trim.Replace("'", "''") & "')") Then
            MsgBox("保存成功！")
            DataGridView5.DataSource = objdbole.myds("SELECT * FROM 车位号管理 ").Tables(0).DefaultView
            ToolStripLabel8.Text = DataGridView5.RowCount - 1
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '关闭
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
