' Recalculates the current row of DataGridView5 after a cell edit, and picks the work by the name
' of the current column. Three guarded blocks first fill defaults for a row whose item code is not
' in 商品清单 and pass that code to InsertMXbilltmp. Next, a multiplier sl is taken from 重量 when
' config entry 29 is "1", and a 规格 text is parsed into 平方数 as the product of its *-separated parts
' or the sum of its +-separated parts. Derived values follow one chain: 总平方数 and 金额 from 数量, 单价
' and 平方数; 加工金额 from 备注1 and 加工单价; then 税额, 总金额 and 折后金额, with each step reading cells the one
' before it wrote. The numeric section then handles the edited column and ends with rowcount,
' while a non-numeric entry in a money or quantity column only raises a message box.
Imports System.Data.OleDb
Imports PrintWin.SKSJClass
Partial Public Class Frm_sksj
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and reads everything from DataGridView5.CurrentCell and CurrentRow, so it
    ''' must run while the edited cell is still current. It works on the current row only and writes
    ''' its results straight back into that row's cells. The derived cells keep a fixed order: 总平方数
    ''' and 金额, then 加工金额, 税额, 总金额 and 折后金额. Any new column that feeds these values has to recompute
    ''' every later step in that order, or the totals it leaves will be stale.
    ''' </summary>
    Private Sub cellTranData_BOli()

        ' Each of the three opening blocks sits in its own Try with an empty Catch. A failure in
        ' one of them, such as a comparison against a DBNull cell or a database error, is dropped
        ' silently and the next block still runs. VB's And evaluates every operand, so all three
        ' conditions are evaluated even when the first one is False, and any exception they throw
        ' ends up in that Catch.
        Try
            ' Runs when 品名 is edited on a row that already has both a 货号 and a 品名. A Nothing cell
            ' compares equal to "" under VB string rules, so a row whose 货号 was never filled is
            ' left to the second block, which handles a name typed without a code.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' Checks whether the typed 货号 is already in 商品清单. Single quotes are doubled so an
                ' apostrophe in the code stays inside the SQL literal. When the code exists, the
                ' only action here is the name comparison below, and no defaults are written.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") = True Then
                    ' The stored 品名 for this code is compared with the typed one. Only a mismatch
                    ' triggers samehuoHaoNoSamePingFangMiXiShu; a matching name changes nothing in
                    ' this block.
                    If DataGridView5.CurrentRow.Cells("品名").Value.ToString <> objdb.ReturnValue("select 品名 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                        samehuoHaoNoSamePingFangMiXiShu()
                    End If
                Else
                    ' 平方数 is seeded with 1 only when it is Nothing or blank, and any value already
                    ' typed is kept. The value matters because 总平方数 and 金额 below are multiplied by
                    ' it, so an empty cell would make the conversion fail.
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    ' These defaults overwrite whatever the row held, so every 品名 edit on an
                    ' unlisted code resets 数量 to 1 and clears the prices and fees. 折扣 is a
                    ' percentage applied as 折扣 / 100, so 100 leaves 总金额 unchanged. 重量 is set to 1,
                    ' which makes sl equal 1 later in this call when config entry 29 is on.
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("备注1").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0

                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    DataGridView5.CurrentRow.Cells("重量").Value = 1
                    ' The test uses Or and the two cells were just assigned numbers, so it passes
                    ' right after the defaults. In later copies of this check it only stops the
                    ' chain when both 单价 and 数量 are DBNull.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' Runs the recalculation chain, in which each line reads the cells
                            ' written above it. For example, take 数量 2, 平方数 1.5, 单价 10, 备注1 4,
                            ' 加工单价 2, 其它费用 2, 税率 10, 折扣 90 and 让利 1. That gives 总平方数 3 and 金额 30,
                            ' 加工金额 8, and 税额 (30+8+2)×10/100 = 4. 总金额 is then 44 and 折后金额 is
                            ' 44×90/100 − 1 = 38.6. With the defaults set above, every money
                            ' result is 0 and 总平方数 equals 平方数.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            ' Tax is charged on the goods amount, the processing amount and other
                            ' fees together, and 税率 is read as a percentage. With 税率 13 and a base
                            ' of 200, 税额 is 26.
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            ' Unlike the lines above, this one multiplies the cell objects without
                            ' CType and relies on late binding of the Decimal values just stored.
                            ' 让利 is subtracted after the percentage is applied, so it is a fixed
                            ' amount and not a further percentage.
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                            ' rowcount runs only after the whole chain succeeds. If a conversion
                            ' above throws, the empty Catch skips it together with the rest of the
                            ' chain.
                            rowcount()
                        Catch ex As Exception

                        End Try
                    End If
                    ' The typed code is passed to InsertMXbilltmp as it stands. Assigning the cell
                    ' Object to a String converts it implicitly.
                    Dim _Part2 As String = DataGridView5.CurrentRow.Cells("货号").Value

                    ' Only when InsertMXbilltmp returns True is 货号 written back and
                    ' newRowsIsNothingSetValuePingFangMiXiShu called. On False, the defaults and
                    ' totals written above stay in the row.
                    If InsertMXbilltmp(_Part2) = True Then

                        DataGridView5.CurrentRow.Cells("货号").Value = _Part2
                        newRowsIsNothingSetValuePingFangMiXiShu()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' This second block handles a 品名 typed with an empty 货号. It is exclusive with the first
        ' block because one requires 货号 <> "" and this one requires 货号 = "". The first block only
        ' rewrites 货号 with the same value it read, so it cannot move a row into this block.
        Try
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value = "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then


                ' Seeds 平方数 with 1 only when it is missing or blank, as in the block above, so the
                ' multiplication below has a factor.
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                End If
                ' This block writes the same defaults as the first block. 折扣 100 keeps the full
                ' amount and 重量 1 keeps sl at 1.
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                DataGridView5.CurrentRow.Cells("单价").Value = 0
                DataGridView5.CurrentRow.Cells("备注1").Value = 0
                DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                DataGridView5.CurrentRow.Cells("其它费用").Value = 0

                DataGridView5.CurrentRow.Cells("折扣").Value = 100
                DataGridView5.CurrentRow.Cells("税率").Value = 0
                DataGridView5.CurrentRow.Cells("让利").Value = 0
                DataGridView5.CurrentRow.Cells("重量").Value = 1
                ' This test passes right after the defaults because both cells now hold numbers.
                ' The chain below yields 总平方数 equal to 平方数 and every amount 0.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        rowcount()
                    Catch ex As Exception

                    End Try
                End If
                ' GetNum supplies the 货号 for an item that was entered by name only. The code goes
                ' to InsertMXbilltmp first and is written into the row only when that call returns
                ' True, so a False result leaves 货号 empty.
                Dim _Part2 As String = GetNum()
                If InsertMXbilltmp(_Part2) = True Then

                    ' The row takes the generated code here. A later 品名 edit on this row then
                    ' meets the first block instead of this one, because 货号 is no longer empty.
                    DataGridView5.CurrentRow.Cells("货号").Value = _Part2
                    newRowsIsNothingSetValuePingFangMiXiShu()
                End If
            End If
        Catch ex As Exception
        End Try
        ' The third block reacts to an edit of 单位 on a row with both code and name filled. Unlike
        ' the first block, it acts only when the code is absent from 商品清单. It takes no action for
        ' a code that is listed.
        Try
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单位" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' The code is escaped here with the Replace function on CStr of the cell. The =
                ' False test means a listed code skips this whole block.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Replace(CStr(DataGridView5.CurrentRow.Cells("货号").Value), "'", "''") & "'") = False Then

                    ' The defaults and the InsertMXbilltmp call match the first block, so each 单位
                    ' edit on an unlisted code resets 数量, 单价 and the fees and registers the code
                    ' again.
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("备注1").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0

                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    DataGridView5.CurrentRow.Cells("重量").Value = 1
                    ' This test passes right after the defaults because both cells now hold
                    ' numbers, and the chain and rowcount then run as in the first block.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                            rowcount()
                        Catch ex As Exception

                        End Try
                    End If
                    ' The code comes from the row as typed, as in the first block. Only a True
                    ' result from InsertMXbilltmp writes it back and calls
                    ' newRowsIsNothingSetValuePingFangMiXiShu.
                    Dim _Part2 As String = DataGridView5.CurrentRow.Cells("货号").Value

                    If InsertMXbilltmp(_Part2) = True Then

                        DataGridView5.CurrentRow.Cells("货号").Value = _Part2
                        newRowsIsNothingSetValuePingFangMiXiShu()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        ' sl scales every 平方数 computed from 规格 in this call. It starts at 1, so when config entry
        ' 29 is off, the parsed area is used unscaled.
        Dim sl As Decimal = 1
        Try
            ' Config entry 29 must read exactly "1" in a string comparison. Only then is 重量 used
            ' as the multiplier, and only if it passes IsNumeric. With 规格 "2*3" and 重量 4, 平方数
            ' becomes 24.
            If objdb.ReturnValue("select 项值 from 系统配置 where 编号=29") = "1" Then
                If IsNumeric(DataGridView5.CurrentRow.Cells("重量").Value) = True Then
                    sl = CType(DataGridView5.CurrentRow.Cells("重量").Value, Decimal)
                End If
            End If
        Catch ex As Exception
            ' A failed query or conversion falls back to 1, so the 规格 parsing below still runs,
            ' without scaling.
            sl = 1
        End Try
        Try
            ' The * path runs for a 规格 edit that contains *. Trim is called late-bound on the cell
            ' Object, so a non-string value throws and the empty Catch at the end of the 规格
            ' handling absorbs it. Control then reaches label 1.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("*") = True Then
                Dim s As String = "0"
                s = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                ' When config entry 16 compares equal to 0, GoTo 1 skips the parsing and the
                ' recalculation. A 规格 text holding * fails IsNumeric at the label, and 规格 is not
                ' among the columns listed in the Else branch, so the call ends with 平方数
                ' untouched.
                If s = 0 Then
                    GoTo 1
                End If

                Try

                    ' Lowercases the text and strips spaces, the length units and the Chinese unit
                    ' words. "mm" and "cm" are removed before "m", so "1200MM*800mm" becomes
                    ' "1200*800". The parts are used as they stand with no unit scaling, so that
                    ' example gives 平方数 960000 × sl.
                    Dim v As String = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")


                    ' Branches on the number of *-separated parts, compared as a string from "2"
                    ' to "6". A single part, or seven or more, matches no case, and 平方数 keeps its
                    ' old value before the recalculation below.
                    Select Case v.Split("*").Count.ToString
                        Case "2"
                            ' GetValue returns the text of each part, and assigning it to a
                            ' Decimal converts it implicitly. A part such as "x", or the empty
                            ' part produced by "2**3", throws. The Catch after this Select then
                            ' leaves 平方数 as it was, and the recalculation below still runs on the
                            ' old value.
                            Dim a4 As Decimal = v.Split("*").GetValue(0)
                            Dim b4 As Decimal = v.Split("*").GetValue(1)
                            ' Two parts multiply into the area: "2*3" gives 6 when sl is 1, or 12
                            ' with sl 2.
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a4 * b4) * sl
                            Try
                                ' 备注1 is derived only for two or three parts, as twice the sum of
                                ' the parts scaled by 0.001 and multiplied by 数量. For "1200*800"
                                ' with 数量 3, that is (2000×0.001×2)×3 = 12. The literal 0.001 is a
                                ' Double, so the stored value is a Double. If 数量 cannot be
                                ' converted, the local Catch keeps the old 备注1 while 平方数 is
                                ' already updated.
                                DataGridView5.CurrentRow.Cells("备注1").Value = (((a4 + b4) * 0.001) * 2) * CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal)
                            Catch ex As Exception

                            End Try


                        Case "3"
                            Dim a2 As Decimal = v.Split("*").GetValue(0)
                            Dim b2 As Decimal = v.Split("*").GetValue(1)
                            Dim c2 As Decimal = v.Split("*").GetValue(2)
                            ' Three parts multiply, so "2*3*0.5" gives 3 × sl. 备注1 then becomes
                            ' (a+b+c)×0.001×2×数量.
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a2 * b2 * c2) * sl
                            Try
                                DataGridView5.CurrentRow.Cells("备注1").Value = (((a2 + b2 + c2) * 0.001) * 2) * CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal)
                            Catch ex As Exception

                            End Try
                        Case "4"
                            Dim a7 As Decimal = v.Split("*").GetValue(0)
                            Dim b7 As Decimal = v.Split("*").GetValue(1)
                            Dim c7 As Decimal = v.Split("*").GetValue(2)
                            Dim d7 As Decimal = v.Split("*").GetValue(3)
                            ' Cases with four to six parts only set 平方数 to the product times sl
                            ' and leave 备注1 unchanged. "1*2*3*4" gives 24 × sl.
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a7 * b7 * c7 * d7) * sl
                        Case "5"
                            Dim a6 As Decimal = v.Split("*").GetValue(0)
                            Dim b6 As Decimal = v.Split("*").GetValue(1)
                            Dim c6 As Decimal = v.Split("*").GetValue(2)
                            Dim d6 As Decimal = v.Split("*").GetValue(3)
                            Dim e6 As Decimal = v.Split("*").GetValue(4)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a6 * b6 * c6 * d6 * e6) * sl
                        Case "6"
                            Dim a5 As Decimal = v.Split("*").GetValue(0)
                            Dim b5 As Decimal = v.Split("*").GetValue(1)
                            Dim c5 As Decimal = v.Split("*").GetValue(2)
                            Dim d5 As Decimal = v.Split("*").GetValue(3)
                            Dim e5 As Decimal = v.Split("*").GetValue(4)
                            Dim f5 As Decimal = v.Split("*").GetValue(5)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a5 * b5 * c5 * d5 * e5 * f5) * sl
                    End Select

                Catch ex As Exception
                End Try
                ' Recalculates the whole chain from the new 平方数, so 总平方数, 金额 and the later totals
                ' follow the new 规格 in the same edit. 加工金额 also picks up any 备注1 written above.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        rowcount()
                    Catch ex As Exception

                    End Try
                End If

            ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("+") = True Then
                ' The + path is reached only when the 规格 text has no *. It uses the same config
                ' entry 16 gate as the * path, so a 0 there also leaves 平方数 untouched.
                Dim s As String = "0"
                s = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                If s = 0 Then
                    GoTo 1
                End If

                Try

                    ' Also strips the weight units as well as the length units. Because "m" is
                    ' removed early, "mg" is already reduced to "g" before its own Replace runs,
                    ' and the trailing "g" Replace removes it. For example, "2.5kg+3+1.5kg"
                    ' becomes "2.5+3+1.5".
                    Dim v As String = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "").Replace("kg", "").Replace("mg", "").Replace("g", "").Replace("千克", "").Replace("公斤", "").Replace("斤", "")


                    ' Handles two to fourteen +-separated parts and sums them instead of
                    ' multiplying. Fifteen or more parts, or a single part, match no case and
                    ' leave 平方数 as it was. A non-numeric part throws during conversion and is
                    ' absorbed by the Catch below.
                    Select Case v.Split("+").Count.ToString
                        Case "2"
                            Dim a4 As Decimal = v.Split("+").GetValue(0)
                            Dim b4 As Decimal = v.Split("+").GetValue(1)
                            ' Two parts add up: "1.5+2.5" gives 4 × sl. The later cases extend the
                            ' same sum up to fourteen terms, reading the parts in index order
                            ' whatever the local names are.
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a4 + b4) * sl

                        Case "3"
                            Dim a2 As Decimal = v.Split("+").GetValue(0)
                            Dim b2 As Decimal = v.Split("+").GetValue(1)
                            Dim c2 As Decimal = v.Split("+").GetValue(2)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a2 + b2 + c2) * sl
                        Case "4"
                            Dim a7 As Decimal = v.Split("+").GetValue(0)
                            Dim b7 As Decimal = v.Split("+").GetValue(1)
                            Dim c7 As Decimal = v.Split("+").GetValue(2)
                            Dim d7 As Decimal = v.Split("+").GetValue(3)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a7 + b7 + c7 + d7) * sl
                        Case "5"
                            Dim a6 As Decimal = v.Split("+").GetValue(0)
                            Dim b6 As Decimal = v.Split("+").GetValue(1)
                            Dim c6 As Decimal = v.Split("+").GetValue(2)
                            Dim d6 As Decimal = v.Split("+").GetValue(3)
                            Dim e6 As Decimal = v.Split("+").GetValue(4)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a6 + b6 + c6 + d6 + e6) * sl
                        Case "6"
                            Dim a5 As Decimal = v.Split("+").GetValue(0)
                            Dim b5 As Decimal = v.Split("+").GetValue(1)
                            Dim c5 As Decimal = v.Split("+").GetValue(2)
                            Dim d5 As Decimal = v.Split("+").GetValue(3)
                            Dim e5 As Decimal = v.Split("+").GetValue(4)
                            Dim f5 As Decimal = v.Split("+").GetValue(5)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a5 + b5 + c5 + d5 + e5 + f5) * sl
                        Case "7"
                            Dim a3 As Decimal = v.Split("+").GetValue(0)
                            Dim b3 As Decimal = v.Split("+").GetValue(1)
                            Dim c3 As Decimal = v.Split("+").GetValue(2)
                            Dim d3 As Decimal = v.Split("+").GetValue(3)
                            Dim e3 As Decimal = v.Split("+").GetValue(4)
                            Dim f3 As Decimal = v.Split("+").GetValue(5)
                            Dim g3 As Decimal = v.Split("+").GetValue(6)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a3 + b3 + c3 + d3 + e3 + f3 + g3) * sl
                        Case "8"
                            Dim a8 As Decimal = v.Split("+").GetValue(0)
                            Dim b8 As Decimal = v.Split("+").GetValue(1)
                            Dim c8 As Decimal = v.Split("+").GetValue(2)
                            Dim d8 As Decimal = v.Split("+").GetValue(3)
                            Dim e8 As Decimal = v.Split("+").GetValue(4)
                            Dim f8 As Decimal = v.Split("+").GetValue(5)
                            Dim g8 As Decimal = v.Split("+").GetValue(6)
                            Dim h8 As Decimal = v.Split("+").GetValue(7)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a8 + b8 + c8 + d8 + e8 + f8 + g8 + h8) * sl
                        Case "9"
                            Dim a11 As Decimal = v.Split("+").GetValue(0)
                            Dim b11 As Decimal = v.Split("+").GetValue(1)
                            Dim c11 As Decimal = v.Split("+").GetValue(2)
                            Dim d11 As Decimal = v.Split("+").GetValue(3)
                            Dim e11 As Decimal = v.Split("+").GetValue(4)
                            Dim f11 As Decimal = v.Split("+").GetValue(5)
                            Dim g11 As Decimal = v.Split("+").GetValue(6)
                            Dim h11 As Decimal = v.Split("+").GetValue(7)
                            Dim i11 As Decimal = v.Split("+").GetValue(8)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a11 + b11 + c11 + d11 + e11 + f11 + g11 + h11 + i11) * sl
                        Case "10"
                            Dim a23 As Decimal = v.Split("+").GetValue(0)
                            Dim b23 As Decimal = v.Split("+").GetValue(1)
                            Dim c23 As Decimal = v.Split("+").GetValue(2)
                            Dim d23 As Decimal = v.Split("+").GetValue(3)
                            Dim e23 As Decimal = v.Split("+").GetValue(4)
                            Dim f23 As Decimal = v.Split("+").GetValue(5)
                            Dim g23 As Decimal = v.Split("+").GetValue(6)
                            Dim h23 As Decimal = v.Split("+").GetValue(7)
                            Dim i23 As Decimal = v.Split("+").GetValue(8)
                            Dim j23 As Decimal = v.Split("+").GetValue(9)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a23 + b23 + c23 + d23 + e23 + f23 + g23 + h23 + i23 + j23) * sl
                        Case "11"
                            Dim a26 As Decimal = v.Split("+").GetValue(0)
                            Dim b26 As Decimal = v.Split("+").GetValue(1)
                            Dim c26 As Decimal = v.Split("+").GetValue(2)
                            Dim d26 As Decimal = v.Split("+").GetValue(3)
                            Dim e26 As Decimal = v.Split("+").GetValue(4)
                            Dim f26 As Decimal = v.Split("+").GetValue(5)
                            Dim g26 As Decimal = v.Split("+").GetValue(6)
                            Dim h26 As Decimal = v.Split("+").GetValue(7)
                            Dim i26 As Decimal = v.Split("+").GetValue(8)
                            Dim j26 As Decimal = v.Split("+").GetValue(9)
                            Dim k26 As Decimal = v.Split("+").GetValue(10)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a26 + b26 + c26 + d26 + e26 + f26 + g26 + h26 + i26 + j26 + k26) * sl

                        Case "12"
                            Dim a28 As Decimal = v.Split("+").GetValue(0)
                            Dim b28 As Decimal = v.Split("+").GetValue(1)
                            Dim c28 As Decimal = v.Split("+").GetValue(2)
                            Dim d28 As Decimal = v.Split("+").GetValue(3)
                            Dim e28 As Decimal = v.Split("+").GetValue(4)
                            Dim f28 As Decimal = v.Split("+").GetValue(5)
                            Dim g28 As Decimal = v.Split("+").GetValue(6)
                            Dim h28 As Decimal = v.Split("+").GetValue(7)
                            Dim i28 As Decimal = v.Split("+").GetValue(8)
                            Dim j28 As Decimal = v.Split("+").GetValue(9)
                            Dim k28 As Decimal = v.Split("+").GetValue(10)
                            Dim l28 As Decimal = v.Split("+").GetValue(11)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (a28 + b28 + c28 + d28 + e28 + f28 + g28 + h28 + i28 + j28 + k28 + l28) * sl
                        Case "13"
                            Dim m31 As Decimal = v.Split("+").GetValue(0)
                            Dim a31 As Decimal = v.Split("+").GetValue(1)
                            Dim b31 As Decimal = v.Split("+").GetValue(2)
                            Dim c31 As Decimal = v.Split("+").GetValue(3)
                            Dim d31 As Decimal = v.Split("+").GetValue(4)
                            Dim e31 As Decimal = v.Split("+").GetValue(5)
                            Dim f31 As Decimal = v.Split("+").GetValue(6)
                            Dim g31 As Decimal = v.Split("+").GetValue(7)
                            Dim h31 As Decimal = v.Split("+").GetValue(8)
                            Dim i31 As Decimal = v.Split("+").GetValue(9)
                            Dim j31 As Decimal = v.Split("+").GetValue(10)
                            Dim k31 As Decimal = v.Split("+").GetValue(11)
                            Dim l31 As Decimal = v.Split("+").GetValue(12)
                            ' The thirteen parts at indexes 0 to 12 are all summed. The leading
                            ' variable name only marks index 0, and the order of addition does not
                            ' change the Decimal sum.
                            DataGridView5.CurrentRow.Cells("平方数").Value = (m31 + a31 + b31 + c31 + d31 + e31 + f31 + g31 + h31 + i31 + j31 + k31 + l31) * sl

                        Case "14"
                            Dim m35 As Decimal = v.Split("+").GetValue(0)
                            Dim a35 As Decimal = v.Split("+").GetValue(1)
                            Dim b35 As Decimal = v.Split("+").GetValue(2)
                            Dim c35 As Decimal = v.Split("+").GetValue(3)
                            Dim d35 As Decimal = v.Split("+").GetValue(4)
                            Dim e35 As Decimal = v.Split("+").GetValue(5)
                            Dim f35 As Decimal = v.Split("+").GetValue(6)
                            Dim g35 As Decimal = v.Split("+").GetValue(7)
                            Dim h35 As Decimal = v.Split("+").GetValue(8)
                            Dim i35 As Decimal = v.Split("+").GetValue(9)
                            Dim j35 As Decimal = v.Split("+").GetValue(10)
                            Dim k35 As Decimal = v.Split("+").GetValue(11)
                            Dim l35 As Decimal = v.Split("+").GetValue(12)
                            Dim m32 As Decimal = v.Split("+").GetValue(13)
                            DataGridView5.CurrentRow.Cells("平方数").Value = (m35 + a35 + b35 + c35 + d35 + e35 + f35 + g35 + h35 + i35 + j35 + k35 + l35 + m32) * sl

                    End Select

                Catch ex As Exception
                End Try
                ' Recalculates the chain and calls rowcount with the summed 平方数, as the * path
                ' does. 备注1 is not derived on the + path, so 加工金额 uses whatever 备注1 already holds.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        rowcount()
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
1:
        ' Label 1, which the config entry 16 jump also lands on. The numeric section runs only
        ' when the current cell's value passes IsNumeric. Edits of text columns such as 规格, 品名 or
        ' 单位 fail this test and fall to the Else branch, where they end silently because those
        ' columns are not listed there.
        If IsNumeric(DataGridView5.CurrentCell.Value) = True Then
            ' One Try covers every column handler below. An exception that no inner Try catches
            ' shows the error box and skips all the remaining handlers and the final rowcount.
            Try
                ' The 重量 handler needs config entry 29 to be "1" and a positive 重量. By then sl
                ' already holds this new 重量, because it was read from the same cell before the
                ' parsing started.
                If objdb.ReturnValue("select 项值 from 系统配置 where 编号=29") = "1" Then
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "重量" And DataGridView5.CurrentCell.Value > 0 Then
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("重量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                            ' Re-parses 规格 from the row, because the current cell is 重量 and not
                            ' 规格, and scales the new area by sl. The * path here is not gated by
                            ' config entry 16, unlike the + path below.
                            If Convert.ToString(DataGridView5.CurrentRow.Cells("规格").Value).Trim.Contains("*") = True Then
                                Try
                                    Try


                                        ' Uses the same unit stripping as the 规格 edit path. A 规格
                                        ' of "2*3" with 重量 4 gives 平方数 24.
                                        Dim v As String = DataGridView5.CurrentRow.Cells("规格").Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")


                                        ' Supports two to six parts and writes only 平方数. 备注1 is
                                        ' not derived here, unlike the 规格 edit path.
                                        Select Case v.Split("*").Count.ToString
                                            Case "2"
                                                Dim a4 As Decimal = v.Split("*").GetValue(0)
                                                Dim b4 As Decimal = v.Split("*").GetValue(1)
                                                DataGridView5.CurrentRow.Cells("平方数").Value = (a4 * b4) * sl

                                            Case "3"
                                                Dim a2 As Decimal = v.Split("*").GetValue(0)
                                                Dim b2 As Decimal = v.Split("*").GetValue(1)
                                                Dim c2 As Decimal = v.Split("*").GetValue(2)
                                                DataGridView5.CurrentRow.Cells("平方数").Value = (a2 * b2 * c2) * sl

                                            Case "4"
                                                Dim a7 As Decimal = v.Split("*").GetValue(0)
                                                Dim b7 As Decimal = v.Split("*").GetValue(1)
                                                Dim c7 As Decimal = v.Split("*").GetValue(2)
                                                Dim d7 As Decimal = v.Split("*").GetValue(3)
                                                DataGridView5.CurrentRow.Cells("平方数").Value = (a7 * b7 * c7 * d7) * sl
                                            Case "5"
                                                Dim a6 As Decimal = v.Split("*").GetValue(0)
                                                Dim b6 As Decimal = v.Split("*").GetValue(1)
                                                Dim c6 As Decimal = v.Split("*").GetValue(2)
                                                Dim d6 As Decimal = v.Split("*").GetValue(3)
                                                Dim e6 As Decimal = v.Split("*").GetValue(4)
                                                DataGridView5.CurrentRow.Cells("平方数").Value = (a6 * b6 * c6 * d6 * e6) * sl
                                            Case "6"
                                                Dim a5 As Decimal = v.Split("*").GetValue(0)
                                                Dim b5 As Decimal = v.Split("*").GetValue(1)
                                                Dim c5 As Decimal = v.Split("*").GetValue(2)
                                                Dim d5 As Decimal = v.Split("*").GetValue(3)
                                                Dim e5 As Decimal = v.Split("*").GetValue(4)
                                                Dim f5 As Decimal = v.Split("*").GetValue(5)
                                                DataGridView5.CurrentRow.Cells("平方数").Value = (a5 * b5 * c5 * d5 * e5 * f5) * sl
                                        End Select

                                    Catch ex As Exception
                                    End Try
                                    ' The chain runs here without the DBNull check used elsewhere.
                                    ' A failed conversion is caught by the enclosing Try and stops
                                    ' the chain at that step, so the cells after it keep their old
                                    ' values. rowcount is not called inside this block and runs at
                                    ' the end of the numeric section.
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)
                                Catch ex As Exception

                                End Try
                            End If
                            ' This is a separate If and not an ElseIf, so a 规格 that holds both *
                            ' and + goes through both parsers. A part that still contains the
                            ' other sign fails conversion and is absorbed by that parser's Catch.
                            If Convert.ToString(DataGridView5.CurrentRow.Cells("规格").Value).Trim.Contains("+") = True Then
                                Dim s As String = "0"
                                s = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                                ' Unlike GoTo 1, GoTo 2 lands just before the Else. It leaves the
                                ' numeric section without running the remaining column handlers or
                                ' rowcount.
                                If s = 0 Then
                                    GoTo 2
                                End If

                                Try

                                    ' Strips the same length and weight units as the + branch of
                                    ' the 规格 edit path, and then sums the parts times the new sl.
                                    Dim v As String = DataGridView5.CurrentRow.Cells("规格").Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "").Replace("kg", "").Replace("mg", "").Replace("g", "").Replace("千克", "").Replace("公斤", "").Replace("斤", "")


                                    Select Case v.Split("+").Count.ToString
                                        Case "2"
                                            Dim a4 As Decimal = v.Split("+").GetValue(0)
                                            Dim b4 As Decimal = v.Split("+").GetValue(1)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a4 + b4) * sl

                                        Case "3"
                                            Dim a2 As Decimal = v.Split("+").GetValue(0)
                                            Dim b2 As Decimal = v.Split("+").GetValue(1)
                                            Dim c2 As Decimal = v.Split("+").GetValue(2)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a2 + b2 + c2) * sl
                                        Case "4"
                                            Dim a7 As Decimal = v.Split("+").GetValue(0)
                                            Dim b7 As Decimal = v.Split("+").GetValue(1)
                                            Dim c7 As Decimal = v.Split("+").GetValue(2)
                                            Dim d7 As Decimal = v.Split("+").GetValue(3)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a7 + b7 + c7 + d7) * sl
                                        Case "5"
                                            Dim a6 As Decimal = v.Split("+").GetValue(0)
                                            Dim b6 As Decimal = v.Split("+").GetValue(1)
                                            Dim c6 As Decimal = v.Split("+").GetValue(2)
                                            Dim d6 As Decimal = v.Split("+").GetValue(3)
                                            Dim e6 As Decimal = v.Split("+").GetValue(4)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a6 + b6 + c6 + d6 + e6) * sl
                                        Case "6"
                                            Dim a5 As Decimal = v.Split("+").GetValue(0)
                                            Dim b5 As Decimal = v.Split("+").GetValue(1)
                                            Dim c5 As Decimal = v.Split("+").GetValue(2)
                                            Dim d5 As Decimal = v.Split("+").GetValue(3)
                                            Dim e5 As Decimal = v.Split("+").GetValue(4)
                                            Dim f5 As Decimal = v.Split("+").GetValue(5)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a5 + b5 + c5 + d5 + e5 + f5) * sl
                                        Case "7"
                                            Dim a3 As Decimal = v.Split("+").GetValue(0)
                                            Dim b3 As Decimal = v.Split("+").GetValue(1)
                                            Dim c3 As Decimal = v.Split("+").GetValue(2)
                                            Dim d3 As Decimal = v.Split("+").GetValue(3)
                                            Dim e3 As Decimal = v.Split("+").GetValue(4)
                                            Dim f3 As Decimal = v.Split("+").GetValue(5)
                                            Dim g3 As Decimal = v.Split("+").GetValue(6)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a3 + b3 + c3 + d3 + e3 + f3 + g3) * sl
                                        Case "8"
                                            Dim a8 As Decimal = v.Split("+").GetValue(0)
                                            Dim b8 As Decimal = v.Split("+").GetValue(1)
                                            Dim c8 As Decimal = v.Split("+").GetValue(2)
                                            Dim d8 As Decimal = v.Split("+").GetValue(3)
                                            Dim e8 As Decimal = v.Split("+").GetValue(4)
                                            Dim f8 As Decimal = v.Split("+").GetValue(5)
                                            Dim g8 As Decimal = v.Split("+").GetValue(6)
                                            Dim h8 As Decimal = v.Split("+").GetValue(7)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a8 + b8 + c8 + d8 + e8 + f8 + g8 + h8) * sl
                                        Case "9"
                                            Dim a11 As Decimal = v.Split("+").GetValue(0)
                                            Dim b11 As Decimal = v.Split("+").GetValue(1)
                                            Dim c11 As Decimal = v.Split("+").GetValue(2)
                                            Dim d11 As Decimal = v.Split("+").GetValue(3)
                                            Dim e11 As Decimal = v.Split("+").GetValue(4)
                                            Dim f11 As Decimal = v.Split("+").GetValue(5)
                                            Dim g11 As Decimal = v.Split("+").GetValue(6)
                                            Dim h11 As Decimal = v.Split("+").GetValue(7)
                                            Dim i11 As Decimal = v.Split("+").GetValue(8)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a11 + b11 + c11 + d11 + e11 + f11 + g11 + h11 + i11) * sl
                                        Case "10"
                                            Dim a23 As Decimal = v.Split("+").GetValue(0)
                                            Dim b23 As Decimal = v.Split("+").GetValue(1)
                                            Dim c23 As Decimal = v.Split("+").GetValue(2)
                                            Dim d23 As Decimal = v.Split("+").GetValue(3)
                                            Dim e23 As Decimal = v.Split("+").GetValue(4)
                                            Dim f23 As Decimal = v.Split("+").GetValue(5)
                                            Dim g23 As Decimal = v.Split("+").GetValue(6)
                                            Dim h23 As Decimal = v.Split("+").GetValue(7)
                                            Dim i23 As Decimal = v.Split("+").GetValue(8)
                                            Dim j23 As Decimal = v.Split("+").GetValue(9)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a23 + b23 + c23 + d23 + e23 + f23 + g23 + h23 + i23 + j23) * sl
                                        Case "11"
                                            Dim a26 As Decimal = v.Split("+").GetValue(0)
                                            Dim b26 As Decimal = v.Split("+").GetValue(1)
                                            Dim c26 As Decimal = v.Split("+").GetValue(2)
                                            Dim d26 As Decimal = v.Split("+").GetValue(3)
                                            Dim e26 As Decimal = v.Split("+").GetValue(4)
                                            Dim f26 As Decimal = v.Split("+").GetValue(5)
                                            Dim g26 As Decimal = v.Split("+").GetValue(6)
                                            Dim h26 As Decimal = v.Split("+").GetValue(7)
                                            Dim i26 As Decimal = v.Split("+").GetValue(8)
                                            Dim j26 As Decimal = v.Split("+").GetValue(9)
                                            Dim k26 As Decimal = v.Split("+").GetValue(10)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a26 + b26 + c26 + d26 + e26 + f26 + g26 + h26 + i26 + j26 + k26) * sl

                                        Case "12"
                                            Dim a28 As Decimal = v.Split("+").GetValue(0)
                                            Dim b28 As Decimal = v.Split("+").GetValue(1)
                                            Dim c28 As Decimal = v.Split("+").GetValue(2)
                                            Dim d28 As Decimal = v.Split("+").GetValue(3)
                                            Dim e28 As Decimal = v.Split("+").GetValue(4)
                                            Dim f28 As Decimal = v.Split("+").GetValue(5)
                                            Dim g28 As Decimal = v.Split("+").GetValue(6)
                                            Dim h28 As Decimal = v.Split("+").GetValue(7)
                                            Dim i28 As Decimal = v.Split("+").GetValue(8)
                                            Dim j28 As Decimal = v.Split("+").GetValue(9)
                                            Dim k28 As Decimal = v.Split("+").GetValue(10)
                                            Dim l28 As Decimal = v.Split("+").GetValue(11)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a28 + b28 + c28 + d28 + e28 + f28 + g28 + h28 + i28 + j28 + k28 + l28) * sl
                                        Case "13"
                                            Dim m31 As Decimal = v.Split("+").GetValue(0)
                                            Dim a31 As Decimal = v.Split("+").GetValue(1)
                                            Dim b31 As Decimal = v.Split("+").GetValue(2)
                                            Dim c31 As Decimal = v.Split("+").GetValue(3)
                                            Dim d31 As Decimal = v.Split("+").GetValue(4)
                                            Dim e31 As Decimal = v.Split("+").GetValue(5)
                                            Dim f31 As Decimal = v.Split("+").GetValue(6)
                                            Dim g31 As Decimal = v.Split("+").GetValue(7)
                                            Dim h31 As Decimal = v.Split("+").GetValue(8)
                                            Dim i31 As Decimal = v.Split("+").GetValue(9)
                                            Dim j31 As Decimal = v.Split("+").GetValue(10)
                                            Dim k31 As Decimal = v.Split("+").GetValue(11)
                                            Dim l31 As Decimal = v.Split("+").GetValue(12)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (m31 + a31 + b31 + c31 + d31 + e31 + f31 + g31 + h31 + i31 + j31 + k31 + l31) * sl

                                        Case "14"
                                            Dim m35 As Decimal = v.Split("+").GetValue(0)
                                            Dim a35 As Decimal = v.Split("+").GetValue(1)
                                            Dim b35 As Decimal = v.Split("+").GetValue(2)
                                            Dim c35 As Decimal = v.Split("+").GetValue(3)
                                            Dim d35 As Decimal = v.Split("+").GetValue(4)
                                            Dim e35 As Decimal = v.Split("+").GetValue(5)
                                            Dim f35 As Decimal = v.Split("+").GetValue(6)
                                            Dim g35 As Decimal = v.Split("+").GetValue(7)
                                            Dim h35 As Decimal = v.Split("+").GetValue(8)
                                            Dim i35 As Decimal = v.Split("+").GetValue(9)
                                            Dim j35 As Decimal = v.Split("+").GetValue(10)
                                            Dim k35 As Decimal = v.Split("+").GetValue(11)
                                            Dim l35 As Decimal = v.Split("+").GetValue(12)
                                            Dim m32 As Decimal = v.Split("+").GetValue(13)
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (m35 + a35 + b35 + c35 + d35 + e35 + f35 + g35 + h35 + i35 + j35 + k35 + l35 + m32) * sl

                                    End Select

                                Catch ex As Exception
                                End Try
                                ' Recalculates from the weight-scaled sum and calls rowcount.
                                ' rowcount runs once more at the end of the numeric section in the
                                ' same call.
                                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                    Try
                                        DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                        DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                                        rowcount()
                                    Catch ex As Exception

                                    End Try

                                End If

                            End If
                        End If
                    ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                        ' With config entry 29 on, a 平方数 typed as the text "0" is replaced by "1".
                        ' The check just below then sees 1 > 0 and recalculates the chain with 平方数
                        ' 1.
                        DataGridView5.CurrentCell.Value = "1"

                    End If
                End If
                ' Runs whatever config entry 29 holds. A positive 平方数 recomputes 总平方数, 金额 and
                ' every later total. rowcount is left to the end of the numeric section.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value > 0 Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        Catch ex As Exception

                        End Try
                    End If
                ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                    ' Here config entry 29 is off. A 平方数 of "0" is turned into "1" without
                    ' recalculating, so 总平方数 and the amounts keep their old values in this call,
                    ' and only rowcount runs afterwards.
                    DataGridView5.CurrentCell.Value = "1"

                End If
                ' When 总平方数 is edited, 平方数 is solved as 总平方数 / 数量, so 12 with 数量 4 gives 3. 金额 and
                ' the later totals follow, and 总平方数 itself keeps the typed value. A zero 数量 throws
                ' inside the local Try and the row keeps its values.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "总平方数" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("平方数").Value = CType(DataGridView5.CurrentRow.Cells("总平方数").Value, Decimal) / CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        Catch ex As Exception

                        End Try
                    End If
                End If
                ' This Try is local, so a failure while handling 备注1 skips only this block. The
                ' later 加工单价 to 折扣 handlers and rowcount still run.
                Try
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Then
                        If IsNumeric(DataGridView5.CurrentRow.Cells("备注1").Value) = True Then

                            ' Sets 数量 to 备注1 − 备注2 using late-bound subtraction, so 备注1 10 with
                            ' 备注2 2 gives 数量 8. The chain then uses the new 数量, and the 备注1
                            ' handler further down recomputes from 加工金额 onward again.
                            DataGridView5.CurrentRow.Cells("数量").Value = DataGridView5.CurrentRow.Cells("备注1").Value - DataGridView5.CurrentRow.Cells("备注2").Value
                            If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                Try
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' An edit of 单价 or 数量 recomputes 总平方数 and 金额 first. 备注1 is then re-derived from 规格
                ' with the new 数量 before 加工金额 is taken from it.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("金额").Value = CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal)
                            Try
                                ' 规格 is read from the row with the length units stripped. If 规格 is
                                ' empty, the call to ToString throws, and the inner Catch keeps
                                ' the old 备注1 while the rest of the chain continues.
                                Dim v5 As String = DataGridView5.CurrentRow.Cells("规格").Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")

                                ' Only two or three *-separated parts change 备注1. For "1000*500"
                                ' with 数量 2, the result is (1500×0.001×2)×2 = 6. A 规格 without *
                                ' splits into one part, matches no case, and leaves 备注1 alone.
                                Select Case v5.Split("*").Count.ToString
                                    Case "2"
                                        Dim a5 As Decimal = v5.Split("*").GetValue(0)
                                        Dim b5 As Decimal = v5.Split("*").GetValue(1)
                                        Try
                                            DataGridView5.CurrentRow.Cells("备注1").Value = (((a5 + b5) * 0.001) * 2) * CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal)

                                        Catch ex As Exception

                                        End Try


                                    Case "3"
                                        Dim a As Decimal = v5.Split("*").GetValue(0)
                                        Dim b As Decimal = v5.Split("*").GetValue(1)
                                        Dim c As Decimal = v5.Split("*").GetValue(2)
                                        Try
                                            DataGridView5.CurrentRow.Cells("备注1").Value = (((a + b + c) * 0.001) * 2) * CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal)

                                        Catch ex As Exception

                                        End Try
                                End Select
                            Catch ex As Exception
                            End Try

                            ' 加工金额 uses the 备注1 just derived, so changing 数量 also moves the
                            ' processing charge and the tax on it.
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                        Catch ex As Exception

                        End Try
                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Then
                    Dim x As String = "1"

                    ' Config entry 12 decides which value the typed 金额 solves for. The String is
                    ' compared with the Integer 1 under VB conversion, and any other value takes
                    ' the Else branch, which solves for 单价.
                    x = objdb.ReturnValue("select 项值 from 系统配置 where 编号=12")
                    If x = 1 Then
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' Config 12 = 1 solves for 数量: 金额 / (单价 × 平方数). For 120 / (10 × 6), 数量
                            ' is 2. A local Try absorbs a zero 单价 or 平方数 (单价 is 0 by default on a
                            ' new item), so the row keeps its values and rowcount still runs.
                            Try
                                DataGridView5.CurrentRow.Cells("数量").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) / (CType(DataGridView5.CurrentRow.Cells("单价").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal))
                                DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                                DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                                DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                                DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)
                            Catch ex As Exception

                            End Try
                        End If
                    Else
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' Solves for 单价 = 金额 / (数量 × 平方数), so 120 / (2 × 6) gives 10. This
                            ' branch has no local Try, so a zero 数量 or 平方数 raises into the outer
                            ' Catch. The error box then appears and the later handlers and
                            ' rowcount do not run.
                            DataGridView5.CurrentRow.Cells("单价").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) / (CType(DataGridView5.CurrentRow.Cells("数量").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("平方数").Value, Decimal))
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)
                        End If
                    End If

                End If
                ' An edit of 加工单价 recomputes 加工金额 and then 税额, 总金额 and 折后金额. 金额 and 总平方数 are left
                ' as they are. A failed conversion here goes to the outer Catch and shows the
                ' error box.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("备注1").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工单价").Value) Then
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)
                    End If
                End If
                ' Runs for a 备注1 edit even when the block above has already recomputed the chain.
                ' With the same inputs, it writes the same 加工金额 and totals again.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("备注1").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工单价").Value) Then
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                    End If
                End If
                ' Editing 加工金额 divides by 备注1. If it is zero, the error box appears and
                ' the later checks and rowcount in this call are skipped.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("备注1").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工金额").Value) Then
                        ' The unit price is solved from the typed amount, and the amount is then
                        ' rewritten as 备注1 × 加工单价. With Decimal division, 10 over 备注1 3 gives
                        ' 3.3333333333333333333333333333. The stored 加工金额 becomes
                        ' 9.9999999999999999999999999999, not the 10 that was typed.
                        DataGridView5.CurrentRow.Cells("加工单价").Value = CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) / CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CType(DataGridView5.CurrentRow.Cells("备注1").Value, Decimal) * CType(DataGridView5.CurrentRow.Cells("加工单价").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                    End If
                End If
                ' An edit of 其它费用 changes only the tax base, so 税额, 总金额 and 折后金额 are recomputed.
                ' With 金额 100, 加工金额 0, 其它费用 20 and 税率 10, 税额 is 12 and 总金额 132.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                    End If
                End If
                ' An edit of 税率 reapplies the percentage to 金额 + 加工金额 + 其它费用. Raising 税率 from 10
                ' to 13 on a base of 200 moves 税额 from 20 to 26.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("税率").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("税额").Value = (CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal)) * CType(DataGridView5.CurrentRow.Cells("税率").Value, Decimal) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                    End If
                End If
                ' 让利 feeds only 折后金额. 总金额 is recomputed from the stored 税额, which is not
                ' recalculated here. For example, 总金额 44, 折扣 90 and 让利 5 give 44×90/100 − 5 =
                ' 34.6.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "让利" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("让利").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("总金额").Value = CType(DataGridView5.CurrentRow.Cells("金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("加工金额").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("其它费用").Value, Decimal) + CType(DataGridView5.CurrentRow.Cells("税额").Value, Decimal)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)

                    End If
                End If
                ' 折扣 changes only 折后金额 = 总金额 × 折扣 / 100 − 让利. With 总金额 200 and 折扣 85, that is 170
                ' when 让利 is 0.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("折扣").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("总金额").Value) Then
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CType(DataGridView5.CurrentRow.Cells("让利").Value, Decimal)
                    End If
                End If
                ' Runs once at the end of every numeric edit that gets this far. It is skipped
                ' when GoTo 2 is taken or when an exception reaches the Catch below.
                rowcount()

            Catch ex As Exception
                ' The message box shows the full exception text, stack trace included, and the
                ' handlers after the failing one are skipped for this edit.
                MsgBox("出错了！" & vbCr & ex.ToString)
            End Try
2:
        Else
            ' A non-numeric value in one of the listed columns only triggers the message box, and
            ' no value is recomputed. Columns not in the list, such as 平方数, 总平方数, 备注1, 让利 and 重量,
            ' accept non-numeric text without any message.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then

                MsgBox("输入不是数值！")
                ' Re-selects the cell to draw attention to it. The entered text stays in the cell.
                DataGridView5.CurrentCell.Selected = True
            End If
        End If
    End Sub
End Class
