' Recalculates the current row of DataGridView5 after one of its cells has been edited, choosing
' each step by the name of the column that holds the current cell. A 品名 or 单位 entry for a 货号
' missing from 商品清单 gets starting values and is passed to InsertMXbilltmp, while a known 货号 with a
' different 品名 is handed to samehuoHaoNoSamePingFangMiXiShu. A 规格 of numbers joined by "*" or "+"
' becomes 平方数 as their product or sum. Numeric edits feed a fixed chain from 平方数 and 数量 down to
' 折后金额, followed by rowcount. Settings 12, 16, 26 and 29 of 系统配置 are read through objdb on every
' call.
Imports PrintWin.publicClass
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports System.Data.OleDb
Imports FastReport
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The work is a series of independent blocks, each with its own Try, run in order on the same
    ''' CurrentRow; a block acts only when the current column matches its test. Errors in the blocks
    ''' before the numeric check are discarded silently, so a failure leaves earlier cell writes in
    ''' place and lets the next block run. Errors in the numeric branch are shown in a message box
    ''' instead. Cells are reached by column name, so a column missing from the grid raises an
    ''' exception that the enclosing block handles in the same way.
    ''' </summary>
    Private Sub cellTranDataPingFangMiXiShu()
        '进行更改的时候添加到临时表里面，如果没有商品添加到商品信息临时表里面如果有的话添加到明细临时表里面
        Try
            ' Handles a 品名 edit when both 货号 and 品名 are filled in. In these late-bound comparisons
            ' a Nothing value counts as blank text, so a row without a 货号 skips this block and is
            ' taken by the next one instead.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' Single quotes in 货号 are doubled before it is placed in the SQL text, so a value
                ' such as A'1 is sent as 'A''1'. Every 货号 lookup in this method uses the same
                ' quoting.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") = True Then
                    ' For a 货号 already in 商品清单, nothing happens when the typed 品名 matches the
                    ' stored one. Only a different name leads to samehuoHaoNoSamePingFangMiXiShu,
                    ' and in that case no starting values are written here.
                    If DataGridView5.CurrentRow.Cells("品名").Value.ToString <> objdb.ReturnValue("select 品名 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                        '检索已有的货号
                        Call samehuoHaoNoSamePingFangMiXiShu()
                    End If
                Else
                    '新增一条新记录
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                        ' 平方数 is only defaulted when it is Nothing or blank text, so a value
                        ' already present, for example one worked out earlier from 规格, survives
                        ' the reset of the other columns.
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    ' These starting values make the amount chain below come out at zero: with 数量
                    ' 1 and 单价, 加工单价, 其它费用, 税率 and 让利 all 0, every money column becomes 0 and 总平方数
                    ' equals 平方数.
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                    ' 折扣 is a percentage applied as 折扣 / 100, so 100 leaves 总金额 unchanged when
                    ' 折后金额 is worked out.
                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    ' 重量 is the multiplier for 规格-derived 平方数 when setting 29 is "1", so a new row
                    ' starts with a factor of 1.
                    DataGridView5.CurrentRow.Cells("重量").Value = 1

                    ' The guard passes when either 单价 or 数量 is not DBNull, so it always passes
                    ' right after both were set above. If a cell it does not check is DBNull or
                    ' not numeric, CDec throws, the rest of the chain is skipped and the cells
                    ' already written keep their new values.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' The order of these steps matters: each one reads the values just
                            ' stored in the grid rather than local variables, so 金额 and 加工金额 must
                            ' be written before 税额 reads them, and 税额 before 总金额.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            ' 金额 is 数量 × 单价 × 平方数; for 数量 2, 单价 10 and 平方数 1.5 it is 30, and 总平方数
                            ' above is 3.
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            ' Tax is charged on goods, processing and other fees together, with 税率
                            ' as a percentage: 金额 30, 加工金额 12, 其它费用 5 and 税率 13 give (30 + 12 + 5)
                            ' × 13 / 100 = 6.11.
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            ' 折扣 scales 总金额 as a percentage and 让利 is then subtracted as a fixed
                            ' amount. Continuing the example, 总金额 is 30 + 12 + 5 + 6.11 = 53.11,
                            ' and 折扣 90 with 让利 3 gives 53.11 × 90 / 100 − 3 = 44.799. The product
                            ' here is late-bound on the raw cell values rather than on CDec
                            ' results.
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            ' rowcount runs inside the Try, so it is skipped whenever any step of
                            ' the chain throws.
                            rowcount() '统计表格中的数量、金额
                        Catch ex As Exception

                        End Try
                    End If
                    Dim strNumber As String
                    ' The typed 货号 is passed on as it stands, unlike the blank-货号 block below,
                    ' which takes a number from GetNum.
                    strNumber = DataGridView5.CurrentRow.Cells("货号").Value
                    ' Only when InsertMXbilltmp returns True is strNumber written back into 货号 and
                    ' newRowsIsNothingSetValuePingFangMiXiShu called; on False the row keeps its
                    ' starting values and amounts and nothing further happens.
                    If InsertMXbilltmp(strNumber) = True Then
                        DataGridView5.CurrentRow.Cells("货号").Value = strNumber
                        Call newRowsIsNothingSetValuePingFangMiXiShu()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Same starting values and chain as above, for a 品名 typed on a row whose 货号 is blank
            ' or Nothing. There is no 商品清单 lookup here, because there is no 货号 to look up.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value = "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                '新增一条新记录
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                End If
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                DataGridView5.CurrentRow.Cells("单价").Value = 0
                DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                DataGridView5.CurrentRow.Cells("折扣").Value = 100
                DataGridView5.CurrentRow.Cells("税率").Value = 0
                DataGridView5.CurrentRow.Cells("让利").Value = 0
                DataGridView5.CurrentRow.Cells("重量").Value = 1

                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount() '统计表格中的数量、金额
                    Catch ex As Exception

                    End Try
                End If

                ' The number from GetNum is shown in the grid only after InsertMXbilltmp accepts
                ' it, so a False result leaves 货号 blank and the next 品名 edit on this row comes
                ' back to this block.
                Dim strNumber As String = GetNum()
                If InsertMXbilltmp(strNumber) = True Then
                    DataGridView5.CurrentRow.Cells("货号").Value = strNumber
                    ' 货号 is filled in before newRowsIsNothingSetValuePingFangMiXiShu runs, so that
                    ' call sees the row with its new number already in place.
                    Call newRowsIsNothingSetValuePingFangMiXiShu()
                End If

            End If
        Catch ex As Exception

        End Try

        Try
            ' A 单位 edit repeats the new-item path for a 货号 missing from 商品清单. Unlike the 品名 block,
            ' a 货号 that already exists is left alone here even when its 品名 differs from the stored
            ' one.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单位" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Convert.ToString(DataGridView5.CurrentRow.Cells("货号").Value).Replace("'", "''") & "'") = False Then  '此货号 不存在
                    '新增一条新记录
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    DataGridView5.CurrentRow.Cells("重量").Value = 1

                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            rowcount() '统计表格中的数量、金额
                        Catch ex As Exception

                        End Try
                    End If
                    Dim strNumber As String
                    strNumber = DataGridView5.CurrentRow.Cells("货号").Value
                    If InsertMXbilltmp(strNumber) = True Then
                        DataGridView5.CurrentRow.Cells("货号").Value = strNumber
                        Call newRowsIsNothingSetValuePingFangMiXiShu()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' test is the multiplier for every 平方数 worked out from 规格 below, in both the "*" and "+"
        ' forms and in the 重量 handler. It is read once per call, before any of the column handlers
        ' that use it.
        Dim test As Decimal = 1
        Try
            ' Only when setting 29 equals the text "1" and 重量 holds a number does the multiplier
            ' follow 重量; otherwise it stays 1. Example: 重量 2 makes a 规格 of 1.2*0.8 give 平方数 1.92
            ' instead of 0.96.
            If objdb.ReturnValue("select 项值 from 系统配置 where 编号=29") = "1" Then
                If IsNumeric(DataGridView5.CurrentRow.Cells("重量").Value) Then
                    test = DataGridView5.CurrentRow.Cells("重量").Value
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable setting or a 重量 that cannot be stored in a
            ' Decimal, falls back to a multiplier of 1.
            test = 1
        End Try
        Try
            ' The "*" form is tested first, so a 规格 containing both "*" and "+" is treated as a
            ' product here; for 2*3+4 the parts are 2 and 3+4, CDec fails on the second, and 平方数
            ' is left as it was.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("*") = True Then
                Dim can As String = "0"
                can = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                ' Setting 16 at 0 turns 规格 parsing off. Exit Try leaves the Try that wraps both
                ' the "*" and "+" forms, so neither the parse nor the chain nor rowcount runs. A
                ' setting that CDbl cannot read ends the block the same way through its Catch.
                If CDbl(can) = 0 Then Exit Try
                Try
                    Dim hou1 As String
                    ' Units are stripped in order, so "mm" and "cm" are removed before a lone "m"
                    ' could split them. "1200MM*600MM" becomes 1200*600, and "2.4 m * 1.2 m"
                    ' becomes 2.4*1.2 once spaces are removed. Any other text left in a part makes
                    ' CDec fail.
                    hou1 = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")
                    ' aa is the number of parts as text, and each ElseIf matches one count from 2
                    ' to 6. A 规格 with seven or more parts matches none of them, so 平方数 keeps its
                    ' old value while the chain below still runs on it.
                    Dim aa As String = hou1.Split("*").Count.ToString
                    Dim a As Decimal
                    Dim b As Decimal
                    Dim c As Decimal
                    Dim d As Decimal
                    Dim e As Decimal
                    Dim f As Decimal
                    ' Two parts give their product times the multiplier: 1.2*0.8 with test 1 gives
                    ' 0.96, and three parts such as 2*3*0.5 give 3.
                    If aa = "2" Then '2个维度
                        ' The string is split again for every part. Each part must be a plain
                        ' number once units are stripped, or CDec throws and the inner Catch
                        ' leaves 平方数 unchanged.
                        a = CDec(hou1.Split("*").GetValue(0))
                        b = CDec(hou1.Split("*").GetValue(1))

                        DataGridView5.CurrentRow.Cells("平方数").Value = (a * b) * test
                    ElseIf aa = "3" Then '3个维度
                        a = CDec(hou1.Split("*").GetValue(0))
                        b = CDec(hou1.Split("*").GetValue(1))
                        c = CDec(hou1.Split("*").GetValue(2))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c) * test
                    ElseIf aa = "4" Then
                        a = CDec(hou1.Split("*").GetValue(0))
                        b = CDec(hou1.Split("*").GetValue(1))
                        c = CDec(hou1.Split("*").GetValue(2))
                        d = CDec(hou1.Split("*").GetValue(3))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d) * test
                    ElseIf aa = "5" Then
                        a = CDec(hou1.Split("*").GetValue(0))
                        b = CDec(hou1.Split("*").GetValue(1))
                        c = CDec(hou1.Split("*").GetValue(2))
                        d = CDec(hou1.Split("*").GetValue(3))
                        e = CDec(hou1.Split("*").GetValue(4))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d * e) * test
                    ElseIf aa = "6" Then
                        a = CDec(hou1.Split("*").GetValue(0))
                        b = CDec(hou1.Split("*").GetValue(1))
                        c = CDec(hou1.Split("*").GetValue(2))
                        d = CDec(hou1.Split("*").GetValue(3))
                        e = CDec(hou1.Split("*").GetValue(4))
                        f = CDec(hou1.Split("*").GetValue(5))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d * e * f) * test
                    End If
                Catch ex As Exception

                End Try
                ' The chain runs whether or not parsing succeeded, so a 规格 that could not be read
                ' still refreshes the amounts from the current 平方数 and calls rowcount.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount() '统计表格中的数量、金额
                    Catch ex As Exception

                    End Try
                End If
            ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("+") = True Then
                Dim can As String = "0"
                can = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                If CDbl(can) = 0 Then Exit Try
                Try
                    Dim hou1 As String
                    ' Weight units are stripped as well as lengths. Because "m" is removed
                    ' earlier, "mg" has already become "g" by the time the "mg" replace runs, and
                    ' the "g" replace then removes it. Example: "3kg+2.5kg" becomes 3+2.5.
                    hou1 = DataGridView5.CurrentCell.Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "").Replace("kg", "").Replace("mg", "").Replace("g", "").Replace("千克", "").Replace("公斤", "").Replace("斤", "")
                    ' Between 2 and 14 parts are accepted; fifteen or more match no branch and
                    ' leave 平方数 unchanged.
                    Dim aa As String = hou1.Split("+").Count.ToString
                    Dim a As Decimal
                    Dim b As Decimal
                    Dim c As Decimal
                    Dim d As Decimal
                    Dim e As Decimal
                    Dim f As Decimal
                    Dim g As Decimal
                    Dim h As Decimal
                    Dim i As Decimal
                    Dim j As Decimal
                    Dim k As Decimal
                    Dim l As Decimal
                    Dim m As Decimal
                    Dim n As Decimal

                    If aa = "2" Then '2个维度
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        ' For 3+2.5 with test 1 this gives 平方数 5.5; with setting 29 at "1" and 重量
                        ' 2 it gives 11.
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b) * test
                    ElseIf aa = "3" Then '3个维度
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c) * test
                    ElseIf aa = "4" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d) * test
                    ElseIf aa = "5" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e) * test
                    ElseIf aa = "6" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f) * test
                    ElseIf aa = "7" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g) * test
                    ElseIf aa = "8" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h) * test
                    ElseIf aa = "9" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i) * test
                    ElseIf aa = "10" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        j = CDec(hou1.Split("+").GetValue(9))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j) * test
                    ElseIf aa = "11" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        j = CDec(hou1.Split("+").GetValue(9))
                        k = CDec(hou1.Split("+").GetValue(10))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k) * test
                    ElseIf aa = "12" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        j = CDec(hou1.Split("+").GetValue(9))
                        k = CDec(hou1.Split("+").GetValue(10))
                        l = CDec(hou1.Split("+").GetValue(11))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l) * test
                    ElseIf aa = "13" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        j = CDec(hou1.Split("+").GetValue(9))
                        k = CDec(hou1.Split("+").GetValue(10))
                        l = CDec(hou1.Split("+").GetValue(11))
                        m = CDec(hou1.Split("+").GetValue(12))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l + m) * test
                    ElseIf aa = "14" Then
                        a = CDec(hou1.Split("+").GetValue(0))
                        b = CDec(hou1.Split("+").GetValue(1))
                        c = CDec(hou1.Split("+").GetValue(2))
                        d = CDec(hou1.Split("+").GetValue(3))
                        e = CDec(hou1.Split("+").GetValue(4))
                        f = CDec(hou1.Split("+").GetValue(5))
                        g = CDec(hou1.Split("+").GetValue(6))
                        h = CDec(hou1.Split("+").GetValue(7))
                        i = CDec(hou1.Split("+").GetValue(8))
                        j = CDec(hou1.Split("+").GetValue(9))
                        k = CDec(hou1.Split("+").GetValue(10))
                        l = CDec(hou1.Split("+").GetValue(11))
                        m = CDec(hou1.Split("+").GetValue(12))
                        n = CDec(hou1.Split("+").GetValue(13))
                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l + m + n) * test
                    End If
                Catch ex As Exception

                End Try
                ' Same chain as after the "*" form, again using whatever 平方数 now holds.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount() '统计表格中的数量、金额
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try

        ' The remaining handlers run only for a numeric current value. A non-numeric value goes to
        ' the Else at the end, which warns only for money and quantity columns, so text typed into
        ' 品名, 单位 or 规格 passes without a message.
        If IsNumeric(DataGridView5.CurrentCell.Value) = True Then
            Try
                ' Exceptions not absorbed by an inner Try reach the Catch at the end of this
                ' branch, which shows them and skips the closing rowcount. Setting 29 is read
                ' again here and gates the 重量 handler.
                If objdb.ReturnValue("select 项值 from 系统配置 where 编号=29") = "1" Then
                    ' A positive 重量 rescales 平方数 from the row's 规格 using the multiplier read at
                    ' the top, which already holds this 重量 when setting 29 is "1".
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "重量" And DataGridView5.CurrentCell.Value > 0 Then
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("重量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                            ' Unlike the "+" form below and the 规格 edit above, this "*" form does
                            ' not consult setting 16. If 规格 holds both "*" and "+", both forms run
                            ' one after the other. An empty 规格 is read as blank text and matches
                            ' neither form.
                            If Convert.ToString(DataGridView5.CurrentRow.Cells("规格").Value).Trim.Contains("*") = True Then
                                Try
                                    Try
                                        Dim hou1 As String
                                        ' Same parsing as the 规格 edit, applied to the row's 规格
                                        ' cell because the current cell is 重量. A 规格 of 1.2*0.8
                                        ' with 重量 3 gives 平方数 2.88.
                                        hou1 = DataGridView5.CurrentRow.Cells("规格").Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")
                                        Dim aa As String = hou1.Split("*").Count.ToString
                                        Dim a As Decimal
                                        Dim b As Decimal
                                        Dim c As Decimal
                                        Dim d As Decimal
                                        Dim e As Decimal
                                        Dim f As Decimal
                                        If aa = "2" Then '2个维度
                                            a = CDec(hou1.Split("*").GetValue(0))
                                            b = CDec(hou1.Split("*").GetValue(1))
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a * b) * test
                                        ElseIf aa = "3" Then '3个维度
                                            a = CDec(hou1.Split("*").GetValue(0))
                                            b = CDec(hou1.Split("*").GetValue(1))
                                            c = CDec(hou1.Split("*").GetValue(2))
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c) * test
                                        ElseIf aa = "4" Then
                                            a = CDec(hou1.Split("*").GetValue(0))
                                            b = CDec(hou1.Split("*").GetValue(1))
                                            c = CDec(hou1.Split("*").GetValue(2))
                                            d = CDec(hou1.Split("*").GetValue(3))
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d) * test
                                        ElseIf aa = "5" Then
                                            a = CDec(hou1.Split("*").GetValue(0))
                                            b = CDec(hou1.Split("*").GetValue(1))
                                            c = CDec(hou1.Split("*").GetValue(2))
                                            d = CDec(hou1.Split("*").GetValue(3))
                                            e = CDec(hou1.Split("*").GetValue(4))
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d * e) * test
                                        ElseIf aa = "6" Then
                                            a = CDec(hou1.Split("*").GetValue(0))
                                            b = CDec(hou1.Split("*").GetValue(1))
                                            c = CDec(hou1.Split("*").GetValue(2))
                                            d = CDec(hou1.Split("*").GetValue(3))
                                            e = CDec(hou1.Split("*").GetValue(4))
                                            f = CDec(hou1.Split("*").GetValue(5))
                                            DataGridView5.CurrentRow.Cells("平方数").Value = (a * b * c * d * e * f) * test
                                        End If
                                    Catch ex As Exception

                                    End Try

                                    ' This chain does not call rowcount itself; the totals are
                                    ' refreshed by the single call near the end of the branch.
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)

                                Catch ex As Exception

                                End Try
                            End If
                            If Convert.ToString(DataGridView5.CurrentRow.Cells("规格").Value).Trim.Contains("+") = True Then
                                Dim can As String = "0"
                                can = objdb.ReturnValue("select 项值 from 系统配置 where 编号=16")
                                ' Exit Try here leaves the Try that wraps the whole numeric
                                ' branch, not just this form. With setting 16 at 0 the closing
                                ' rowcount is skipped, even though the "*" form above may already
                                ' have changed the amounts.
                                If CDbl(can) = 0 Then Exit Try
                                Try
                                    Dim hou1 As String
                                    hou1 = DataGridView5.CurrentRow.Cells("规格").Value.ToString.ToLower.Trim.Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "").Replace("kg", "").Replace("mg", "").Replace("g", "").Replace("千克", "").Replace("公斤", "").Replace("斤", "")
                                    Dim aa As String = hou1.Split("+").Count.ToString
                                    Dim a As Decimal
                                    Dim b As Decimal
                                    Dim c As Decimal
                                    Dim d As Decimal
                                    Dim e As Decimal
                                    Dim f As Decimal
                                    Dim g As Decimal
                                    Dim h As Decimal
                                    Dim i As Decimal
                                    Dim j As Decimal
                                    Dim k As Decimal
                                    Dim l As Decimal
                                    Dim m As Decimal
                                    Dim n As Decimal
                                    If aa = "2" Then '2个维度
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b) * test
                                    ElseIf aa = "3" Then '3个维度
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c) * test
                                    ElseIf aa = "4" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d) * test
                                    ElseIf aa = "5" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e) * test
                                    ElseIf aa = "6" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f) * test
                                    ElseIf aa = "7" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g) * test
                                    ElseIf aa = "8" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h) * test
                                    ElseIf aa = "9" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i) * test
                                    ElseIf aa = "10" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        j = CDec(hou1.Split("+").GetValue(9))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j) * test
                                    ElseIf aa = "11" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        j = CDec(hou1.Split("+").GetValue(9))
                                        k = CDec(hou1.Split("+").GetValue(10))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k) * test
                                    ElseIf aa = "12" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        j = CDec(hou1.Split("+").GetValue(9))
                                        k = CDec(hou1.Split("+").GetValue(10))
                                        l = CDec(hou1.Split("+").GetValue(11))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l) * test
                                    ElseIf aa = "13" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        j = CDec(hou1.Split("+").GetValue(9))
                                        k = CDec(hou1.Split("+").GetValue(10))
                                        l = CDec(hou1.Split("+").GetValue(11))
                                        m = CDec(hou1.Split("+").GetValue(12))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l + m) * test
                                    ElseIf aa = "14" Then
                                        a = CDec(hou1.Split("+").GetValue(0))
                                        b = CDec(hou1.Split("+").GetValue(1))
                                        c = CDec(hou1.Split("+").GetValue(2))
                                        d = CDec(hou1.Split("+").GetValue(3))
                                        e = CDec(hou1.Split("+").GetValue(4))
                                        f = CDec(hou1.Split("+").GetValue(5))
                                        g = CDec(hou1.Split("+").GetValue(6))
                                        h = CDec(hou1.Split("+").GetValue(7))
                                        i = CDec(hou1.Split("+").GetValue(8))
                                        j = CDec(hou1.Split("+").GetValue(9))
                                        k = CDec(hou1.Split("+").GetValue(10))
                                        l = CDec(hou1.Split("+").GetValue(11))
                                        m = CDec(hou1.Split("+").GetValue(12))
                                        n = CDec(hou1.Split("+").GetValue(13))
                                        DataGridView5.CurrentRow.Cells("平方数").Value = (a + b + c + d + e + f + g + h + i + j + k + l + m + n) * test
                                    End If
                                Catch ex As Exception

                                End Try
                                ' Unlike the "*" form above, this chain calls rowcount itself, and
                                ' the branch calls it once more at its end.
                                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                    Try
                                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                                        rowcount() '统计表格中的数量、金额
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        End If
                    Else
                        ' Reached for a 重量 of zero or less as well as for every other column. A
                        ' 平方数 entered as 0 is replaced by 1, and the check just below then sees 1
                        ' > 0 and runs the chain with it.
                        If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                            DataGridView5.CurrentCell.Value = "1"
                        End If
                    End If
                End If
                ' A positive 平方数 refreshes the chain from 总平方数 down. A negative one matches
                ' neither this test nor the reset below, so only the totals at the end are
                ' refreshed.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value > 0 Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    ' When setting 29 is not "1", this reset is the only one. The chain above has
                    ' already been passed, so the amounts are not recomputed from the new 平方数 in
                    ' this call.
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                        DataGridView5.CurrentCell.Value = "1"
                    End If
                End If
                ' Editing 总平方数 back-solves 平方数 as 总平方数 / 数量 and then redoes the money columns:
                ' 总平方数 6 with 数量 4 gives 平方数 1.5. A 数量 of 0 makes the division throw, which the
                ' local Try absorbs, leaving the row unchanged.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "总平方数" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' 平方数 is written first because the money steps below read it back from
                            ' the grid.
                            DataGridView5.CurrentRow.Cells("平方数").Value = CDec(DataGridView5.CurrentRow.Cells("总平方数").Value) / CDec(DataGridView5.CurrentRow.Cells("数量").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception

                        End Try
                    End If
                End If

                Try
                    ' With setting 26 nonzero, 数量 is the difference of the two remark columns when
                    ' both are numeric. Exit Try here leaves only this small Try, so the handlers
                    ' after it still run.
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注2" Then
                        Dim can As String = "0"
                        can = objdb.ReturnValue("select 项值 from 系统配置 where 编号=26")
                        If CDbl(can) = 0 Then Exit Try

                        If IsNumeric(DataGridView5.CurrentRow.Cells("备注1").Value) = True And IsNumeric(DataGridView5.CurrentRow.Cells("备注2").Value) = True Then
                            ' The subtraction is late-bound on the raw values, so text such as
                            ' "120" and "95" is converted to numbers and 数量 becomes 25. A negative
                            ' difference is kept, giving negative amounts.
                            DataGridView5.CurrentRow.Cells("数量").Value = DataGridView5.CurrentRow.Cells("备注1").Value - DataGridView5.CurrentRow.Cells("备注2").Value
                            If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                Try
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' A change to 单价 or 数量 reruns the whole chain from 总平方数 down, the same steps used
                ' after 规格 parsing.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' 金额 is solved backwards, and setting 12 picks which input gives way. At 1, 数量 is
                ' recomputed and 单价 kept; any other value keeps 数量 and recomputes 单价. Neither path
                ' updates 总平方数.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Then
                    Dim can As String = "1"
                    can = objdb.ReturnValue("select 项值 from 系统配置 where 编号=12")
                    If CDbl(can) = 1 Then
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' A local Try absorbs a zero or blank 单价 or 平方数, so the row keeps its
                            ' values and rowcount still runs. Example: 金额 60, 单价 10
                            ' and 平方数 1.5 give 数量 4.
                            Try
                                DataGridView5.CurrentRow.Cells("数量").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                                DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                                DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            Catch ex As Exception

                            End Try
                        End If
                    Else
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' Example: 金额 60, 数量 4 and 平方数 1.5 give 单价 10. This path has no local
                            ' Try, so a zero 数量 or 平方数 throws into the Catch at the end of the
                            ' branch, which shows the error and skips rowcount.
                            DataGridView5.CurrentRow.Cells("单价").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    End If
                End If
                ' A new 加工单价 recomputes only 加工金额 and the steps after it; 金额 and 总平方数 are not
                ' touched. Example: 数量 2, 加工单价 4 and 平方数 1.5 give 加工金额 12.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工单价").Value) Then
                        ' There is no local Try here either, so a DBNull or non-numeric 平方数, 金额 or
                        ' 其它费用 makes CDec throw into the branch's Catch, with the same message and
                        ' skipped rowcount.
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工金额").Value) Then
                        ' 加工单价 is solved as 加工金额 / (数量 × 平方数): 加工金额 18 with 数量 4 and 平方数 1.5 gives
                        ' 3. As with 单价 above, a zero divisor reaches the message box.
                        DataGridView5.CurrentRow.Cells("加工单价").Value = CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) / (CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value))
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 其它费用 enters both the taxed base and 总金额, so 税额 is redone before the totals.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' Changing 税率 from 13 to 6 in the earlier example turns 税额 into 47 × 6 / 100 =
                ' 2.82 and 总金额 into 49.82.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("税率").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' 让利 only affects 折后金额, but 总金额 is also rebuilt from its stored parts while 税额 is
                ' left as it is. With 总金额 53.11, 折扣 90 and 让利 5, 折后金额 is 47.799 − 5 = 42.799.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "让利" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("让利").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then '折扣
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("折扣").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("总金额").Value) Then
                        ' 折扣 changes only the last step: 总金额 53.11 with 折扣 80 and 让利 3 gives
                        ' 42.488 − 3 = 39.488.
                        DataGridView5.CurrentRow.Cells("折后金额").Value = (DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value) / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' Runs after every numeric edit that reaches this point, including edits to 税额,
                ' 总金额 or 折后金额, which no handler above recomputes anything from.
                Call rowcount() '统计表格中的数量、金额
            Catch ex As Exception
                ' The message includes ex.ToString, so the exception type and stack trace are
                ' shown to the user.
                MsgBox("出错了！" & vbCr & ex.ToString)
            End Try
        Else
            ' A non-numeric entry in one of these columns only brings up the warning and reselects
            ' the cell; the entered text stays in place and nothing is recomputed. 平方数, 总平方数, 重量
            ' and 让利 are not in the list, so text typed there passes silently.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                MsgBox("输入不是数值！")
                DataGridView5.CurrentCell.Selected = True
            End If
        End If
    End Sub

End Class
