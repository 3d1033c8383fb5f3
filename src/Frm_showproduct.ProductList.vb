' Loads product records from 商品清单 into a grid, builds a category tree, and lets the user delete
' selected rows or run a contains-search on a chosen column. Load checks permission first. It then
' builds the tree, binds the grid, fills the search-column list and applies saved column settings
' from 自定义字段对应表. All data access goes through objdbole: myrd returns readers, myds returns
' datasets, ReturnValue returns single values and backTrans2 takes a list of statements. After
' each rebinding, ToolStripLabel8 shows the grid's RowCount minus one, so a grid reporting 21 rows
' displays 20.
Imports System.Data.OleDb

Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports FastReport
Imports PrintWin.ExcelTool

Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    Private Sub Frm_kdmb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the permission check fails, the form closes before any query runs.
        If objdbole.CheckPopedom(DataStr.username, "商品资料") = False Then
            Me.Close()
            Exit Sub
        End If
        Me.CreateTree()

        Label5.Text = "正在新增..."
        SELECT4 = "SELECT *  FROM 商品清单 order by 编号 desc"
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        ' The search list holds the columns' names, the database field names that the search query
        ' puts inside brackets (the binding has already renamed the headers).
        ToolStripComboBox4.Items.Clear()
        For i As Integer = 0 To DataGridView5.ColumnCount - 1
            ToolStripComboBox4.Items.Add(DataGridView5.Columns(i).Name.Trim)
        Next
        Me.ChangeColumn("商品资料")
        Me.ChangeColumn("商品资料", DataGridView5)
        Try
            ' Exceptions from this handler are swallowed so that loading still finishes.
            ToolStripButton16_Click(sender, e)
        Catch ex As Exception

        End Try

        ' This text is used directly as a bracketed field name by the search, so it must match a
        ' column name.
        ToolStripComboBox4.Text = "品名"
        txt_pm.Focus()
        Me.ActiveControl = txt_pm
    End Sub

    Private Sub CreateTree()
        ' Clearing first lets a delete rebuild the tree without duplicating categories.
        If TreeView1.Nodes.Count > 0 Then
            TreeView1.Nodes.Clear()
        End If
        TreeView1.Nodes.Add("全部")
        Dim data As OleDbDataReader
        data = objdbole.myrd("select 类别 from 商品清单 group by 类别")
        While data.Read
            ' GROUP BY gives one row per distinct category; blank or whitespace-only categories
            ' get no node.
            If data("类别").ToString.Trim <> "" Then
                TreeView1.Nodes(0).Nodes.Add(data("类别").ToString)
            End If

        End While
        data.Close()
        TreeView1.Nodes(0).ExpandAll()
        ' Counts only the category nodes under 全部, not the root itself.
        ToolStripLabel2.Text = TreeView1.Nodes(0).Nodes.Count.ToString
    End Sub

    ''' <summary>
    ''' For each item number, stock is the opening stock minus the summed receipt quantities. For
    ''' example, opening stock 100 with receipt quantities 30 and 20 gives 50. All updates are
    ''' collected first and passed to backTrans2 once reading ends.
    ''' </summary>
    Sub updateStock()
        Dim cends As New ArrayList

        Dim odr As OleDbDataReader
        odr = objdbole.myrd("SELECT 货号 from 商品清单")
        Try
            While odr.Read
                Dim sqls As String = "SELECT   (max(期初库存)-Sum(收据明细.数量)) as 库存数量"

                sqls = sqls & " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) "
                sqls = sqls & "   where 收据明细.货号='" & Replace(odr("货号").ToString, "'", "''") & "'"
                sqls = sqls & " GROUP BY 收据明细.货号"
                Dim ae As String
                ae = objdbole.ReturnValue(sqls)
                ' An item with no receipt rows produces no joined group, so its opening stock is
                ' stored unchanged.
                If ae = "" Then ae = objdbole.ReturnValue("SELECT 期初库存 from 商品清单   where  货号='" & Replace(odr("货号").ToString, "'", "''") & "'")

                cends.Add("update 商品清单 set 库存数量='" & Replace(ae, "'", "''") & "' where 货号='" & Replace(odr("货号").ToString, "'", "''") & "'")
            End While
            objdbole.backTrans2(cends)
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' The reader is closed in Finally, even when a query or the batch fails.
            odr.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Each mapping row names a grid column by field name. If a column is missing, the lookup
    ''' fails, the error dialog appears and the remaining rows are skipped. The function returns no
    ''' value.
    ''' </summary>
    Public Function ChangeColumn(ByVal Table As String, ByVal objdatagridview As DataGridView)
        Dim objcn As OleDbDataReader
        objcn = objdbole.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "'")
        Try
            While objcn.Read()
                objdatagridview.Columns(objcn.GetValue(0).ToString).HeaderText = objcn.GetValue(1)
                objdatagridview.Columns(objcn.GetValue(0).ToString).Visible = objcn.GetValue(2)
                objdatagridview.Columns(objcn.GetValue(0).ToString).DisplayIndex = objcn.GetValue(3)
                ' A null width falls back to 80.
                objdatagridview.Columns(objcn.GetValue(0).ToString).Width = IIf(IsDBNull(objcn.GetValue(4)), 80, objcn.GetValue(4))

            End While

        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            objcn.Close()
        End Try

    End Function

