' Lists the records of the 收款收据 table in DataGridView5, shows running totals of four money
' columns, and builds a TreeView of distinct 付款人名称 values. Load checks the 查询 permission, fills
' the grid, refreshes the totals, and fills the column picker from the visible headers. It then
' starts a worker thread whose only job is to post CreateTree back to the UI thread. ChangeSql and
' ChangeColumn read the 自定义字段对应表 mapping for a table name. ToolStripButton1 either hands the
' selected 编号 back to a calling form through objbill or opens Frm_sksj on it.
Imports System.Data.OleDb
Partial Public Class Frm_selectSKbill
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除行 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全选 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 设置表格列名与显示顺序 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存当前列显示顺序 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏当前列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 导出明细数据 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Root node 全部 holds one child per distinct, non-blank 付款人名称; it is rebuilt by CreateTree.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton

    Private Sub Frm_selectSKbill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Boolean
        ' Without the 查询 permission the form closes before any query runs.
        i = objdbole.CheckPopedom(username, "查询")
        If i = True Then

        Else
            Me.Close()
            Exit Sub
        End If
        Dim sql2, sql1 As String
        sql1 = "SELECT *  FROM 收款收据  "
        sql2 = " order by 编号 desc"
        ' Both branches end in the same descending order on 编号.
        If ComboBox2.Text.Trim = "降序" Then
            sql2 = " order by 编号 desc "
        End If
        sql1 = sql1 + sql2

        DataGridView5.DataSource = objdbole.myds(sql1).Tables(0).DefaultView
        rowcount()
        ' Columns are addressed by index here, so the result set must have at least 19 columns or
        ' this line throws.
        DataGridView5.Columns(2).DefaultCellStyle.ForeColor = Color.Red
        DataGridView5.Columns(18).DefaultCellStyle.ForeColor = Color.Red
        DataGridView5.Columns(6).DefaultCellStyle.ForeColor = Color.Red
        addcombox()
        ' The stored text is the list query with mapped display names swapped for field names
        ' under the 送货单 mapping.
        sql1 = ChangeSql(sql1, "送货单")
        printBillItem = sql1


        Dim thr1 As New Threading.Thread(AddressOf THRCreateTree)
        thr1.Start()
        ' Setting TopMost on and off again raises the window above others without keeping it
        ' pinned.
        Me.TopMost = True
        Me.TopMost = False

    End Sub


    ''' <summary>
    ''' Runs on a worker thread and only forwards to CreateTree through BeginInvoke, so the tree is
    ''' still built on the UI thread that owns TreeView1 (Mono's Invoke sometimes ran it on this thread,
    ''' whose X calls then deadlocked with the UI thread's).
    ''' </summary>
    Public Sub THRCreateTree()
        Dim d1 As New MyMethod(AddressOf CreateTree)
        Me.BeginInvoke(d1)

    End Sub
    Private Sub CreateTree()
        ' Clearing first lets CreateTree be called again without duplicating nodes.
        If TreeView1.Nodes.Count > 0 Then TreeView1.Nodes.Clear()
        Me.TreeView1.Nodes.Add("全部")
        Dim myrd As OleDb.OleDbDataReader
        ' GROUP BY yields each payer name once, so the child count shown in ToolStripLabel4 is the
        ' number of distinct non-blank payers.
        myrd = objdbole.myrd("select 付款人名称 from 收款收据 group by 付款人名称")
        While myrd.Read
            If myrd.Item("付款人名称").ToString.Trim <> "" Then

                TreeView1.Nodes(0).Nodes.Add(myrd.Item("付款人名称").ToString())
            End If

        End While
        myrd.Close()

        TreeView1.Nodes(0).ExpandAll()
        ToolStripLabel4.Text = TreeView1.Nodes(0).Nodes.Count.ToString
    End Sub


    Private Sub addcombox()
        Try
            ToolStripComboBox4.Items.Clear()

            ' Only visible columns are offered, so hidden columns cannot be picked.
            For i = 0 To DataGridView5.ColumnCount - 1
                If DataGridView5.Columns(i).Visible = True Then
                    ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
                End If

            Next
            ' If the grid has no 付款人名称 column, the exception is swallowed and the combo is left
            ' without a default.
            ToolStripComboBox4.Text = DataGridView5.Columns("付款人名称").HeaderText
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Does a plain substring replace of each 转换后列名 with its 字段名 anywhere in the text, in
    ''' mapping-row order. For example, if a row maps 字段名 A to 转换后列名 B, then "select B from t"
    ''' becomes "select A from t". A failing row is skipped; a failure in reading shows ErrorInfo,
    ''' and the function then returns Nothing.
    ''' </summary>
    Public Function ChangeSql(ByVal replaceStr As String, ByVal Table As String) As String
        Dim mydata As OleDb.OleDbDataReader
        ' Doubling single quotes keeps a quote in the table name inside the SQL literal. Rows
        ' whose two names are equal are excluded because replacing them would change nothing.
        mydata = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" + Table.Replace("'", "''") + "'and 转换后列名 <> 字段名")
        Try
            While mydata.Read
                Try
                    replaceStr = replaceStr.ToString.Replace(mydata.GetValue(1).ToString, mydata.GetValue(0).ToString)

                Catch ex As Exception

                End Try

            End While

            Return replaceStr
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            mydata.Close()
        End Try
    End Function
    Private Sub showbillitem()
        Dim objdatabaseole As New databaseOle
        ' Config row 编号=10 selects the detail-column layout: "1" hides the six cost and tax
        ' columns, "2" shows them, and any other value leaves them as they are.
        Dim billitem = objdatabaseole.ReturnValue("select 项值 from 系统配置 where 编号=10")
        If billitem = "1" Then
            Me.DataGridView1.Columns("加工单价").Visible = 0
            Me.DataGridView1.Columns("加工金额").Visible = 0
            Me.DataGridView1.Columns("其它费用").Visible = 0
            Me.DataGridView1.Columns("税率").Visible = 0
            Me.DataGridView1.Columns("税额").Visible = 0
            Me.DataGridView1.Columns("总金额").Visible = 0


        ElseIf billitem = "2" Then
            Me.DataGridView1.Columns("加工单价").Visible = True
            Me.DataGridView1.Columns("加工金额").Visible = True
            Me.DataGridView1.Columns("其它费用").Visible = True
            Me.DataGridView1.Columns("税率").Visible = True
            Me.DataGridView1.Columns("税额").Visible = True
            Me.DataGridView1.Columns("总金额").Visible = True


        ElseIf billitem = "3" Then

        ElseIf billitem = "4" Then

        End If
    End Sub
    ''' <summary>
    ''' Sets each grid column named by 字段名 to its 转换后列名 header. The first row that fails stops the
    ''' loop and shows ErrorInfo, and the reader is still closed in Finally. No value is assigned,
    ''' so callers get Nothing.
    ''' </summary>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim mydata As OleDbDataReader
        mydata = objdbole.myrd("select 字段名,转换后列名 from 自定义字段对应表 where 表名='" + Table.Replace("'", "''") + "'")
        Try
            While mydata.Read
                objdatagridview.Columns(mydata.GetValue(0).ToString).HeaderText = mydata.GetValue(1)
            End While

        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            mydata.Close()
        End Try
    End Function

    Public Sub rowcount()

        Try
            ' Shows one less than Rows.Count.
            ToolStripLabel8.Text = DataGridView5.Rows.Count - 1
            Dim i As Integer = 0
            ' Each label starts at "0". The += on Text then works numerically, because VB converts
            ' the string and the cell value to numbers before adding.
            ToolStripLabel5.Text = 0
            ToolStripLabel15.Text = 0
            ToolStripLabel17.Text = 0
            ToolStripLabel19.Text = 0
            ' Any exception, such as a cell value that cannot be added, aborts the rest of the
            ' loop and also skips the ChangeColumn5 call. The labels then keep partial sums.
            For i = 0 To DataGridView5.Rows.Count - 1

                ToolStripLabel5.Text += DataGridView5.Rows(i).Cells("金额").Value
                ToolStripLabel15.Text += DataGridView5.Rows(i).Cells("应收金额").Value
                ToolStripLabel17.Text += DataGridView5.Rows(i).Cells("实收金额").Value
                ToolStripLabel19.Text += DataGridView5.Rows(i).Cells("找零金额").Value

            Next
            '改变列
            ChangeColumn5("送货单", DataGridView5)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub SelectRowcount()
        Try

            Dim numstr As String = DataGridView5.SelectedRows.Count
            Dim str As String
            Dim num0, num1, num2, num3 As Decimal
            num0 = 0
            num1 = 0
            num2 = 0
            num3 = 0
            ' Rows whose first cell is Nothing are skipped. A per-row failure drops only that
            ' row's remaining amounts, so the four sums can be partial.
            For i As Integer = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                If Not IsNothing(DataGridView5(0, DataGridView5.SelectedRows(i).Index).Value) Then
                    Try
                        num0 += DataGridView5.SelectedRows(i).Cells("金额").Value
                        num1 += DataGridView5.SelectedRows(i).Cells("应收金额").Value
                        num2 += DataGridView5.SelectedRows(i).Cells("实收金额").Value
                        num3 += DataGridView5.SelectedRows(i).Cells("找零金额").Value
                    Catch ex As Exception

                    End Try


                End If


            Next


            ' num2 and num3 are labelled 已收金额 and 未收金额 in the status text, but they are the sums
            ' of 实收金额 and 找零金额.
            str = "选中行数: " + numstr.ToString + ",金额: " + num0.ToString() + ",应收金额: " + num1.ToString + ",已收金额: " + num2.ToString + ",未收金额: " + num3.ToString
            ToolStripLabel20.Text = str
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        Try
            ' When opened from the receipt form, this form acts as a picker. Setting DialogResult
            ' to OK closes the modal form and returns the bill number through objbill. Clearing
            ' isfromsksj makes the next use open Frm_sksj instead.
            If isfromsksj = True Then
                objbill = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                Me.DialogResult = DialogResult.OK
                isfromsksj = False
            Else
                Dim frmsksj As New Frm_sksj
                ' With no current row, CurrentRow is Nothing and the resulting exception is
                ' swallowed, so the click does nothing.
                frmsksj.objtobillnum = DataGridView5.CurrentRow.Cells("编号").Value.ToString
                frmsksj.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
