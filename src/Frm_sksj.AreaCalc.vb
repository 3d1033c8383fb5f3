Partial Public Class Frm_sksj
    Inherits Form

    ''' <summary>
    ''' Handles an edit to the current cell of DataGridView5. Each Try block tests the current
    ''' column name and updates only the current row. Each block swallows its own exceptions, so a
    ''' failure in one block does not stop the later blocks from running.
    ''' </summary>
    Private Sub cellTranDataPingFangMi()
        Try
            ' VB's And evaluates all three operands. In this late-bound comparison a Nothing cell
            ' value counts as equal to "", so a blank 货号 or 品名 skips this block.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' Single quotes in 货号 are doubled so the value stays inside the SQL string
                ' literal. samehuoHaoNoSamePingFangPingFangMi is called only when
                ' ReturnValueIsBeing is true and the 品名 from 商品清单 differs from the one typed.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                    ' Both queries escape the same 货号 text, and the second one fetches the stored
                    ' 品名 for it. Only a mismatch with the typed 品名 leads anywhere, so retyping the
                    ' catalogue 品名 on a known 货号 leaves the row as it is.
                    If DataGridView5.CurrentRow.Cells("品名").Value.ToString <> objdb.ReturnValue("select 品名 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                        ' Taking this branch skips the defaults, the recalculation and
                        ' InsertMXbilltmp in the Else part. For a 货号 already in 商品清单, everything
                        ' that happens to the row is left to this call.
                        samehuoHaoNoSamePingFangPingFangMi()
                    End If
                Else
                    ' 平方数 is defaulted to 1 only when it is empty, so a value taken earlier from
                    ' 规格 survives. Every field from 数量 to 让利 below is overwritten without any
                    ' check.
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                        ' IsNothing is tested first because calling ToString on a Nothing value
                        ' would throw and abandon the whole block. A DBNull value is not Nothing,
                        ' but its ToString is an empty string, so it falls to the ElseIf and also
                        ' gets 1.
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        ' Text made only of spaces is treated like an empty cell and replaced with
                        ' 1.
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    ' From here the row is reset to a neutral state. With 平方数 1, the chain below
                    ' gives 总平方数 1 and 0 for every amount. With a 平方数 of 0.96 kept from 规格, 总平方数
                    ' becomes 0.96 and the amounts still stay 0.
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    ' With 单价 at 0, 金额 stays zero until a later edit of 单价 or 金额 is handled in the
                    ' numeric path at 0002.
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    ' None of these cells is read until the chain below runs, so the order of
                    ' these assignments among themselves does not change the result.
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                    ' 折扣 is a percentage of 总金额 that is kept, so 100 means no reduction.
                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    ' 税率 is a percentage applied to 金额 + 加工金额 + 其它费用, so 0 means no tax.
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    ' With 让利 at 0, 折后金额 is exactly 总金额 × 折扣 / 100, which equals 总金额 while 折扣 is
                    ' 100.
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    ' Both cells were just filled with numbers, so this guard passes. Because of
                    ' Or, one non-null cell is enough to pass, and a DBNull anywhere else makes
                    ' its CDec throw into the inner catch.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        ' A failed conversion stops the chain part-way, for example when 平方数 holds
                        ' text that is not a number. Cells already written keep their new values
                        ' and rowcount() is skipped, but control still reaches the InsertMXbilltmp
                        ' step below.
                        Try
                            ' The order of these steps matters because each line reads cells
                            ' written just above it. 税额 needs 金额 and 加工金额, 总金额 needs 税额, and 折后金额
                            ' needs 总金额. Example: 数量 2, 平方数 1.5, 单价 10, 加工单价 4, 其它费用 3, 税率 6, 折扣
                            ' 90, 让利 5. That gives 总平方数 3, 金额 30, 加工金额 12, 税额 2.7, 总金额 47.7 and
                            ' 折后金额 37.93.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            ' 平方数 multiplies the price as well as the count, so 数量 2, 单价 10 and
                            ' 平方数 1.5 give 30 rather than 20.
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            ' 加工金额 uses the same 数量 × 平方数 base as 金额 but with 加工单价, so 加工单价 4
                            ' gives 2 × 4 × 1.5 = 12.
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            ' 税额 reads 金额 and 加工金额 back from the cells just written. If this line
                            ' ran before them, it would tax the row's previous amounts.
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            ' 总金额 is the untaxed sum plus the tax: 30 + 12 + 3 + 2.7 = 47.7.
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            ' 总金额 and 折扣 are multiplied without CDec, so late binding takes the
                            ' numeric type from the cell values themselves. Then 47.7 × 90 / 100
                            ' is 42.93, and 让利 5 brings it to 37.93.
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            ' rowcount() runs only after the whole chain has been written. A
                            ' failure above jumps to the empty catch and skips it.
                            rowcount()
                        Catch ex As Exception
                        End Try

                    End If
                    ' DH gets the cell value through an implicit conversion to String. The outer
                    ' test has already made sure that 货号 is not blank.
                    Dim DH As String
                    DH = DataGridView5.CurrentRow.Cells("货号").Value
                    ' 货号 is written back and newRowsIsNothingSetValuePingFangMi runs only when
                    ' InsertMXbilltmp returns true.
                    If InsertMXbilltmp(DH) Then
                        DataGridView5.CurrentRow.Cells("货号").Value = DH
                        newRowsIsNothingSetValuePingFangMi()
                    End If
                End If
            End If
        Catch ex_12345 As Exception
        End Try
        ' This block never queries 商品清单. A row whose 品名 is typed without a 货号 is always handled as
        ' a new item, with defaults and a generated code.
        Try
            ' This is the reverse of the first block's test: 货号 is blank, which includes Nothing,
            ' and 品名 is filled. After the first block writes a 货号, this test fails, so at most one
            ' of the two blocks fills a row per call.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value = "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' These defaults and the recalculation repeat the first block's Else part line for
                ' line. A change to the defaults or to a formula has to be copied into each copy
                ' in this method to keep rows consistent.
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                End If
                ' 数量 and the prices are overwritten here, so retyping 品名 on a row that still has
                ' no 货号 throws away any values entered there before.
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                DataGridView5.CurrentRow.Cells("单价").Value = 0
                DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                DataGridView5.CurrentRow.Cells("折扣").Value = 100
                DataGridView5.CurrentRow.Cells("税率").Value = 0
                DataGridView5.CurrentRow.Cells("让利").Value = 0
                ' Every cell the chain reads except 平方数 was set just above. A non-numeric 平方数 is
                ' therefore the one input that can throw into the inner catch.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount()
                    Catch ex As Exception
                    End Try

                End If
                ' GetNum() is called after the recalculation, so a code is produced even when
                ' InsertMXbilltmp then rejects it. In that case the code is dropped and 货号 stays
                ' blank.
                Dim DH As String
                ' With no 货号 entered, the code comes from GetNum(). It is put in the cell only if
                ' InsertMXbilltmp accepts it.
                DH = GetNum()
                If InsertMXbilltmp(DH) Then
                    ' Once 货号 is written, the row no longer passes the blank-货号 test. Editing 品名
                    ' again goes through the first block and its 商品清单 lookup instead.
                    DataGridView5.CurrentRow.Cells("货号").Value = DH
                    newRowsIsNothingSetValuePingFangMi()
                End If
            End If
        Catch ex_12345 As Exception

        End Try
        ' This block tests 单位 where the two above test 品名. Unlike the first block, a 货号 that is
        ' found in 商品清单 makes a 单位 edit do nothing here.
        Try
            ' Editing 单位 on a row whose 货号 is not found in 商品清单 applies the defaults again. This
            ' replaces any 数量, prices, 折扣, 税率 or 让利 already typed on that row.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单位" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' The escaping here uses CStr and the Replace function instead of ToString and
                ' String.Replace, but both double every single quote in the same way.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Replace(CStr(DataGridView5.CurrentRow.Cells("货号").Value), "'", "''") & "'") = False Then
                    ' As in the other two blocks, a 平方数 already worked out from 规格 is kept, while
                    ' every price and rate below is reset.
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    ' 数量 goes back to 1 even if several units were entered, so the totals are
                    ' rebuilt for a single unit.
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    ' All inputs to the chain except 平方数 were just written, so the guard passes. A
                    ' failure in the chain can only come from the 平方数 cell.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            rowcount()
                        Catch ex As Exception
                        End Try

                    End If
                    ' The 货号 that was typed is kept as DH. Unlike the second block, no new code is
                    ' generated here.
                    Dim DH As String
                    DH = DataGridView5.CurrentRow.Cells("货号").Value
                    ' InsertMXbilltmp receives the same 货号 on every 单位 edit of an item missing
                    ' from 商品清单, so each such edit makes another call with that code.
                    If InsertMXbilltmp(DH) Then
                        DataGridView5.CurrentRow.Cells("货号").Value = DH
                        newRowsIsNothingSetValuePingFangMi()
                    End If
                End If
            End If
        Catch ex_12345 As Exception
        End Try
        ' When 规格 contains both '*' and '+', only the '*' branch runs because it is tested first.
        ' The '+' then stays inside one of the parts, and that part must still convert to Decimal.
        Try
            ' Trim is late-bound on the cell object. A Nothing value throws into the catch below,
            ' and the code then carries on at 0002.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("*") = True Then
                ' cellxiaoshu starts as "0" but is replaced at once by the 编号=16 lookup. That
                ' lookup is made on every 规格 edit that contains '*'.
                Dim cellxiaoshu As String = "0"
                cellxiaoshu = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                ' A setting of 0 for 编号=16 jumps straight to 0002, so 规格 text never changes 平方数 or
                ' the totals. The late-bound comparison turns the string setting into a number. If
                ' the lookup throws, the surrounding catch also lands at 0002.
                If cellxiaoshu = 0 Then GoTo 0002
                ' Parsing sits in its own Try. A 规格 that cannot be read leaves 平方数 alone, and
                ' control still reaches the recalculation after End Try.
                Try
                    ' Strip unit text before splitting on '*'. "mm" and "cm" must go before "m",
                    ' or "cm" would leave a stray "c". "公斤" and "千克" must go before "斤". The value
                    ' is lower-cased first, so "M" is handled too. Example: "1.2M * 0.8m" becomes
                    ' "1.2*0.8", and 平方数 becomes 0.96.
                    Dim kongge As String = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "").Replace("kg", "").Replace("mg", "").Replace("g", "").Replace("千克", "").Replace("公斤", "").Replace("斤", "")
                    ' Only 2 to 6 factors are handled. Any other count matches no Case and leaves
                    ' 平方数 unchanged, but the recalculation below still runs with it.
                    Select Case kongge.Split("*"c).Count.ToString
                        ' Split keeps empty parts. A trailing '*', as in "2*3*", gives three parts
                        ' and lands in Case "3", where the empty third part fails conversion and
                        ' 平方数 stays as it was.
                        Case "2"
                            ' Each part is converted implicitly from String to Decimal. A part
                            ' that is still not numeric after stripping throws into the empty
                            ' catch, so 平方数 keeps its previous value.
                            Dim shuzi1 As Decimal = kongge.Split("*"c).GetValue(0)
                            ' Split runs again for each part because the array is not kept. Every
                            ' GetValue works on a fresh split of the same kongge.
                            Dim shuzi2 As Decimal = kongge.Split("*"c).GetValue(1)
                            ' For "2*3" the product written is 6, which replaces any 平方数 the row
                            ' had before.
                            DataGridView5.CurrentRow.Cells("平方数").Value = shuzi1 * shuzi2
                        ' Three factors are multiplied the same way, so "1*2*0.5" gives 1.
                        Case "3"
                            Dim zhiliang1 As Decimal = kongge.Split("*"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("*"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("*"c).GetValue(2)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 * zhiliang2 * zhiliang3
                        ' Four factors: "2*2*2*2" gives 16.
                        Case "4"
                            Dim zhiliang1 As Decimal = kongge.Split("*"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("*"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("*"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("*"c).GetValue(3)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 * zhiliang2 * zhiliang3 * zhiliang4
                        ' Five factors: "1*1*1*1*2" gives 2.
                        Case "5"
                            Dim zhiliang1 As Decimal = kongge.Split("*"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("*"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("*"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("*"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("*"c).GetValue(4)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 * zhiliang2 * zhiliang3 * zhiliang4 * zhiliang5
                        ' Six factors: "1*1*1*1*1*3" gives 3.
                        Case "6"
                            Dim zhiliang1 As Decimal = kongge.Split("*"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("*"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("*"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("*"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("*"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("*"c).GetValue(5)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 * zhiliang2 * zhiliang3 * zhiliang4 * zhiliang5 * zhiliang6
                    End Select
                Catch ex_12345 As Exception
                End Try
                ' This recalculation runs even when parsing failed, using whatever 平方数 the row
                ' already had.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    ' A failure here leaves the cells already written updated and skips
                    ' rowcount(), as in the other copies of this chain.
                    Try
                        ' 总平方数 uses the 平方数 just parsed, so 数量 2 with 规格 "1.2*0.8" gives 2 × 0.96
                        ' = 1.92.
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        ' 金额 follows the same new 平方数, so 单价 10 makes it 2 × 10 × 0.96 = 19.2.
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        ' rowcount() is reached only when every step of the chain succeeded.
                        rowcount()
                    Catch ex As Exception
                    End Try

                End If
            ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("+") = True Then
                Dim cellxiaoshu As String = "0"
                ' The '+' branch is controlled by the same 编号=16 setting as the '*' branch, so a 0
                ' there turns off both.
                cellxiaoshu = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                If cellxiaoshu = 0 Then GoTo 0002
                ' As in the '*' branch, this Try keeps a bad term from stopping the recalculation
                ' that follows.
                Try
                    ' This list is shorter than the one in the '*' branch and has no weight units.
                    ' A part such as "2kg" therefore fails the Decimal conversion, and 平方数 keeps
                    ' its value.
                    Dim kongge As String = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")
                    ' Sums 2 to 14 terms. Example: "1.5m+2m+0.5m" gives 平方数 4.0. Other term counts
                    ' leave 平方数 unchanged.
                    Select Case kongge.Split("+"c).Count.ToString
                        ' Two terms: "1.5+2" gives 3.5. The sum replaces 平方数 rather than being
                        ' added to it.
                        Case "2"
                            Dim shuzi1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim shuzi2 As Decimal = kongge.Split("+"c).GetValue(1)
                            DataGridView5.CurrentRow.Cells("平方数").Value = shuzi1 + shuzi2
                        ' Split keeps empty parts here too, so "1+2+" counts as three terms, and
                        ' its empty last term fails conversion.
                        Case "3"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3
                        ' Four terms: "1+1+1+1" gives 4.
                        Case "4"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4
                        Case "5"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5
                        Case "6"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6
                        ' Each Case from seven terms on follows the same pattern, with one more
                        ' GetValue and one more addend for each extra term.
                        Case "7"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7
                        Case "8"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8
                        Case "9"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9
                        ' The part count is turned into text and compared with the string labels.
                        ' A 10-term input matches here because its count becomes "10".
                        Case "10"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            Dim zhiliang10 As Decimal = kongge.Split("+"c).GetValue(9)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9 + zhiliang10
                        Case "11"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            Dim zhiliang10 As Decimal = kongge.Split("+"c).GetValue(9)
                            Dim zhiliang11 As Decimal = kongge.Split("+"c).GetValue(10)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9 + zhiliang10 + zhiliang11
                        Case "12"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            Dim zhiliang10 As Decimal = kongge.Split("+"c).GetValue(9)
                            Dim zhiliang11 As Decimal = kongge.Split("+"c).GetValue(10)
                            Dim zhiliang12 As Decimal = kongge.Split("+"c).GetValue(11)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9 + zhiliang10 + zhiliang11 + zhiliang12
                        Case "13"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            Dim zhiliang10 As Decimal = kongge.Split("+"c).GetValue(9)
                            Dim zhiliang11 As Decimal = kongge.Split("+"c).GetValue(10)
                            Dim zhiliang12 As Decimal = kongge.Split("+"c).GetValue(11)
                            Dim zhiliang13 As Decimal = kongge.Split("+"c).GetValue(12)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9 + zhiliang10 + zhiliang11 + zhiliang12 + zhiliang13
                        ' Fourteen is the largest count handled, and fourteen terms of 1 give 14.
                        Case "14"
                            Dim zhiliang1 As Decimal = kongge.Split("+"c).GetValue(0)
                            Dim zhiliang2 As Decimal = kongge.Split("+"c).GetValue(1)
                            Dim zhiliang3 As Decimal = kongge.Split("+"c).GetValue(2)
                            Dim zhiliang4 As Decimal = kongge.Split("+"c).GetValue(3)
                            Dim zhiliang5 As Decimal = kongge.Split("+"c).GetValue(4)
                            Dim zhiliang6 As Decimal = kongge.Split("+"c).GetValue(5)
                            Dim zhiliang7 As Decimal = kongge.Split("+"c).GetValue(6)
                            Dim zhiliang8 As Decimal = kongge.Split("+"c).GetValue(7)
                            Dim zhiliang9 As Decimal = kongge.Split("+"c).GetValue(8)
                            Dim zhiliang10 As Decimal = kongge.Split("+"c).GetValue(9)
                            Dim zhiliang11 As Decimal = kongge.Split("+"c).GetValue(10)
                            Dim zhiliang12 As Decimal = kongge.Split("+"c).GetValue(11)
                            Dim zhiliang13 As Decimal = kongge.Split("+"c).GetValue(12)
                            Dim zhiliang14 As Decimal = kongge.Split("+"c).GetValue(13)
                            DataGridView5.CurrentRow.Cells("平方数").Value = zhiliang1 + zhiliang2 + zhiliang3 + zhiliang4 + zhiliang5 + zhiliang6 + zhiliang7 + zhiliang8 + zhiliang9 + zhiliang10 + zhiliang11 + zhiliang12 + zhiliang13 + zhiliang14
                    End Select
                Catch ex_12345 As Exception
                End Try
                ' The chain reads the 平方数 just summed, so 数量 2 with "1.5m+2m+0.5m" gives 总平方数 8.0.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        ' rowcount() follows only a chain that completed without error.
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex_12345 As Exception
        End Try
0002:
        ' Everything up to the Else applies only when the edited value is numeric. Text typed into
        ' 规格 lands in the Else branch. No warning is shown there, because 规格 is not in that list.
        If IsNumeric(DataGridView5.CurrentCell.Value) Then
            ' Every section from here to the catch below shares that one handler, except the
            ' sections that have their own inner Try. A numeric edit of 税额 matches none of the
            ' sections and only reaches rowcount().
            Try
                ' Only a positive 平方数 triggers the recalculation. A negative value matches neither
                ' branch and leaves the totals as they were.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value > 0 Then
                    ' Inside this branch a failed conversion is caught locally. Unlike the
                    ' sections further down that have no inner Try, it shows no message.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' Typing 平方数 2 with 数量 3 gives 总平方数 6, and 金额 becomes 3 × 单价 × 2.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                    ' The replacement is the string "1", and this call does no recalculation after
                    ' it. The amounts still reflect the previous 平方数.
                    DataGridView5.CurrentCell.Value = "1"
                End If
                ' Editing 总平方数 works backward to 平方数 = 总平方数 / 数量, so 总平方数 6 with 数量 4 gives 1.5. A
                ' 数量 of 0 throws DivideByZeroException into the empty catch, and the row is left
                ' unchanged.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "总平方数" Then
                    ' Only 数量 is checked here. 单价 and the other inputs are converted inside the
                    ' inner Try, so a DBNull among them stops the chain at that point.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("平方数").Value = CDec(DataGridView5.CurrentRow.Cells("总平方数").Value) / CDec(DataGridView5.CurrentRow.Cells("数量").Value)
                            ' 金额 and 加工金额 are rebuilt from the derived 平方数. The typed 总平方数 is kept
                            ' and the prices stay fixed, so 总平方数 6, 数量 4 and 单价 10 give 金额 60.
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' This Try has its own catch, so a failed setting lookup or subtraction here never
                ' reaches the error box. Either way, control falls through to 0001.
                Try
                    ' An edit to either remark triggers the update, and both values are read from
                    ' the row. Editing one remark and then the other recalculates 数量 each time.
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注2" Then
                        Dim cellxiaoshu As String = "0"
                        ' Setting 编号=26 controls whether 备注1 and 备注2 drive 数量. A value of 0 jumps
                        ' to 0001 and skips this section.
                        cellxiaoshu = objdb.ReturnValue("select 项值 from 系统配置 where 编号=26")
                        ' GoTo 0001 lands after this Try's catch, so the 单价 and 数量 section and the
                        ' sections after it still run.
                        If cellxiaoshu = 0 Then GoTo 0001
                        ' Both remarks must be numeric. 数量 becomes 备注1 − 备注2, so 120 and 20 give
                        ' 100, and the full chain then runs again from 总平方数.
                        If IsNumeric(DataGridView5.CurrentRow.Cells("备注1").Value) = True And IsNumeric(DataGridView5.CurrentRow.Cells("备注2").Value) = True Then
                            ' The subtraction is late-bound, so two numeric strings are both
                            ' converted to numbers. A larger 备注2 gives a negative 数量, which is
                            ' written as it is.
                            DataGridView5.CurrentRow.Cells("数量").Value = DataGridView5.CurrentRow.Cells("备注1").Value - DataGridView5.CurrentRow.Cells("备注2").Value
                            ' The guard passes because 数量 was just written. 平方数 and the prices are
                            ' converted only inside the inner Try.
                            If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                Try
                                    ' With 数量 100 from the remarks and 平方数 1.5, 总平方数 becomes 150.
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
0001:
                ' Changing 单价 or 数量 recomputes the whole chain, because every derived amount
                ' depends on them.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Then
                    ' Because of Or, the chain starts when only one of 单价 and 数量 has a value. CDec
                    ' on a DBNull in the other then throws into the inner catch at the first step
                    ' that reads it.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' 数量 3, 平方数 2 and 单价 5 give 总平方数 6 and 金额 30.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' Editing 金额 runs without an inner Try. A zero 单价, 数量 or 平方数 throws
                ' DivideByZeroException, which reaches the catch at the end of the numeric path.
                ' That catch shows the error box and skips every later section, rowcount()
                ' included.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Then
                    ' cellxiaoshu starts as "1" but is overwritten at once by the 编号=12 lookup.
                    Dim cellxiaoshu As String = "1"
                    cellxiaoshu = objdb.ReturnValue("select 项值 from 系统配置 where 编号=12")
                    ' Setting 编号=12 picks which value gives way when 金额 is typed. At 1, 数量 = 金额 /
                    ' (单价 × 平方数), so 金额 30, 单价 10 and 平方数 1.5 give 数量 2. At any other value, 单价 =
                    ' 金额 / (数量 × 平方数), so 金额 30, 数量 2 and 平方数 1.5 give 单价 10.
                    If cellxiaoshu = 1 Then
                        ' The guard checks only 单价 and 金额. 平方数 is converted without any test, and
                        ' a DBNull there throws to the error box.
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' 金额 stays as typed and only 数量 is solved for. 加工金额 below is then
                            ' rebuilt from that new 数量.
                            DataGridView5.CurrentRow.Cells("数量").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                            ' With the new 数量 2, 加工单价 4 and 平方数 1.5, 加工金额 becomes 12.
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    Else
                        ' This guard checks 数量 and 金额, which the division below reads. 平方数 again
                        ' goes untested.
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            DataGridView5.CurrentRow.Cells("单价").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                            ' 加工金额 is recomputed from the unchanged 数量, so its value moves only if
                            ' 加工单价 or 平方数 changed since the last recalculation.
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    End If
                End If
                ' A new 加工单价 changes only 加工金额 and the values that follow it. 金额 is left alone.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Then
                    ' This section has no inner Try, so a DBNull 平方数 or another non-numeric input
                    ' here ends up in the error box below.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工单价").Value) Then
                        ' 数量 2, 加工单价 4 and 平方数 1.5 give 加工金额 12, and 税额 then taxes the new sum.
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' Works backward to 加工单价 = 加工金额 / (数量 × 平方数), so 12 / (2 × 1.5) gives 4. There is
                ' no inner Try, so a zero 数量 or 平方数 reaches the error box below.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Then
                    ' A DBNull 平方数 passes this guard and then fails in CDec, which reaches the
                    ' error box.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工金额").Value) Then
                        DataGridView5.CurrentRow.Cells("加工单价").Value = CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                        ' 税额 uses the unchanged 金额 and the 加工金额 just typed. With 金额 30, 加工金额 12,
                        ' 其它费用 3 and 税率 6, it becomes 2.7.
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 其它费用 is taxed together with 金额 and 加工金额, so 税额 is recomputed before the totals.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Then
                    ' The guard reads 数量 and 金额, although the lines below do not use 数量.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        ' 金额 30, 加工金额 12, 其它费用 3 and 税率 6 give 税额 (45 × 6) / 100 = 2.7.
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 税率 is a percent, so 6 adds 6% of 金额 + 加工金额 + 其它费用.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("税率").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        ' 税率 13 on a base of 100 gives 税额 13 and 总金额 113.
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 让利 is subtracted after the discount and does not affect 税额, so only 总金额 and 折后金额
                ' are refreshed. For example, 总金额 47.7, 折扣 90 and 让利 5 give 37.93.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "让利" Then
                    ' A 让利 value alone is enough to pass this guard. A DBNull in 金额 or in another
                    ' summed cell then throws to the error box.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("让利").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 折扣 changes only 折后金额, with 折后金额 = 总金额 × 折扣 / 100 − 让利.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("折扣").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("总金额").Value) Then
                        ' 总金额 200, 折扣 85 and 让利 0 give 折后金额 170.
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' Reached only if no section above threw an exception into the catch below.
                rowcount()
            Catch ex As Exception
                ' Shows the full exception text, stack included. Any section that runs after the
                ' failing one is skipped.
                MsgBox("出错了！" & vbCr & ex.ToString)
            End Try
        Else
            ' Only these columns warn about non-numeric input. Text in 平方数, 总平方数, 让利 or the remark
            ' columns is ignored without any message.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                ' The message appears for any non-numeric entry in these columns. This includes
                ' 税额, which has no section of its own in the numeric path.
                MsgBox("输入不是数值！")
                ' The text stays in the cell. The cell is only re-selected so the user can see
                ' which entry to correct.
                DataGridView5.CurrentCell.Selected = True
            End If
        End If
    End Sub


End Class