#Region "商品资料--记录"

    ''' <summary>
    ''' 删除商品资料
    ''' </summary>
    Private Sub ToolStripButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        ' When DataGridView1 is shown, rows are removed only from that grid, with no confirmation
        ' and no database statement.
        If DataGridView1.Visible = True Then
            Try
                Dim arr As New ArrayList
                ' Rows are removed from the last selected entry backward, so removals do not shift
                ' the entries still to be visited.
                For i As Integer = DataGridView1.SelectedRows.Count - 1 To 0 Step -1
                    DataGridView1.Rows.RemoveAt(DataGridView1.SelectedRows(i).Index)
                Next
                MsgBox(" 删除成功！")
                Me.CreateTree()
                Exit Sub
            Catch ex As Exception

            End Try
            Exit Sub
        End If
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = MsgBoxResult.No Then Exit Sub
        Try
            Dim ss As String
            Dim arr As New ArrayList
            Try
                For i As Integer = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                    ' Column 0's value is placed unquoted in the statement, so it must be numeric.
                    arr.Add("delete from 商品清单 where 编号=" & DataGridView5.Item(0, DataGridView5.SelectedRows(i).Index).Value.ToString & "")
                Next

                If objdbole.backTrans2(arr) Then
                    MsgBox("删除成功！")
                    ' The reload sorts by 货号, while Load sorts by 编号.
                    ss = "SELECT *  FROM 商品清单 order by 货号 desc"
                    DataGridView5.DataSource = objdbole.myds(ss).Tables(0).DefaultView
                    ToolStripButton16_Click(sender, e)
                    ToolStripLabel8.Text = DataGridView5.RowCount - 1

                Else
                    MsgBox("删除失败！")
                End If

            Catch ex As Exception
                MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")
            Finally

            End Try

        Catch ex As Exception
            MsgBox("删除出错，请检查数据！" & vbCr & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' 查找商品资料
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            Dim mystr As String
            Dim ck As String
            Dim sql2 As String
            If ToolStripComboBox4.Text.Trim = "" Then
                MsgBox("没有选择要查找的项目！")
                Exit Sub
            Else
                If ToolStripTextBox1.Text.Trim = "" Then
                    MsgBox("没有输入要查找的内容！")
                    Exit Sub
                End If
            End If

            sql2 = "SELECT *  FROM 商品清单 "
            ' Closing brackets in the column name and quotes in the text are doubled, and the text
            ' is wrapped in %. For example, column 品名 and text 苹果 give where [品名] like '%苹果%'.
            mystr = " where [" & ToolStripComboBox4.Text.Trim.Replace("]", "]]") & "] like '%" & ToolStripTextBox1.Text.Trim.Replace("'", "''") & "%'"
            sql2 = sql2 & mystr
            sql2 = sql2 & " order by 货号 desc"

            ck = sql2
            DataGridView5.DataSource = objdbole.myds(ck).Tables(0).DefaultView
            ToolStripLabel8.Text = DataGridView5.RowCount - 1
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")
        End Try
    End Sub
#End Region

End Class
