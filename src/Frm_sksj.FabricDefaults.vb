' Manages the line-item grid DataGridView5 on this form and its column layout. When a 品名 is
' entered, the row gets default quantity, prices, discount and tax, its amounts are recomputed,
' and a number from GetNum becomes its 货号 if InsertMXbilltmp accepts it. Blank cells are then
' filled. Edit events turn cell values into text before editing and run cellTranData afterwards,
' putting that off while a new row is not yet committed. Two functions read per-table header text,
' visibility, width and, in ChangeColumn5, order from 自定义字段对应表 through objdb.
Imports System.Data.OleDb

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column fields for 备注5 to 备注10; the code below reaches these cells by column name
    ''' strings, not through these fields.
    ''' </summary>
    Friend WithEvents 备注5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注10 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Only runs when the current cell is in the 品名 column and holds text; a Nothing or empty 品名
    ''' compares equal to "" in Visual Basic, so nothing happens.
    ''' </summary>
    Private Sub samehuoHaoNoSamePingMingshulian()
        Try
            If Me.DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And Me.DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' 平方数 is kept if the user already gave one; only a Nothing or blank cell falls
                ' back to 1.
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                    Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                ElseIf Me.DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                    Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                End If
                ' The remaining price fields are reset every time, so a changed 品名 wipes earlier
                ' prices, tax and discount for the row.
                Me.DataGridView5.CurrentRow.Cells("数量").Value = 1
                Me.DataGridView5.CurrentRow.Cells("单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                Me.DataGridView5.CurrentRow.Cells("折扣").Value = 100
                Me.DataGridView5.CurrentRow.Cells("税率").Value = 0
                Me.DataGridView5.CurrentRow.Cells("让利").Value = 0
                ' The cells were just given numbers, so neither is DBNull and the calculation
                ' runs.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        ' With the defaults and 平方数 2.5: 总平方数 = 1 × 2.5 = 2.5, while 金额, 加工金额, 税额
                        ' and 总金额 all come out 0.
                        Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                        ' 税率 is a percentage: 金额 100, 加工金额 20, 其它费用 0 and 税率 13 give 税额 (120 × 13)
                        ' / 100 = 15.6.
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        ' 折扣 is also a percentage with 100 meaning no discount: 总金额 135.6, 折扣 90
                        ' and 让利 5 give 122.04 - 5 = 117.04.
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If

                Dim hh As String = GetNum()
                ' 货号 is written only when InsertMXbilltmp reports success; otherwise the row keeps
                ' its old 货号 and blank cells stay blank.
                If InsertMXbilltmp(hh) Then
                    Me.DataGridView5.CurrentRow.Cells("货号").Value = hh
                    Call newRowsIsNothingSetValueshulian()
                End If
            End If
        Catch ex As Exception
            ' Any other error, such as no current cell, is shown to the user and the method stops.
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Only cells that are Nothing are filled; DBNull or existing values stay. Text columns get ""
    ''' and 备注1 to 备注10 and 重量 get the string "0", not a number.
    ''' </summary>
    Private Sub newRowsIsNothingSetValueshulian()
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注").Value = ""
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注1").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注1").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注2").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注2").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注3").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注3").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注4").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注4").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注5").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注5").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注6").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注6").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注7").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注7").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注8").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注8").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注9").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注9").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("备注10").Value) Then
            Me.DataGridView5.CurrentRow.Cells("备注10").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("规格").Value) Then
            Me.DataGridView5.CurrentRow.Cells("规格").Value = ""
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("单位").Value) Then
            Me.DataGridView5.CurrentRow.Cells("单位").Value = ""
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("重量").Value) Then
            Me.DataGridView5.CurrentRow.Cells("重量").Value = "0"
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("批次").Value) Then
            Me.DataGridView5.CurrentRow.Cells("批次").Value = ""
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("颜色").Value) Then
            Me.DataGridView5.CurrentRow.Cells("颜色").Value = ""
        End If
        If IsNothing(Me.DataGridView5.CurrentRow.Cells("条码").Value) Then
            Me.DataGridView5.CurrentRow.Cells("条码").Value = ""
        End If
    End Sub

    Private Sub DataGridView5_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView5.CellBeginEdit
        ' Mono parses an edit with the converter of the value already in the cell: over the whole
        ' numbers the code puts in (数量 1, 单价 0) 1.5 was refused. The edit starts from its text.
        Dim c As DataGridViewCell = Me.DataGridView5(e.ColumnIndex, e.RowIndex)
        ' A Nothing cell is left alone, so an empty cell starts its edit blank.
        If c.Value IsNot Nothing Then c.Value = c.Value.ToString
    End Sub

    Private Sub DataGridView5_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellEndEdit
        ' Mono makes a new line a real row only after this event, and until then its cells read
        ' Nothing: there the calculation runs once the edit is over, on the cell just edited.
        If e.RowIndex = Me.DataGridView5.NewRowIndex Then
            ' Posted to the message queue so it runs after Mono has committed the row.
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 ' If the row is still the placeholder, for example
                                                 ' because the edit was cancelled, there is nothing
                                                 ' to calculate.
                                                 If Me.DataGridView5.Rows(e.RowIndex).IsNewRow Then Exit Sub
                                                 Dim c As DataGridViewCell = Me.DataGridView5.CurrentCell
                                                 ' The edited cell is made current for the rerun and
                                                 ' the user's cell is restored afterwards.
                                                 Me.DataGridView5.CurrentCell = Me.DataGridView5(e.ColumnIndex, e.RowIndex)
                                                 ' The row is no longer the new row, so its index
                                                 ' differs from NewRowIndex and this call goes
                                                 ' straight to the calculation instead of posting
                                                 ' again.
                                                 DataGridView5_CellEndEdit(sender, e)
                                                 Me.DataGridView5.CurrentCell = c
                                             End Sub))
            ' Skips the calculation now, while the new row's cells still read Nothing.
            Exit Sub
        End If
        Try
            Me.cellTranData()

        Catch ex As Exception
            ' Every calculation error ends in this one fixed message and the edit stays.
            MsgBox("出错了！")
        End Try
    End Sub

    Public Function ChangeColumn5(ByVal Table As String, ByVal objdatagridview As DataGridView)
        '自定义字段改变列头的文本
        Dim rd As OleDbDataReader
        ' Single quotes in the table name are doubled to keep the SQL literal intact; rows come
        ' sorted by 字段顺序.
        rd = objdb.myrd("select 字段名,转换后列名,是否显示,字段顺序,宽度 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "' order by 字段顺序")
        Try
            ' Each mapping row targets the column whose Name equals 字段名. A name with no matching
            ' column makes the lookup return Nothing, and the per-row catch skips that row.
            Do While rd.Read
                Try
                    objdatagridview.Columns(rd.GetValue(0).ToString).HeaderText = rd.GetValue(1)
                    objdatagridview.Columns(rd.GetValue(0).ToString).Visible = rd.GetValue(2)
                    ' Setting DisplayIndex in ascending 字段顺序 order lets each later column settle
                    ' after the earlier ones.
                    objdatagridview.Columns(rd.GetValue(0).ToString).DisplayIndex = rd.GetValue(3)
                    ' A DBNull width falls back to 80 pixels.
                    objdatagridview.Columns(rd.GetValue(0).ToString).Width = IIf(IsDBNull(rd.GetValue(4)), 80, rd.GetValue(4))

                Catch ex As Exception
                End Try
            Loop
            ' The grid style is applied after the layout loop finishes.
            Call setdv5style()
        Catch ex As Exception
            ' Failures outside a single row, such as a failed read, go to the ErrorInfo dialog.
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' The reader is closed in every case, freeing the connection objdb handed out.
            rd.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same layout step as ChangeColumn5 but without column order or setdv5style, and with errors
    ''' outside a row silently ignored.
    ''' </summary>
    Public Function ChangeColumn2(ByVal Table As String, ByVal objdatagridview As DataGridView)
        '自定义字段改变列头的文本
        Dim rd As OleDbDataReader
        rd = objdb.myrd("select 字段名,转换后列名,是否显示,宽度 from 自定义字段对应表 where 表名='" & Replace(Table, "'", "''") & "'")
        Try
            Do While rd.Read
                Try
                    objdatagridview.Columns(rd.GetValue(0).ToString).HeaderText = rd.GetValue(1)
                    objdatagridview.Columns(rd.GetValue(0).ToString).Visible = rd.GetValue(2)
                    ' Width is the fourth selected field here, so index 3, still defaulting to 80
                    ' when DBNull.
                    objdatagridview.Columns(rd.GetValue(0).ToString).Width = IIf(IsDBNull(rd.GetValue(3)), 80, rd.GetValue(3))

                Catch ex As Exception
                End Try
            Loop
        Catch ex As Exception

        Finally
            rd.Close()
        End Try
    End Function

End Class
