' Adds type-ahead product lookup to the receipt detail grid DataGridView5. When a cell in column
' 0, 1, 2 or 5 starts editing, DataGridView5_EditingControlShowing attaches key and text-change
' handlers to the editing control once. Typing in column 0 searches 商品清单 and shows the matches in
' DataGridView2 inside Panel1, while typing in column 1 or 2 fills ListBox1 with distinct names or
' specs, and listboxLocal places that list under the cell. Down moves focus into the popup, and
' Return closes it or, when exactly one product matches, hands that product to additem. EditCell,
' searcher and the m_EventAdd flags are the state these handlers share.
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports PrintWin.databaseOle

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds DataGridView3, the recent-price popup that DataGridView3_CellClick places over the
    ''' edited cell.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Declared as a ListView despite its name; it is the suggestion popup for the name and spec
    ''' columns and is replaced by the result of objdb.CreatListView on each search.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Editing control of the cell in DataGridView5 currently being edited; set in
    ''' DataGridView5_EditingControlShowing and read by the text-change handlers to get the typed
    ''' text.
    ''' </summary>
    Public EditCell As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Last text typed into the edited cell, used to build the LIKE filters of each search.
    ''' </summary>
    Private searcher As String

    Private Sub ToolStripButton19_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton19.Click
        ' If objdb.CheckPopedom returns False for the current user and "模板", the template dialog
        ' is not opened at all.
        Dim p = objdb.CheckPopedom(DataStr.username, "模板")
        If p = False Then Exit Sub
        Dim openfrm As New Frm_mb_sksj
        If openfrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' After the template dialog closes with OK, the template combo is rebuilt so that it
            ' shows any added, renamed or hidden templates.
            objpic4show = False
            PictureBox4.Visible = False
            Com_mb.Items.Clear()
            Dim rd As OleDb.OleDbDataReader
            ' Only templates with 是否显示='1' are listed, sorted by name.
            rd = objdb.myrd("SELECT 模板名称  FROM 收款收据模板 where 是否显示='1' order by 模板名称")
            Do While rd.Read
                Com_mb.Items.Add(rd.Item("模板名称"))
            Loop
            rd.Close()
            ' Preselects the first template that is both marked default and shown.
            Com_mb.SelectedItem = objdb.ReturnValue("SELECT top 1 模板名称  FROM 收款收据模板 where 是否默认='1' and 是否显示='1'")

        End If

    End Sub

    Private Sub DataGridView5_ColumnDisplayIndexChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView5.ColumnDisplayIndexChanged

    End Sub

    ''' <summary>
    ''' Handled by both the toolbar button and the 设置商品单价取值 menu item; the dialog is given "2" in
    ''' objint.
    ''' </summary>
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click, 设置商品单价取值.Click
        Dim dlg As New Frm_systemconfig
        dlg.objint = "2"
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try


            Catch ex As Exception


            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when both values equal the primary screen's bounds; for a 1920x1080
    ''' screen, (1920, 1080) gives True and (1920, 1200) fails at the height check.
    ''' </summary>
    Public Function CheckRez(ByVal pixelWidth As Long, ByVal pixelHeight As Long) As Boolean
        Dim wWidth As Long
        Dim wHeight As Long
        wWidth = pixelWidth
        wHeight = pixelHeight
        '判断是否符合屏幕分辨率 
        If (wWidth <> Screen.PrimaryScreen.Bounds.Width) Then
            Return False
        ElseIf (wHeight <> Screen.PrimaryScreen.Bounds.Height) Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Takes no event arguments, so it runs only when called directly; for column 0 it opens Panel1
    ''' with the full product list, newest 编号 first.
    ''' </summary>
    Private Sub DataGridView5_CellClick()
        If DataGridView5.CurrentCell.ColumnIndex = 0 Then
            If DataGridView5.CurrentRow.Index < 16 Then
                Panel1.Visible = True
                ' The panel's top-left corner is taken from the current cell's displayed
                ' rectangle, shifted by the grid's own location and 25 pixels down so that it
                ' opens below the cell.
                Panel1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                Panel1.Top = 25 + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            Else
                Panel1.Visible = True
                ' From row 16 onward, the panel is aligned to column 0 and placed relative to the
                ' row eight above the current one, so it opens higher up; for row 20, the top
                ' comes from row 12.
                Panel1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(0, 2, True).Left
                Panel1.Top = 25 + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(0, DataGridView5.CurrentCell.RowIndex - 8, True).Top
            End If

            DataGridView2.RowHeadersVisible = False
            DataGridView2.ScrollBars = Windows.Forms.ScrollBars.Both
            DataGridView2.AllowUserToAddRows = False

            Try
                Dim sql As String
                ' Selects every product without a filter; the column order here fixes the
                ' positions that the width settings below use.
                sql = "select 编号,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次,许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价,销售价, 自定义1, 自定义2, 自定义3,自定义4, 自定义5, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量,款号, 是否赠品, 品牌 from 商品清单  order by 编号 desc"
                DataGridView2.DataSource = objdb.myds(sql).Tables(0).DefaultView
                Panel1.Visible = True

                ' The panel stays open only when at least one product was returned.
                If DataGridView2.RowCount > 0 Then
                    Panel1.Visible = True
                Else
                    Panel1.Visible = False

                End If
                ' Widths are set by position, so changing the SELECT column order changes which
                ' columns get them.
                DataGridView2.Columns(0).Width = 60
                DataGridView2.Columns(1).Width = 140
                DataGridView2.Columns(2).Width = 60
                DataGridView2.Columns(3).Width = 80
                DataGridView2.Columns(4).Width = 140
                DataGridView2.Columns(5).Width = 100
                DataGridView2.Columns(6).Width = 60
                DataGridView2.Columns(7).Width = 80
                ' ChangeColumn5 is called on both the success path and the catch path, so it runs
                ' even when the query or the width settings throw.
                ChangeColumn5("送货单商品明细", DataGridView2)
            Catch ex As Exception
                ChangeColumn5("送货单商品明细", DataGridView2)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Takes no event arguments; when the current cell of DataGridView5 is in column 7, it opens
    ''' Panel2 with recent prices of that row's item.
    ''' </summary>
    Private Sub DataGridView3_CellClick()
        If DataGridView5.CurrentCell.ColumnIndex = 7 Then
            If DataGridView5.CurrentRow.Index < 16 Then
                Panel2.Visible = True
                Panel2.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                Panel2.Top = 25 + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            Else
                Panel2.Visible = True
                Panel2.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(0, 2, True).Left
                Panel2.Top = 25 + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(0, DataGridView5.CurrentCell.RowIndex - 8, True).Top
            End If

            DataGridView3.RowHeadersVisible = False
            DataGridView3.ScrollBars = Windows.Forms.ScrollBars.Both
            DataGridView3.AllowUserToAddRows = False

            Try
                Dim sql As String

                ' The history query is built only when the row's 货号 cell holds non-blank text.
                If DataGridView5.CurrentRow.Cells("货号").Value <> Nothing Then
                    If DataGridView5.CurrentRow.Cells("货号").Value.ToString.Trim <> "" Then
                        ' The UNION joins the two latest detail lines of this item for the payer
                        ' in txt_fkrmc with the two latest for all other payers, giving at most
                        ' four rows; if the payer bought it three times and others five times, the
                        ' result is 2 + 2 = 4 rows ordered by detail 编号, newest first.
                        sql = "(SELECT TOP 2 收据明细.编号,收款收据.单据日期,   收款收据.付款人名称,  收据明细.单价"
                        sql = sql & " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号"
                        ' Single quotes in the payer name and item code are doubled so that they
                        ' stay inside the SQL string literals.
                        sql = sql & "  WHERE 收款收据.付款人名称='" & txt_fkrmc.Text.Trim.Replace("'", "''") & "' and 收据明细.货号 ='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Trim.Replace("'", "''") & "'"
                        sql = sql & " ORDER BY  收据明细.编号 DESC)"
                        sql = sql & "   UNION "
                        sql = sql & " (SELECT TOP  2 收据明细.编号,收款收据.单据日期,  收款收据.付款人名称,   收据明细.单价"
                        sql = sql & " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号"
                        sql = sql & " WHERE 收款收据.付款人名称<>'" & txt_fkrmc.Text.Trim.Replace("'", "''") & "'  and 收据明细.货号 ='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Trim.Replace("'", "''") & "'"
                        sql = sql & " ORDER BY  收据明细.编号 DESC)"
                        sql = sql & " ORDER BY  收据明细.编号 DESC,收款收据.付款人名称 "

                        DataGridView3.DataSource = objdb.myds(sql).Tables(0).DefaultView
                        Panel2.Visible = True

                        If DataGridView3.RowCount > 0 Then
                            Panel2.Visible = True
                        Else
                            Panel2.Visible = False
                        End If
                        ' Column 0 holds the detail 编号, which is needed only for sorting, so it is
                        ' hidden and the other three columns are given display headers.
                        DataGridView3.Columns(0).Width = 60
                        DataGridView3.Columns(0).Visible = False
                        DataGridView3.Columns(1).HeaderText = "成交时间"
                        DataGridView3.Columns(1).Width = 140
                        DataGridView3.Columns(2).HeaderText = "客户名称"
                        DataGridView3.Columns(2).Width = 160

                        DataGridView3.Columns(3).HeaderText = "成交价格"
                    End If
                End If

            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' One flag per column type makes sure that each set of handlers is attached only once, even
    ''' though EditingControlShowing fires each time a cell starts editing.
    ''' </summary>
    Private m_EventAdded As Boolean

    Private m_EventAddpm As Boolean
    Private m_EventAddgg As Boolean
    Private m_EventAddsl As Boolean
    ''' <summary>
    ''' Because the grid can reuse one text editing control for all of its text columns, handlers
    ''' added for one column also fire while another column is edited, and that is why every handler
    ''' first checks the current column index.
    ''' </summary>
    Private Sub DataGridView5_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView5.EditingControlShowing
        ' A suggestion list left open by a previous cell is hidden whenever editing starts.
        ListBox1.Visible = False
        If DataGridView5.CurrentCell.ColumnIndex = 0 Then

            ' DirectCast throws if the column's editor is not a text box editing control.
            EditCell = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            If Not m_EventAdded Then

                ' For column 0, key presses go to Cells_KeyPress and text changes go to
                ' Cells_KeyDown, the product-grid search.
                AddHandler EditCell.PreviewKeyDown, New PreviewKeyDownEventHandler(AddressOf Cells_KeyPress)
                AddHandler EditCell.TextChanged, New EventHandler(AddressOf Cells_KeyDown)
                m_EventAdded = True
            End If
        End If

        If DataGridView5.CurrentCell.ColumnIndex = 1 Then

            EditCell = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            If Not m_EventAddpm Then

                AddHandler EditCell.PreviewKeyDown, New PreviewKeyDownEventHandler(AddressOf Cells_KeyPresspm)
                AddHandler EditCell.TextChanged, New EventHandler(AddressOf Cells_KeyDownPM)
                m_EventAddpm = True
            End If
        End If

        If DataGridView5.CurrentCell.ColumnIndex = 2 Then

            EditCell = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            If Not m_EventAddgg Then

                AddHandler EditCell.PreviewKeyDown, New PreviewKeyDownEventHandler(AddressOf Cells_KeyPressGG)
                AddHandler EditCell.TextChanged, New EventHandler(AddressOf Cells_KeyDownGG)
                m_EventAddgg = True
            End If
        End If

        ' Column 5 gets only the Tab handling and no type-ahead search.
        If DataGridView5.CurrentCell.ColumnIndex = 5 Then

            EditCell = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            If Not m_EventAddsl Then

                AddHandler EditCell.PreviewKeyDown, New PreviewKeyDownEventHandler(AddressOf Cells_KeyPresssl)

                m_EventAddsl = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs on every text change of the editor: the typed text is matched as a substring of 货号, 条码,
    ''' 规格, 拼音编码 or 品名, so typing "ab" filters with LIKE '%ab%', and an empty text matches every
    ''' product.
    ''' </summary>
    Private Sub Cells_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataGridView5.CurrentCell.ColumnIndex = 0 Then

            Try
                Dim sql As String
                searcher = EditCell.Text
                sql = "select 编号,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次,许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价,销售价, 自定义1, 自定义2, 自定义3,自定义4, 自定义5, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量,款号, 是否赠品, 品牌  from 商品清单 where 货号 like '%" & searcher.Replace("'", "''") & "%' or 条码 like '%" & searcher.Replace("'", "''") & "%' or 规格 like '%" & searcher.Replace("'", "''") & "%' or 拼音编码 like '%" & searcher.Replace("'", "''") & "%' or 品名 like '%" & searcher.Replace("'", "''") & "%' order by 编号 desc"
                DataGridView2.DataSource = objdb.myds(sql).Tables(0).DefaultView
                Panel1.Visible = True
                If DataGridView2.RowCount > 0 Then
                    Panel1.Visible = True
                Else
                    Panel1.Visible = False
                End If
                ' These widths differ from the ones set in DataGridView5_CellClick for the same
                ' grid.
                DataGridView2.Columns(0).Width = 60
                DataGridView2.Columns(1).Width = 60
                DataGridView2.Columns(2).Width = 140
                DataGridView2.Columns(3).Width = 100
                DataGridView2.Columns(4).Width = 80
                DataGridView2.Columns(5).Width = 80
                DataGridView2.Columns(6).Width = 80
                DataGridView2.Columns(7).Width = 80
                ChangeColumn5("送货单商品明细", DataGridView2)

            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' On Tab in column 5, copies the row's 单价 text into the 数量 cell by typing it through SendKeys,
    ''' then selects 单价 and sends Ctrl+A.
    ''' </summary>
    Private Sub Cells_KeyPresssl(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If DataGridView5.CurrentCell.ColumnIndex = 5 Then
            Try
                If e.KeyCode.ToString = "Tab" Then
                    If DataGridView5.CurrentCell.ColumnIndex = 5 Then
                        Try
                            Dim pp As String
                            ' A null 单价 makes ToString throw; the inner catch ends the Tab
                            ' handling without moving the cell.
                            pp = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("单价").Value.ToString
                            DataGridView5.CurrentCell = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("数量")
                            DataGridView5.BeginEdit(True)
                            ' SendKeys.Send does not wait for the keys to be processed, so they
                            ' reach whichever control has focus after this handler returns, which
                            ' is the editor opened by BeginEdit.
                            SendKeys.Send(pp)
                            DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("单价").Selected = True
                            SendKeys.Send("^{a}")
                        Catch ex As Exception

                        End Try


                    End If
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub
    Private Sub Cells_KeyPressdj(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

    End Sub
    ''' <summary>
    ''' Places ListBox1 one row-height below the current cell and makes it as wide as the cell's
    ''' column; Panel1 is hidden first so that the two popups never show at the same time.
    ''' </summary>
    Private Sub listboxLocal()
        Try
            Panel1.Visible = False

            If DataGridView5.CurrentRow.Index < 16 Then
                ListBox1.Visible = True
                ListBox1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                ListBox1.Top = DataGridView5.Rows(0).Height + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            Else
                ListBox1.Visible = True
                ListBox1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                ListBox1.Top = DataGridView5.Rows(0).Height + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            End If

            ListBox1.Width = DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Width

            ' An empty list is hidden; otherwise the height grows with the item count, so with a
            ' header height of 25, five items give 125 pixels and two items give 25 × 2 + 40 = 90
            ' pixels, the extra 40 keeping short lists readable.
            If ListBox1.Items.Count > 0 Then
                ListBox1.Visible = True
                ListBox1.Scrollable = True
                ListBox1.View = View.List
                If ListBox1.Items.Count > 3 Then
                    ListBox1.Height = DataGridView5.ColumnHeadersHeight * ListBox1.Items.Count
                Else
                    ListBox1.Height = DataGridView5.ColumnHeadersHeight * ListBox1.Items.Count + 40
                End If
            Else
                ListBox1.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' In column 1, Down moves focus into the suggestion list and sends one more Down so that an
    ''' item is highlighted, and Return closes the list and returns focus to the grid.
    ''' </summary>
    Private Sub Cells_KeyPresspm(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If DataGridView5.CurrentCell.ColumnIndex = 1 Then
            Try

                If e.KeyCode.ToString() = "Down" Then
                    ListBox1.Focus()
                    SendKeys.Send("{Down}")
                End If
                If e.KeyCode.ToString = "Return" Then
                    ListBox1.Visible = False
                    DataGridView5.Focus()
                End If
            Catch ex As Exception
            End Try
            ' listboxLocal runs after every key, so the list is placed under the cell again.
            listboxLocal()
        End If
    End Sub
    ''' <summary>
    ''' On a text change in column 1, lists distinct product names whose 品名 or 拼音编码 contains the
    ''' typed text, using the largest 编号 of each name as the item value.
    ''' </summary>
    Private Sub Cells_KeyDownPM(ByVal sender As Object, ByVal e As System.EventArgs)

        If DataGridView5.CurrentCell.ColumnIndex <> 1 Then

            ListBox1.Visible = False
        Else
            ListBox1.Visible = False

            Try
                ListBox1.Items.Clear()
                searcher = EditCell.Text

                Dim sql As String = "select max(编号) as 编号,  品名  from 商品清单 where 品名 like '%" & searcher.Replace("'", "''") & "%' or 拼音编码 like '%" & searcher.Replace("'", "''") & "%' group by 品名 "
                ' The ListView returned by CreatListView replaces ListBox1, with 品名 as display
                ' text and 编号 as value.
                ListBox1 = objdb.CreatListView(ListBox1, sql, "品名", "编号")
                ListBox1.Visible = True
                If ListBox1.Items.Count > 0 Then
                    ListBox1.Visible = True
                Else
                    ListBox1.Visible = False

                End If
            Catch ex As Exception
            End Try
            listboxLocal()
        End If
    End Sub


    ''' <summary>
    ''' Same key handling as Cells_KeyPresspm, but for the spec column 2.
    ''' </summary>
    Private Sub Cells_KeyPressGG(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If DataGridView5.CurrentCell.ColumnIndex = 2 Then
            Try

                If e.KeyCode.ToString() = "Down" Then
                    ListBox1.Focus()
                    SendKeys.Send("{Down}")
                End If
                If e.KeyCode.ToString = "Return" Then
                    ListBox1.Visible = False
                    DataGridView5.Focus()
                End If
            Catch ex As Exception
            End Try
            listboxLocal()
        End If
    End Sub

    ''' <summary>
    ''' Spec suggestions come from 收据明细 rather than from the product list, so only specs that
    ''' already appear on receipt lines are offered, each once, with its largest detail 编号.
    ''' </summary>
    Private Sub Cells_KeyDownGG(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataGridView5.CurrentCell.ColumnIndex <> 2 Then Exit Sub

        ListBox1.Visible = False
        Try
            ListBox1.Items.Clear()
            searcher = EditCell.Text

            Dim sql As String = "select max(编号) as 编号,  规格  from 收据明细 where 规格 like '%" & searcher.Replace("'", "''") & "%'   group by 规格 "
            ListBox1 = objdb.CreatListView(ListBox1, sql, "规格", "编号")
            ListBox1.Visible = True
            If ListBox1.Items.Count > 0 Then
                ListBox1.Visible = True
            Else
                ListBox1.Visible = False

            End If
        Catch ex As Exception
        End Try
        listboxLocal()
    End Sub


    ''' <summary>
    ''' In column 0, Down moves focus into the product grid and sends a Down to select a row; Return
    ''' moves focus there as well and, when exactly one product is listed, stores its 货号 in
    ''' selectint and calls additem(False) before focus goes back to DataGridView5.
    ''' </summary>
    Private Sub Cells_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If DataGridView5.CurrentCell.ColumnIndex = 0 Then
            ' Column formatting of the product grid is applied before any key is handled.
            ChangeColumn5("送货单商品明细", DataGridView2)
            Try

                If e.KeyCode.ToString() = "Down" Then
                    DataGridView2.Focus()
                    SendKeys.Send("{Down}")
                End If
                If e.KeyCode.ToString = "Return" Then
                    DataGridView2.Focus()
                    If DataGridView2.RowCount = 1 Then
                        selectint = DataGridView2.Rows(0).Cells("货号").Value.ToString
                        Try
                        Catch ex As Exception

                        End Try

                        additem(False)


                        DataGridView5.Focus()
                    End If
                    ' With zero or several matches, focus stays in DataGridView2 so that the user
                    ' can pick a row.
                    Return
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Opens the same settings dialog as ToolStripButton20 but with objint "12"; handled by both
    ''' the toolbar button and the 设置输金额求单价或数量 menu item.
    ''' </summary>
    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click, 设置输金额求单价或数量.Click
        Dim dlg As New Frm_systemconfig
        dlg.objint = "12"
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try


            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The product popup closes once focus leaves its grid.
    ''' </summary>
    Private Sub DataGridView2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.Leave
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking PictureBox1 also closes the product popup.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Shows ListBox1 under the current cell, filled from the given query with the given text and
    ''' value fields, but only for columns 1, 2, 3 and 17 to 25; for any other column it just hides
    ''' the list.
    ''' </summary>
    Private Sub CellClick(ByVal sql As String, ByVal text As String, ByVal value As String)


        If DataGridView5.CurrentCell.ColumnIndex = 1 Or DataGridView5.CurrentCell.ColumnIndex = 2 Or DataGridView5.CurrentCell.ColumnIndex = 3 Or DataGridView5.CurrentCell.ColumnIndex = 17 Or DataGridView5.CurrentCell.ColumnIndex = 23 Or DataGridView5.CurrentCell.ColumnIndex = 24 Or DataGridView5.CurrentCell.ColumnIndex = 25 Or DataGridView5.CurrentCell.ColumnIndex = 18 Or DataGridView5.CurrentCell.ColumnIndex = 19 Or DataGridView5.CurrentCell.ColumnIndex = 20 Or DataGridView5.CurrentCell.ColumnIndex = 21 Or DataGridView5.CurrentCell.ColumnIndex = 22 Then


            If DataGridView5.CurrentRow.Index < 16 Then
                ListBox1.Visible = True
                ListBox1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                ListBox1.Top = DataGridView5.Rows(0).Height + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            Else
                ListBox1.Visible = True
                ListBox1.Left = DataGridView5.Location.X + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Left
                ListBox1.Top = DataGridView5.Rows(0).Height + DataGridView5.Location.Y + DataGridView5.GetCellDisplayRectangle(DataGridView5.CurrentCell.ColumnIndex, DataGridView5.CurrentCell.RowIndex, True).Top
            End If
            Try
                ListBox1.Items.Clear()
                ' An "ss" column is added before filling, and later sized to the full list width
                ' so that each entry uses the whole popup.
                ListBox1.Columns.Add("ss")
                ListBox1 = objdb.CreatListView(ListBox1, sql, text, value)
                ListBox1.Visible = True
                If ListBox1.Items.Count > 0 Then
                    ListBox1.Visible = True
                    ListBox1.Columns(0).Width = ListBox1.Width
                    ListBox1.Scrollable = True
                    ListBox1.View = View.List
                    ' Uses the same height rule as listboxLocal: header height times item count,
                    ' plus 40 pixels for three or fewer items.
                    If ListBox1.Items.Count > 3 Then
                        ListBox1.Height = DataGridView5.ColumnHeadersHeight * ListBox1.Items.Count
                    Else
                        ListBox1.Height = DataGridView5.ColumnHeadersHeight * ListBox1.Items.Count + 40
                    End If
                Else
                    ListBox1.Visible = False
                End If
            Catch ex As Exception

            End Try


        Else
            ListBox1.Visible = False

        End If
    End Sub
End Class
