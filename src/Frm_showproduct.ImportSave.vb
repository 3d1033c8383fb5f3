' Turns each filled-in row of the import grid DataGridView1 into an INSERT statement for 商品清单 and
' hands the whole list to objdbole.backTrans2 in one call. Column headers become the column list,
' and cell text becomes single-quoted literals escaped by QuoteText. Blank numeric cells get
' defaults. A row missing a required cell stops the save before anything is sent. On success the
' form re-runs ToolStripButton4_Click_1, hides the import grid behind DataGridView5 and rebuilds
' the tree.
Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Try

            Dim i, j As Integer
            Dim sql1, sql2 As String
            ' Statements are only collected here. Nothing reaches the database until every row has
            ' passed the check, so a bad row leaves the table untouched.
            Dim arraylist1 As ArrayList = New ArrayList '设置一个动态数组，存放多个sql语句
            ' Stops one row short of the end. This leaves out the grid's last row, which is the
            ' blank new-row slot when the grid allows adding rows.
            For i = 0 To Me.DataGridView1.Rows.Count - 2
                ' The four required cells are all tested, since And does not short-circuit. A cell
                ' whose Value is Nothing makes ToString throw, and the Catch below reports that as
                ' a message box.
                Dim a1 As Boolean = Me.DataGridView1.Rows(i).Cells("货号").Value.ToString.Trim <> "" _
               And (Me.DataGridView1.Rows(i).Cells("单位").Value.ToString.Trim <> "") _
               And (Me.DataGridView1.Rows(i).Cells("品名").Value.ToString.Trim <> "") _
               And (Me.DataGridView1.Rows(i).Cells("是否赠品").Value.ToString.Trim <> "")
                If a1 Then
                    sql1 = "insert into 商品清单 ("
                    sql2 = " values ("

                    ' Each column before the last appends "header," and "'value',". The last
                    ' column closes both halves with ")". For example, columns 货号, 品名 and 期初库存
                    ' with cells A1, Pen and blank give: insert into 商品清单 (货号,品名,期初库存)  values
                    ' ('A1','Pen','0').
                    For j = 0 To Me.DataGridView1.Columns.Count - 1
                        If j <> Me.DataGridView1.Columns.Count - 1 Then
                            sql1 = sql1 & Me.DataGridView1.Columns(j).HeaderText.Trim & ","
                            Select Case Me.DataGridView1.Columns(j).HeaderText.Trim
                                Case "是否赠品"
                                    ' Only the text "true", compared case-insensitively, is stored
                                    ' as '1'. Any other text, such as "False" or "yes", is stored
                                    ' as '0'.
                                    Dim bl As Boolean = Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "true"
                                    If bl Then
                                        sql2 = sql2 & "'" & "1" & "',"
                                    Else
                                        sql2 = sql2 & "'" & "0" & "',"
                                    End If
                                Case "上货时间"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim.ToLower = "" Then
                                        ' A blank arrival time is filled with the current moment,
                                        ' formatted by Now.ToString in the current culture's date
                                        ' format.
                                        sql2 = sql2 & "'" & Now.ToString & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                ' For this and the following numeric columns, a blank cell is
                                ' written as '0' so that every column in the column list still
                                ' gets a value.
                                Case "税率"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "库存数量"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "进货价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "销售价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "最低售价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "最高售价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "含税售价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "会员价"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        sql2 = sql2 & "'" & "0" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case "折扣"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then
                                        ' A blank discount defaults to 100 rather than 0.
                                        sql2 = sql2 & "'" & "100" & "',"
                                    Else
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                                    End If
                                Case Else
                                    sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "',"
                            End Select
                        Else
                            ' The 期初库存 default of '0' applies only when that header is the last
                            ' column. In any other position the column falls to Case Else above,
                            ' and a blank cell goes in as ''.
                            Select Case Me.DataGridView1.Columns(j).HeaderText.Trim
                                Case "期初库存"
                                    If Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim = "" Then

                                        sql1 = sql1 & Me.DataGridView1.Columns(j).HeaderText.Trim & ") "
                                        sql2 = sql2 & "'" & "0" & "')"
                                    Else
                                        sql1 = sql1 & Me.DataGridView1.Columns(j).HeaderText.Trim & ") "
                                        sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "')"
                                    End If
                                Case Else
                                    sql1 = sql1 & Me.DataGridView1.Columns(j).HeaderText.Trim & ") "
                                    sql2 = sql2 & "'" & QuoteText(Me.DataGridView1.Rows(i).Cells(j).Value.ToString.Trim) & "')"
                            End Select
                        End If
                    Next
                    ' The column half and the values half are joined into one statement per valid
                    ' row. Rows are kept in grid order.
                    arraylist1.Add(sql1 & sql2)
                Else
                    ' Row numbers shown to the user are 1-based. The offending row is painted red,
                    ' selected and scrolled into view before the handler returns without saving.
                    MsgBox("第 " & (i + 1).ToString & " 行数据填写不正确,请检查货号，品名，单位,是否赠品是否填写！")
                    Me.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    Me.DataGridView1.Rows(i).Selected = True
                    Me.DataGridView1.FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
            ' The whole batch is handed over in one call, and its Boolean result alone picks the
            ' success or failure branch.
            Dim bl1 As Boolean = objdbole.backTrans2(arraylist1)
            If bl1 Then
                MsgBox("追加数据成功!")
                ' Calls the other toolbar handler with the same sender and e. Then it swaps the
                ' visible grids and calls CreateTree, so the form switches from the import grid
                ' back to the DataGridView5 view after a successful save.
                ToolStripButton4_Click_1(sender, e)
                Me.DataGridView1.Visible = False
                Me.DataGridView5.Visible = True
                CreateTree()
            Else
                ' Err.Description reflects only the legacy Err object, not the Boolean result from
                ' backTrans2.
                MsgBox("保存失败！" & Err.Description, MsgBoxStyle.Critical, "System Error!")
            End If


        Catch ex As Exception
            ' Any exception raised while building the statements or saving them ends here, shown
            ' only as its message.
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text stays inside one quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function
End Class
