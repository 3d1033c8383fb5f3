Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO

Public Class Frm_kccc
    ''' <summary>
    ''' SELECT4 holds the current inventory query text. Load and search rewrite it, and the print
    ''' button passes whatever it holds at click time to Frm_printKccc.
    ''' </summary>
    Dim SELECT4 As String = ""
    ''' <summary>
    ''' objdbole is the one data-access helper used for every query, reader and batch update in this
    ''' form.
    ''' </summary>
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Set from the current row's 编号 cell by ToolStripButton1_Click, together with an OK dialog
    ''' result, so a caller can read it after the dialog closes.
    ''' </summary>
    Public objbill As String


    ''' <summary>
    ''' Stock is recomputed by updateStock before the grid query runs, so 库存数量 is fresh. After that
    ''' the grid is bound, the rows are totalled, the saved column settings are applied and the
    ''' search combo is filled. Any exception in the Try block is swallowed, so the form can open
    ''' with an empty grid.
    ''' </summary>
    Private Sub Frm_selectSKbill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        updateStock()
        Try
            ' 销售数量 is 期初库存 minus 库存数量, and 库存金额 is 进货价 times 库存数量, all cast with CCur. Example:
            ' 期初库存 100 and 库存数量 60 give 销售数量 40, and with 进货价 2.5 the 库存金额 is 150.
            SELECT4 = "SELECT 商品清单.货号, 商品清单.拼音编码, 商品清单.品名, 商品清单.规格, 商品清单.类别, 商品清单.颜色, 商品清单.尺寸, 商品清单.重量, 商品清单.保质期, 商品清单.单位, CCur(期初库存)  as 期初数量, CCur(期初库存 - 库存数量) AS 销售数量, CCur(库存数量) as 结余数量, CCur(商品清单.进货价) AS 库存单价, CCur(商品清单.进货价*库存数量) AS 库存金额 FROM 商品清单  "
            DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            rowcount()
            ' ChangeColumn runs before addcombox because addcombox lists only visible columns and
            ' reads the 品名 header, which ChangeColumn may have hidden or renamed.
            ChangeColumn("库存查询", DataGridView5)
            addcombox()
            ' ChangeSql runs after the grid is bound, so it changes only the text later handed to
            ' the print form, not the rows shown.
            SELECT4 = ChangeSql(SELECT4, "库存查询")

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the search combo with the header texts of visible columns in column index order, not
    ''' display order, and preselects the 品名 column's header. If there is no 品名 column, the indexer
    ''' throws.
    ''' </summary>
    Private Sub addcombox()
        Me.ToolStripComboBox4.Items.Clear()
        Dim i As Integer
        For i = 0 To DataGridView5.ColumnCount - 1
            If DataGridView5.Columns(i).Visible = True Then Me.ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).HeaderText.Trim)
        Next
        Me.ToolStripComboBox4.Text = DataGridView5.Columns("品名").HeaderText
    End Sub
    ''' <summary>
    ''' Reads the 自定义字段对应表 rows for the table whose header differs from the field name. Each header
    ''' text in the SQL is replaced with its field name, so a where clause built from a header
    ''' becomes valid SQL. These are plain substring replaces in reader order, so a header text
    ''' inside a longer word is replaced too. If reading fails, the error dialog shows and Nothing
    ''' is returned.
    ''' </summary>
    Public Function ChangeSql(ByVal replaceStr As String, ByVal Table As String) As String
        Dim objrd As OleDb.OleDbDataReader
        objrd = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & Table & "'and 转换后列名 <> 字段名")
        Try
            While objrd.Read
                Try
                    ' A mapping row that fails, for example on a null value, is skipped and the
                    ' loop goes on.
                    replaceStr = replaceStr.ToString().Replace(objrd.GetValue(1).ToString, objrd.GetValue(0).ToString())
                Catch ex As Exception

                End Try
            End While
            Return replaceStr
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' The reader is closed in Finally on every path, including after the Return above.
            objrd.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sets 库存数量 for every 货号 in 商品清单 to max(期初库存) minus the sum of its 收据明细.数量. Example: 期初库存 50
    ''' with receipt rows of 5 and 8 gives 37. The updates are only queued while the reader is open
    ''' and are sent together through backTrans2 after the loop.
    ''' </summary>
    Public Sub updateStock()
        Dim arr As New ArrayList
        Dim objrd As OleDb.OleDbDataReader
        objrd = objdbole.myrd("SELECT 货号 from 商品清单")
        Try
            Dim total, sql2 As String
            While objrd.Read
                ' 期初库存 is wrapped in max because with GROUP BY every selected column must be
                ' aggregated, and each group is a single 货号.
                sql2 = "SELECT   (max(期初库存)-Sum(收据明细.数量)) as 库存数量"
                sql2 = sql2 + " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) "
                sql2 = sql2 + "   where 收据明细.货号='" & objrd("货号").ToString & "'"
                sql2 = sql2 + " GROUP BY 收据明细.货号"
                total = objdbole.ReturnValue(sql2)
                ' When ReturnValue gives an empty string, for instance when the inner join has no
                ' rows, the stock falls back to the item's 期初库存.
                If total = "" Then
                    total = objdbole.ReturnValue("SELECT 期初库存 from 商品清单   where  货号='" & objrd("货号").ToString & "'")
                End If
                ' The statement is only queued here. Nothing is written until backTrans2 runs
                ' after the loop.
                arr.Add("update 商品清单 set 库存数量='" & total & "' where 货号='" & objrd("货号").ToString & "'")
            End While
            objdbole.backTrans2(arr)
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objrd.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Double-clicking a header stores 是否显示 = '0' for that column under 库存查询 and then reapplies all
    ''' settings, so the column stays hidden on later opens. If mycmd reports failure, the grid is
    ''' left as it is.
    ''' </summary>
    Private Sub DataGridView5_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.ColumnHeaderMouseDoubleClick
        Dim sql$
        sql = "update  自定义字段对应表 set 是否显示='0'   where  表名='库存查询' and 字段名='" & DataGridView5.Columns(e.ColumnIndex).Name.ToString() & "'"
        If objdbole.mycmd(sql) Then
            ChangeColumn("库存查询", DataGridView5)
        Else
        End If
    End Sub


    ''' <summary>
    ''' Applies each stored row for the table to the grid column named by 字段名: header text,
    ''' visibility, display order, and width (80 when the stored width is null). A row with no
    ''' matching column, or with values that don't convert, throws in the inner Try and is skipped.
    ''' Settings for the other columns still apply. The declared Object result is never set.
    ''' </summary>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView) As Object
        Dim objrd As OleDb.OleDbDataReader
        objrd = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & Table & "'")
        Try
            While objrd.Read
                Try
                    objdatagridview.Columns(objrd.GetValue(0).ToString()).HeaderText = objrd.GetValue(1)
                    objdatagridview.Columns(objrd.GetValue(0).ToString()).Visible = objrd.GetValue(2)
                    ' Setting DisplayIndex shifts the other columns, so the final order also
                    ' depends on the order the rows come back in.
                    objdatagridview.Columns(objrd.GetValue(0).ToString()).DisplayIndex = objrd.GetValue(3)
                    objdatagridview.Columns(objrd.GetValue(0).ToString()).Width = IIf(IsDBNull(objrd.GetValue(4)), 80, objrd.GetValue(4))
                Catch ex As Exception
                    Continue While
                End Try
            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objrd.Close()
        End Try
    End Function

    ''' <summary>
    ''' The footer labels show the row count and the sums of 期初数量, 销售数量, 结余数量 and 库存金额. Each label's
    ''' text is the running total, converted with CDec and written back on every row.
    ''' </summary>
    Public Sub rowcount()
        Try
            ' One is subtracted for the new-row placeholder that a grid allowing user-added rows
            ' shows.
            ToolStripLabel8.Text = DataGridView5.Rows.Count - 1
            Dim count As Integer = 0

            ToolStripLabel5.Text = 0
            ToolStripLabel2.Text = 0
            ToolStripLabel9.Text = 0
            ToolStripLabel11.Text = 0
            ' A cell value that cannot be added, such as DBNull, raises an exception. The labels
            ' then keep their partial totals and the message is shown.
            For count = 0 To DataGridView5.Rows.Count - 1
                ToolStripLabel5.Text = CDec(ToolStripLabel5.Text) + DataGridView5.Rows(count).Cells("期初数量").Value
                ToolStripLabel2.Text = CDec(ToolStripLabel2.Text) + DataGridView5.Rows(count).Cells("销售数量").Value
                ToolStripLabel9.Text = CDec(ToolStripLabel9.Text) + DataGridView5.Rows(count).Cells("结余数量").Value
                ToolStripLabel11.Text = CDec(ToolStripLabel11.Text) + DataGridView5.Rows(count).Cells("库存金额").Value

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The selected row's 编号 goes to the caller through objbill, along with an OK dialog result.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        objbill = DataGridView5.CurrentRow.Cells("编号").Value.ToString()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling stops the grid's default error dialog for cell values it cannot format or parse.
    ''' </summary>
    Private Sub DataGridView5_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView5.DataError
        e.Cancel = True
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens Frm_zdy on this grid with the 库存查询 settings. On OK, the stored settings are read back
    ''' and applied.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "库存查询"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn("库存查询", DataGridView5)
        End If
    End Sub

    Private Sub DataGridView5_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView5.ColumnDisplayIndexChanged
    End Sub

    ''' <summary>
    ''' Stores each column's current DisplayIndex and Width for 库存查询 as one batch through
    ''' backTrans2. The success message shows whatever backTrans2 returns.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim arr As New ArrayList
            For i = 0 To DataGridView5.Columns.Count - 1
                arr.Add("update 自定义字段对应表 set 字段顺序='" & DataGridView5.Columns.Item(i).DisplayIndex & "',宽度='" & DataGridView5.Columns.Item(i).Width.ToString & "' where 字段名='" & DataGridView5.Columns.Item(i).Name & "' and 表名='库存查询'")
            Next
            objdbole.backTrans2(arr)
            MessageBox.Show("设置成功!")
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Reloads all items with no filter and recomputes the totals. updateStock is not called, so
    ''' 库存数量 stays as last computed. The empty uuu suffix leaves the query unchanged.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Try
            SELECT4 = "SELECT 商品清单.货号, 商品清单.拼音编码, 商品清单.品名, 商品清单.规格, 商品清单.类别, 商品清单.颜色, 商品清单.尺寸, 商品清单.重量, 商品清单.保质期, 商品清单.单位, CCur(期初库存)  as 期初数量, CCur(期初库存 - 库存数量) AS 销售数量, CCur(库存数量) as 结余数量, CCur(商品清单.进货价) AS 库存单价, CCur(商品清单.进货价*库存数量) AS 库存金额 FROM 商品清单  "
            Dim uuu As String = ""
            SELECT4 = SELECT4 + uuu

            DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            rowcount()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the chosen field and the search text, builds a where clause from the combo's header
    ''' text, and rebinds the grid. 货号 is matched exactly; any other field is matched with like and
    ''' % on both sides.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Try

            If ToolStripComboBox4.Text.Trim = "" Then MsgBox("没有选择要查找的项目！") : Exit Sub
            ' The text must equal one of the listed headers, so only a field offered by addcombox
            ' can be searched.
            If Not ToolStripComboBox4.Items.Contains(ToolStripComboBox4.Text.Trim) Then MsgBox("没有选择要查找的项目！") : Exit Sub
            If ToolStripTextBox1.Text.Trim = "" Then MsgBox("没有输入要查找的内容！") : Exit Sub
            Dim str1, str2, str3 As String
            If CheckBox1.Checked = True Then
                If DateTimePicker1.Value.ToString = "" Then MsgBox("没有输入启始日期！") : Exit Sub
                If DateTimePicker2.Value.ToString = "" Then MsgBox("没有输入结束日期！") : Exit Sub
                ' The end date may equal the start date but not be earlier. The dates enter the
                ' clause as ToShortDateString text between # delimiters.
                If DateTimePicker2.Value < DateTimePicker1.Value Then MsgBox("输入启始日期应当小于结束日期！") : Exit Sub

                SELECT4 = "SELECT 商品清单.货号, 商品清单.拼音编码, 商品清单.品名, 商品清单.规格, 商品清单.类别, 商品清单.颜色, 商品清单.尺寸, 商品清单.重量, 商品清单.保质期, 商品清单.单位, CCur(期初库存)  as 期初数量, CCur(期初库存 - 库存数量) AS 销售数量, CCur(库存数量) as 结余数量, CCur(商品清单.进货价) AS 库存单价, CCur(商品清单.进货价*库存数量) AS 库存金额 FROM 商品清单  "
                If ToolStripComboBox4.Text.Trim.ToString() = "货号" Then
                    str1 = " where " & ToolStripComboBox4.Text.Trim & " = '" & ToolStripTextBox1.Text.Trim & "' and 单据日期 >=#" & DateTimePicker1.Value.ToShortDateString & "# and 单据日期<=#" & DateTimePicker2.Value.ToShortDateString & "#"
                Else
                    str1 = " where " & ToolStripComboBox4.Text.Trim & " like '%" & ToolStripTextBox1.Text.Trim & "%' and 单据日期 >=#" & DateTimePicker1.Value.ToShortDateString & "# and 单据日期<=#" & DateTimePicker2.Value.ToShortDateString & "#"
                End If
                DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            Else
                SELECT4 = "SELECT 商品清单.货号, 商品清单.拼音编码, 商品清单.品名, 商品清单.规格, 商品清单.类别, 商品清单.颜色, 商品清单.尺寸, 商品清单.重量, 商品清单.保质期, 商品清单.单位, CCur(期初库存)  as 期初数量, CCur(期初库存 - 库存数量) AS 销售数量, CCur(库存数量) as 结余数量, CCur(商品清单.进货价) AS 库存单价, CCur(商品清单.进货价*库存数量) AS 库存金额 FROM 商品清单  "
                If ToolStripComboBox4.Text.Trim.ToString() = "货号" Then
                    ' Single quotes in the search text are doubled so the literal stays closed,
                    ' e.g. O'Neil becomes O''Neil.
                    str1 = " where " & ToolStripComboBox4.Text.Trim & " ='" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "'"
                Else
                    str1 = " where " & ToolStripComboBox4.Text.Trim & " like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "%'"
                End If
                SELECT4 = SELECT4 + str1
                ' ChangeSql runs after the clause is appended, because the header text in the
                ' clause is what must become the field name.
                SELECT4 = ChangeSql(SELECT4, "库存查询")
                DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView

            End If
            rowcount()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        objdbole.DatagridViewToExcelOrderDisp(DataGridView5)
    End Sub

    ''' <summary>
    ''' Writes the grid's data to fileUrl.xls in the temp folder and opens it with the program the
    ''' shell associates. The old file is deleted first. If the delete fails, for example because
    ''' the file is still open, that is ignored, and the export error is then shown if it fails.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        Dim url$ = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            File.Delete(url)
        Catch

        End Try
        Dim ds As New DataSet
        Try
            Dim OutStr$ = ""

            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), url, "URL")
            Process.Start(url)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' The print form gets the current SELECT4 text, so it reflects the last load or search query,
    ''' not edits or sorting in the grid.
    ''' </summary>
    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        Try
            Frm_printKccc.objcmdstr = SELECT4
            Frm_printKccc.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "库存查询"
        objfrm.dgv = DataGridView5
        If objfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn("库存查询", DataGridView5)
        End If
    End Sub

    ''' <summary>
    ''' Handles TextChanged. For 付款人名称 or 品名 searches, each keystroke queries matching rows into
    ''' DataGridView2 as a suggestion list, shown only when it has rows. Example: typing 12 in 品名
    ''' mode lists items whose 品名, 规格, 货号 or 拼音编码 contains 12.
    ''' </summary>
    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripComboBox4.Text.Trim = "付款人名称" Then

            Dim str As String = "SELECT  单位名称, 姓名    FROM 客户资料 where 客户编号 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 单位名称 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 姓名 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 拼音编码 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%'"
            DataGridView2.DataSource = objdbole.myds(str).Tables(0).DefaultView
            DataGridView2.Visible = True
            DataGridView2.Columns.Item(0).Width = 250
            If DataGridView2.RowCount >= 1 Then
                DataGridView2.Visible = True
            Else
                DataGridView2.Visible = False
            End If
        End If

        ' This branch compares the combo with the literal 品名, while the click handlers compare it
        ' with the 品名 column's current header text.
        If ToolStripComboBox4.Text.Trim = "品名" Then

            Dim str As String = "SELECT  货号,品名, 规格   FROM 商品清单 where 品名 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 规格 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 货号 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%' or 拼音编码 like '%" & ToolStripTextBox1.Text.ToString.Replace("'", "''") & "%'"
            DataGridView2.DataSource = objdbole.myds(str).Tables(0).DefaultView
            DataGridView2.Visible = True
            DataGridView2.Columns.Item(1).Width = 200
            If DataGridView2.RowCount >= 1 Then
                DataGridView2.Visible = True
            Else
                DataGridView2.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the search box shows the unfiltered list for the chosen field, before anything is
    ''' typed.
    ''' </summary>
    Private Sub ToolStripTextBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click
        If ToolStripComboBox4.Text.Trim = "付款人名称" Then

            Dim str As String = "SELECT  单位名称, 姓名    FROM 客户资料  "
            DataGridView2.DataSource = objdbole.myds(str).Tables(0).DefaultView
            DataGridView2.Visible = True
            DataGridView2.Columns.Item(0).Width = 250
            If DataGridView2.RowCount >= 1 Then
                DataGridView2.Visible = True
            Else
                DataGridView2.Visible = False
            End If
        End If

        If ToolStripComboBox4.Text = DataGridView5.Columns("品名").HeaderText Then

            Dim str As String = "SELECT  货号,品名, 规格   FROM 商品清单  "
            DataGridView2.DataSource = objdbole.myds(str).Tables(0).DefaultView
            DataGridView2.Visible = True
            DataGridView2.Columns.Item(1).Width = 200
            If DataGridView2.RowCount >= 1 Then
                DataGridView2.Visible = True
            Else
                DataGridView2.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the picked suggestion's 单位名称 or 品名 into the search box. That assignment fires
    ''' TextChanged, which requeries and may show the list again, so the list is hidden after the
    ''' assignment. Errors such as having no selected row are ignored.
    ''' </summary>
    Private Sub DataGridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.Click
        Try
            If ToolStripComboBox4.Text.Trim = "付款人名称" Then

                If Not DataGridView2.SelectedRows(0).Cells("单位名称").Value Is Nothing Then
                    ToolStripTextBox1.Text = DataGridView2.SelectedRows(0).Cells("单位名称").Value.ToString
                    DataGridView2.Visible = False
                End If
            End If

            If ToolStripComboBox4.Text = DataGridView5.Columns("品名").HeaderText Then
                If Not DataGridView2.SelectedRows(0).Cells("品名").Value Is Nothing Then
                    ToolStripTextBox1.Text = DataGridView2.SelectedRows(0).Cells("品名").Value.ToString
                    DataGridView2.Visible = False
                End If

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clears the search text and hides the suggestion list. Clearing also fires TextChanged, which
    ''' may requery.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ToolStripTextBox1.Text = ""
        DataGridView2.Visible = False
    End Sub

    ''' <summary>
    ''' Draws the 1-based row number right-aligned in the row header, in a rectangle 4 pixels
    ''' narrower than the header so the text stays off the edge.
    ''' </summary>
    Private Sub DataGridView5_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView5.RowPostPaint
        Try

            Dim rowIDX As Rectangle = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView5.RowHeadersWidth - 4, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), DataGridView5.RowHeadersDefaultCellStyle.Font, rowIDX, DataGridView5.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same save of display order and width as ToolStripButton2, but reports whether
    ''' backTrans2 succeeded.
    ''' </summary>
    Private Sub 保存当前列显示顺序_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存当前列显示顺序.Click
        Try
            Dim arr As New ArrayList
            For i = 0 To DataGridView5.Columns.Count - 1
                arr.Add("update 自定义字段对应表 set 字段顺序='" & DataGridView5.Columns.Item(i).DisplayIndex & "',宽度='" & DataGridView5.Columns.Item(i).Width.ToString & "' where 字段名='" & DataGridView5.Columns.Item(i).Name & "' and 表名='库存查询'")
            Next
            If objdbole.backTrans2(arr) Then
                MsgBox("保存成功 ！")
            Else
                MsgBox("保存出错了 ！")
            End If
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Hides the current cell's column with the same stored update as the header double-click. With
    ''' no current cell, the exception is ignored.
    ''' </summary>
    Private Sub 隐藏当前列ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏当前列ToolStripMenuItem.Click
        Try
            Dim sql$
            sql = "update  自定义字段对应表 set 是否显示='0'   where  表名='库存查询' and 字段名='" & DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name.ToString() & "'"
            If objdbole.mycmd(sql) Then
                ChangeColumn("库存查询", DataGridView5)
            Else

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reuses the Frm_zdy settings dialog of ToolStripButton31.
    ''' </summary>
    Private Sub 设置表格列名与显示顺序_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置表格列名与显示顺序.Click
        Call ToolStripButton31_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reuses the temp-file Excel export of ToolStripButton15.
    ''' </summary>
    Private Sub 导出明细数据_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出明细数据.Click
        Call ToolStripButton15_Click(sender, e)
    End Sub
End Class
