' Keeps the money and area columns of the current DataGridView5 row consistent after a cell edit,
' recomputing from whichever column was changed. When a 品名 or 单位 is entered, it looks up the 货号 in
' 商品清单 through objdb. For a code not found there, it fills default quantity and prices, takes a
' code from GetNum if none was typed, and passes the code to InsertMXbilltmp. A 规格 text such as
' 2*3 is multiplied out into 平方数 when setting 16 in 系统配置 allows it. Numeric edits then run either
' a forward chain (金额, 加工金额, 税额, 总金额, 折后金额) or a reverse step that derives 数量, 单价, 平方数 or 加工单价
' from an entered total, with settings 12 and 26 choosing how 金额 and the two 备注 columns are used,
' and most paths end in rowcount.
Partial Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run while DataGridView5 has a current cell and row. The four leading blocks swallow a
    ''' missing one in their empty Catch, but the IsNumeric test after 自动跳转 sits outside any Try, so
    ''' a Nothing CurrentCell raises to the caller. Every step rereads CurrentCell and CurrentRow
    ''' instead of caching them, so each recompute chain reads the defaults or area written just
    ''' before it in the same block.
    ''' </summary>
    Private Sub cellTranDataNoPingFangMi()
        ' Each of the first four blocks has its own Try with an empty Catch, so a database error
        ' or a failed conversion in one block is dropped silently and the next block still runs.
        Try
            ' First case: a 品名 edit on a row whose 货号 and 品名 are both filled. Rows with an empty
            ' 货号 are handled by the second block, which generates a code.
            If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And Me.DataGridView5.CurrentRow.Cells.Item("货号").Value <> "" And Me.DataGridView5.CurrentRow.Cells.Item("品名").Value <> "" Then

                ' Apostrophes are doubled before the code goes into the SQL text, so a code A'1 is
                ' sent as 'A''1'. A code already in 商品清单 keeps the row's quantities and prices;
                ' only a 品名 that differs from the stored one calls samehuoHaoNoSamePingMing, and a
                ' matching name leaves the row untouched.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Me.DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") = True Then
                    If Not Me.DataGridView5.CurrentRow.Cells("品名").Value.ToString = objdb.ReturnValue("select 品名 from 商品清单 where 货号='" & Me.DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                        Call samehuoHaoNoSamePingMing()
                    End If
                Else
                    ' A code not in 商品清单 is treated as a new item. 平方数 falls back to 1 only when
                    ' it is Nothing or blank after trimming, so an area already entered, or
                    ' derived earlier from 规格, is kept while the fields below are forced.
                    If IsNothing(Me.DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                        Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    Else
                        If Me.DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                        End If
                    End If
                    ' Quantity 1, prices and fees 0, 折扣 100, and 税率 and 让利 0 are the new-item
                    ' defaults, and they overwrite whatever the user had typed in those cells. 折扣
                    ' is a percentage, so 100 leaves 总金额 unchanged in the 折后金额 formula.
                    Me.DataGridView5.CurrentRow.Cells.Item("数量").Value = 1
                    Me.DataGridView5.CurrentRow.Cells.Item("单价").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("加工单价").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("其它费用").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("折扣").Value = 100
                    Me.DataGridView5.CurrentRow.Cells.Item("税率").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("让利").Value = 0
                    ' The check reads the cells just written, so the chain below runs on the
                    ' defaults: every amount comes out 0 and 总平方数 equals 平方数.
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                        Try

                            ' The forward chain; each line reads cells written by the lines above
                            ' it, so the order must stay. Example: 数量 10, 平方数 1.5, 单价 20, 加工单价 5,
                            ' 其它费用 30, 税率 13, 折扣 90, 让利 10 give 总平方数 15, 金额 200, 加工金额 50, 税额 280 ×
                            ' 13 / 100 = 36.4, 总金额 316.4 and 折后金额 316.4 × 90 / 100 − 10 = 274.76.
                            ' 平方数 feeds only 总平方数; the money columns are priced per 数量.
                            Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                            Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            ' 让利 is subtracted after the percentage discount is applied, not
                            ' before it.
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)


                            ' rowcount runs only when the whole chain succeeded; any conversion
                            ' failure jumps to the empty Catch first and skips it.
                            Call rowcount()
                        Catch ex As Exception

                        End Try
                    End If
                    ' The typed code is passed on as it stands. Only when InsertMXbilltmp returns
                    ' True is it written back to 货号 and newRowsIsNothingSetValue called; a False
                    ' return leaves the row holding the defaults set above.
                    Dim strA As String = Me.DataGridView5.CurrentRow.Cells("货号").Value
                    If InsertMXbilltmp(strA) = True Then
                        Me.DataGridView5.CurrentRow.Cells("货号").Value = strA
                        Call newRowsIsNothingSetValue()
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
        Try
            ' Second case: a 品名 entered while 货号 is empty. The two 品名 cases are split on whether
            ' 货号 is empty.
            If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And Me.DataGridView5.CurrentRow.Cells.Item("货号").Value = "" And Me.DataGridView5.CurrentRow.Cells.Item("品名").Value <> "" Then


                ' Same 平方数 fallback, defaults and chain as the first case.
                If IsNothing(Me.DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                    Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                Else
                    If Me.DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                End If
                Me.DataGridView5.CurrentRow.Cells.Item("数量").Value = 1
                Me.DataGridView5.CurrentRow.Cells.Item("单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells.Item("加工单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells.Item("其它费用").Value = 0
                Me.DataGridView5.CurrentRow.Cells.Item("折扣").Value = 100
                Me.DataGridView5.CurrentRow.Cells.Item("税率").Value = 0
                Me.DataGridView5.CurrentRow.Cells.Item("让利").Value = 0
                If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                    Try

                        Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                        Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)


                        Call rowcount()
                    Catch ex As Exception

                    End Try
                End If
                ' A new code comes from GetNum. It lands in 货号 only if InsertMXbilltmp returns
                ' True, so on False 货号 stays empty and the next 品名 edit on this row comes back to
                ' this block.
                Dim strA As String = GetNum()
                If InsertMXbilltmp(strA) = True Then
                    Me.DataGridView5.CurrentRow.Cells("货号").Value = strA
                    Call newRowsIsNothingSetValue()
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            ' Third case: a 单位 edit on a filled row whose code is not in 商品清单. Convert.ToString
            ' turns Nothing or DBNull into an empty string, where the .ToString used in the first
            ' case would throw. Each such 单位 edit resets 数量 and the prices to the defaults below.
            If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "单位" And Me.DataGridView5.CurrentRow.Cells.Item("货号").Value <> "" And Me.DataGridView5.CurrentRow.Cells.Item("品名").Value <> "" Then
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Convert.ToString(Me.DataGridView5.CurrentRow.Cells("货号").Value).Replace("'", "''") & "'") = False Then


                    If IsNothing(Me.DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                        Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    Else
                        If Me.DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = 1
                        End If
                    End If
                    Me.DataGridView5.CurrentRow.Cells.Item("数量").Value = 1
                    Me.DataGridView5.CurrentRow.Cells.Item("单价").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("加工单价").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("其它费用").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("折扣").Value = 100
                    Me.DataGridView5.CurrentRow.Cells.Item("税率").Value = 0
                    Me.DataGridView5.CurrentRow.Cells.Item("让利").Value = 0
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                        Try

                            Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                            Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)

                            Call rowcount()
                        Catch ex As Exception

                        End Try
                    End If
                    Dim strA As String = Me.DataGridView5.CurrentRow.Cells("货号").Value
                    If InsertMXbilltmp(strA) = True Then
                        Me.DataGridView5.CurrentRow.Cells("货号").Value = strA
                        Call newRowsIsNothingSetValue()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Try

            ' Fourth case: a 规格 text containing * is read as dimensions and multiplied into 平方数.
            ' Trim is late-bound on the cell value, so a non-string value throws into the outer
            ' Catch and only text cells qualify.
            If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And Me.DataGridView5.CurrentCell.Value.Trim.Contains("*") = True Then
                Dim str3 As String = "0"
                ' Setting 16 in 系统配置 switches this on, and 0 jumps straight to 自动跳转. A value that
                ' CDbl cannot read throws into the outer empty Catch, which also ends up at 自动跳转,
                ' so the area is left as it was.
                str3 = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                If CDbl(str3) = 0 Then '不自动计算
                    GoTo 自动跳转
                End If
                Try
                    Dim strA As String
                    ' Unit words and spaces are stripped, not converted, so each factor keeps the
                    ' number as typed. Example: "1200mm * 2.4M" lowers to "1200mm * 2.4m", loses
                    ' mm and then m to give "1200 * 2.4", then its spaces, leaving "1200*2.4" and
                    ' an area of 2880.
                    strA = Me.DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")
                    ' The part count picks how many factors to multiply. Because the text contains
                    ' *, there are at least two parts; seven or more match no Case and leave 平方数
                    ' unchanged. An empty or non-numeric part, as in 2**3, fails the Decimal
                    ' conversion and is swallowed by the Catch below, again keeping the old 平方数.
                    Select Case strA.Split("*").Count.ToString
                        Case Is = "2"
                            Dim A, B, C, D, E As Decimal
                            ' GetValue returns Object; assigning it to a Decimal converts the
                            ' string part under the current culture's number format.
                            A = strA.Split("*").GetValue(0)
                            B = strA.Split("*").GetValue(1)
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = A * B
                        Case Is = "3"
                            Dim A, B, C, D, E As Decimal
                            A = strA.Split("*").GetValue(0)
                            B = strA.Split("*").GetValue(1)
                            C = strA.Split("*").GetValue(2)
                            ' Three factors multiply straight through: 2*3*0.5 gives 3.
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = A * B * C
                        Case Is = "4"
                            Dim A, B, C, D, E As Decimal
                            A = strA.Split("*").GetValue(0)
                            B = strA.Split("*").GetValue(1)
                            C = strA.Split("*").GetValue(2)
                            D = strA.Split("*").GetValue(3)
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = A * B * C * D
                        Case Is = "5"
                            Dim A, B, C, D, E As Decimal
                            A = strA.Split("*").GetValue(0)
                            B = strA.Split("*").GetValue(1)
                            C = strA.Split("*").GetValue(2)
                            D = strA.Split("*").GetValue(3)
                            E = strA.Split("*").GetValue(4)
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = A * B * C * D * E
                        Case Is = "6"
                            ' Six factors is the largest count handled; F is declared only for
                            ' this case.
                            Dim A, B, C, D, E, F As Decimal
                            A = strA.Split("*").GetValue(0)
                            B = strA.Split("*").GetValue(1)
                            C = strA.Split("*").GetValue(2)
                            D = strA.Split("*").GetValue(3)
                            E = strA.Split("*").GetValue(4)
                            F = strA.Split("*").GetValue(5)
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = A * B * C * D * E * F
                    End Select
                Catch ex As Exception

                End Try

                ' The chain reruns so 总平方数 follows the new area, e.g. 数量 4 × 平方数 2880 = 11520. The
                ' money columns are recomputed too, but none of them depends on 平方数.
                If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                    Try

                        Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                        Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)

                        Call rowcount()
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
自动跳转:
        ' Reached on every call, either by falling through the blocks above or by the jump from
        ' setting 16. A non-numeric current cell, such as the 规格 text just handled, goes to the
        ' Else at the end, where only the listed numeric columns raise a message.
        If IsNumeric(Me.DataGridView5.CurrentCell.Value) Then
            Try
                ' Editing 平方数 to a positive number reruns the full chain; rowcount for this case
                ' waits for the end of the Try.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And Me.DataGridView5.CurrentCell.Value > 0 Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then

                        Try
                            Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                            Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception

                        End Try
                    End If
                Else
                    ' A 平方数 of 0 is replaced by 1, while a negative entry matches neither test and
                    ' stays as typed.
                    If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And Me.DataGridView5.CurrentCell.Value = "0" Then
                        Me.DataGridView5.CurrentCell.Value = "1"
                    End If
                End If
                ' Editing 总平方数 works backwards: 平方数 becomes 总平方数 / 数量, so 12 over 数量 4 gives 3. A
                ' 数量 of 0 throws on the division, which is caught here and leaves 平方数 as it was.
                ' The money lines that follow reuse the unchanged 数量 and prices.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "总平方数" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                        Try
                            Me.DataGridView5.CurrentRow.Cells("平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("总平方数").Value) / CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value)
                            Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception

                        End Try
                    End If
                End If
                Try
                    ' With setting 26 not 0, a row whose 备注1 and 备注2 both hold numbers gets 数量 =
                    ' 备注1 − 备注2, e.g. 150 and 30 give 120, and the full chain is rerun on that
                    ' quantity.
                    If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "备注2" Then
                        Dim str1 As String = "0"
                        str1 = objdb.ReturnValue("select 项值 from 系统配置 where 编号=26")
                        If CDbl(str1) = 0 Then
                            ' Jumping to 跳转 skips only the 备注 arithmetic. The column checks after
                            ' the label do not match 备注1 or 备注2, so the call goes on to rowcount.
                            ' A setting that CDbl cannot read lands in the Catch below and reaches
                            ' the same label.
                            GoTo 跳转
                        End If
                        ' If either note is not numeric, 数量 is left alone and nothing is
                        ' recomputed.
                        If IsNumeric(Me.DataGridView5.CurrentRow.Cells.Item("备注1").Value) And IsNumeric(Me.DataGridView5.CurrentRow.Cells.Item("备注2").Value) Then
                            ' Both notes passed IsNumeric, so text such as "150" is converted to a
                            ' number before the late-bound subtraction.
                            Me.DataGridView5.CurrentRow.Cells("数量").Value = Me.DataGridView5.CurrentRow.Cells.Item("备注1").Value - Me.DataGridView5.CurrentRow.Cells.Item("备注2").Value
                            If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                                Try
                                    Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                                    Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                                    Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                                    Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                    Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                                    Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If

                Catch ex As Exception

                End Try
跳转:
                ' An edited 单价 or 数量 runs the forward chain from the top. A failure is swallowed
                ' locally, so rowcount at the end still runs.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Then
                        Try
                            Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                            Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception

                        End Try
                    End If
                End If
                ' An edited 金额 derives the missing factor instead of running the forward chain,
                ' whose 金额 line would overwrite the user's entry.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Then
                    Dim str1 As String = "1"
                    str1 = objdb.ReturnValue("select 项值 from 系统配置 where 编号=12") '单价金额互相推算，有配置千万不要乱删
                    ' Only a setting of exactly 1 derives 数量; any other number, 0 or 2 alike,
                    ' takes the 单价 branch. A setting CDbl cannot read ends in the error box.
                    If CDbl(str1) = 1 Then
                        If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("单价").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("金额").Value) Then


                            ' With setting 12 at 1 a local Try absorbs a zero, empty or Nothing
                            ' divisor, or a DBNull in either cell, so the row keeps its values and
                            ' rowcount still runs. In the 单价 branch below these throw out to the
                            ' error box at the end, and rowcount is skipped. With setting 12 at 1,
                            ' 金额 300 and 单价 25 give 数量 12. Otherwise 金额 300 and 数量 12 give 单价 25.
                            Try
                                Me.DataGridView5.CurrentRow.Cells("数量").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) / CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value)
                                ' Only this branch recomputes 总平方数, because only here does 数量
                                ' change; the derived 数量 12 with 平方数 2 gives 24.
                                Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                                Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                                Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                                Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                            Catch ex As Exception

                            End Try
                        End If
                    Else
                        If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("金额").Value) Then
                            ' 数量 is unchanged in this branch, so 总平方数 is not touched, and 金额 keeps
                            ' the value the user entered.
                            Me.DataGridView5.CurrentRow.Cells("单价").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) / CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value)
                            Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                            Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                            Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    End If

                End If
                ' A 加工单价 edit recomputes 加工金额 and everything after it, leaving 金额 as it is. With
                ' no local Try, a DBNull or empty cell reaches the error box and skips rowcount.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("加工单价").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value)
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' The reverse of the 加工单价 case: an entered 加工金额 of 60 with 数量 12 gives 加工单价 5. A
                ' 数量 of 0 raises a divide-by-zero that ends in the error box.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("加工金额").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("加工单价").Value = CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) / CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value)
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 其它费用 enters the chain at 税额, so 金额 and 加工金额 keep their values.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("数量").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("金额").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' A new 税率 applies to 金额 + 加工金额 + 其它费用: 200 + 50 + 30 at 6 gives 税额 16.8 and 总金额
                ' 296.8.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("税率").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("金额").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 让利 does not change 税额. 总金额 is rebuilt from the stored 税额, and only 折后金额 moves by
                ' the rebate.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "让利" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("让利").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("金额").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 折扣 touches only 折后金额: 总金额 316.4 at 95 with 让利 0 gives 300.58.
                If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                    If Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("折扣").Value) Or Not IsDBNull(Me.DataGridView5.CurrentRow.Cells.Item("总金额").Value) Then
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' Runs after a numeric edit in any column, as long as nothing above threw outside
                ' a local Try.
                Call rowcount()
            Catch ex As Exception
                ' Unlike the silent Catches above, failures here show the full exception text, and
                ' rowcount is not run.
                MsgBox("出错了！" & vbCr & ex.ToString)
            End Try
        Else
            ' A non-numeric entry in one of these columns gets a message and the cell is selected
            ' again; the text stays in the cell. Other columns, 平方数, 总平方数 and 让利 among them, pass
            ' without a message.
            If Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "税额" Or Me.DataGridView5.Columns.Item(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                MsgBox("输入不是数值！")
                Me.DataGridView5.CurrentCell.Selected = True
            End If
        End If
    End Sub

End Class
