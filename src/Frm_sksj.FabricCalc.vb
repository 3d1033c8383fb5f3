' Recomputes a line item in the DataGridView5 bill grid after a cell of the current row is edited,
' picking the work by the name of the current cell's column. When a product name is entered, a row
' whose 货号 already exists in 商品清单 is handed to samehuoHaoNoSamePingMingshulian if its stored 品名
' differs. A new item instead gets default quantities, prices, discount and tax, and is registered
' through InsertMXbilltmp, with GetNum supplying a 货号 when none was typed. A 规格 such as 2*3 can be
' multiplied into 平方数. Numeric edits then run one fixed chain: quantity times area and prices, tax
' on their sum, total, then discount and 让利, followed by rowcount. Several branches are switched
' on or off by rows of the 系统配置 table.
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices.Marshal
Imports PrintWin.DBbase
Imports FastReport
Imports System.IO.Ports
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only on DataGridView5.CurrentRow and CurrentCell. The method is a run of independent
    ''' Try blocks followed by the numeric section at the ggjs label. The first four blocks swallow
    ''' their own exceptions, so a failure in one still lets the later ones run. Each block tests
    ''' the current column name itself, and most blocks fire for only one column. For a given edit,
    ''' usually only one or two of them do any work.
    ''' </summary>
    Private Sub cellTranDatageshulian()
        Try
            ' VB's And does not short-circuit, so all three tests are evaluated. Under late
            ' binding an empty (Nothing) cell compares equal to "", so a blank 货号 or 品名 keeps this
            ' block from running.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' Apostrophes are doubled so the code can sit inside the SQL string literal. For
                ' example, A'1 is sent as 'A''1'.
                If objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                    ' The name stored for this code is compared with the typed name. When they
                    ' match, this block does nothing more. Only a mismatch calls
                    ' samehuoHaoNoSamePingMingshulian.
                    If DataGridView5.CurrentRow.Cells("品名").Value.ToString <> objdb.ReturnValue("select 品名 from 商品清单 where 货号='" & DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") & "'") Then
                        samehuoHaoNoSamePingMingshulian()
                    End If

                Else
                    ' This branch handles a code not yet in 商品清单. An existing 平方数 is kept. Only an
                    ' empty cell (Nothing, or blank after Trim) is set to 1, so the area product
                    ' below has a non-zero factor.
                    If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                    ' Seeds the row as one unit with zero prices and fees, 折扣 100, 税率 0 and 让利 0.
                    ' 折扣 is later divided by 100, so 100 means the full price.
                    DataGridView5.CurrentRow.Cells("数量").Value = 1
                    DataGridView5.CurrentRow.Cells("单价").Value = 0
                    DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                    DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                    DataGridView5.CurrentRow.Cells("折扣").Value = 100
                    DataGridView5.CurrentRow.Cells("税率").Value = 0
                    DataGridView5.CurrentRow.Cells("让利").Value = 0
                    ' This guard passes unless both 单价 and 数量 are DBNull. Both were just set, so
                    ' here it always passes. With the seeded values and 平方数 2.5, the chain below
                    ' gives 总平方数 1*2.5=2.5, and every money column comes out 0.
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            ' 总平方数 is the quantity times the per-unit area. For example, 4 units
                            ' of 1.5 give 6.
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            ' Tax is charged on goods plus processing plus other fees. For
                            ' example, (100+20+5)*13/100 gives 16.25.
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            ' 总金额 adds the tax to the same three parts. Continuing the example,
                            ' 125+16.25 gives 141.25.
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            ' The discount percentage applies first, then 让利 is subtracted. For
                            ' example, 141.25*90/100-1.25 gives 125.875. This line multiplies the
                            ' cell objects under late binding instead of converting them with
                            ' CDec.
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            ' rowcount runs only after the whole chain has succeeded. Any
                            ' conversion error jumps to the empty Catch, leaving the row partly
                            ' updated.
                            rowcount()
                        Catch ex As Exception
                        End Try
                    End If
                    ' The typed code is passed to InsertMXbilltmp. It is written back to the cell,
                    ' followed by newRowsIsNothingSetValueshulian, only when that call returns
                    ' True.
                    Dim hh As String = DataGridView5.CurrentRow.Cells("货号").Value
                    If InsertMXbilltmp(hh) Then
                        DataGridView5.CurrentRow.Cells("货号").Value = hh
                        newRowsIsNothingSetValueshulian()
                    End If

                End If
            End If
        Catch ex As Exception
        End Try
        Try
            ' Second case: a name was typed but no code. This case excludes the first block's
            ' condition, so at most one of the two does its work for a given edit.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("货号").Value = "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' These are the same area and default seeding as in the first block, so a row
                ' created without a code starts from identical values.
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
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If
                ' GetNum supplies the code for a row that has none. hh takes its type from
                ' GetNum's return value. The code reaches the cell only if InsertMXbilltmp reports
                ' success.
                Dim hh = GetNum()
                If InsertMXbilltmp(hh) Then
                    DataGridView5.CurrentRow.Cells("货号").Value = hh
                    newRowsIsNothingSetValueshulian()
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Third case: the 单位 column was edited on a row that has both code and name. Only a
            ' code missing from 商品清单 is seeded and registered; a known code is left untouched.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单位" And DataGridView5.CurrentRow.Cells("货号").Value <> "" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' Convert.ToString turns a Nothing cell into an empty string, so the Replace call
                ' does not fail on an empty code.
                If Not objdb.ReturnValueIsBeing("select 货号 from 商品清单 where 货号='" & Convert.ToString(DataGridView5.CurrentRow.Cells("货号").Value).Replace("'", "''") & "'") Then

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
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                            rowcount()
                        Catch ex As Exception
                        End Try
                    End If
                    ' As in the first block, the existing code is registered and rewritten only
                    ' when InsertMXbilltmp returns True.
                    Dim hh As String = DataGridView5.CurrentRow.Cells("货号").Value
                    If InsertMXbilltmp(hh) Then
                        DataGridView5.CurrentRow.Cells("货号").Value = hh
                        newRowsIsNothingSetValueshulian()
                    End If

                End If
            End If
        Catch ex As Exception
        End Try

        Try
            ' Only a 规格 value containing * is treated as a dimension formula. Trim and Contains
            ' are late-bound calls on the cell value, so a Nothing cell throws here and the Catch
            ' skips the block.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "规格" And DataGridView5.CurrentCell.Value.Trim.Contains("*") = True Then
                Dim gongshis As String
                gongshis = "0"
                ' 系统配置 item 16 switches the formula on. The string is compared numerically with 0.
                ' A stored 0 jumps to ggjs, skipping the area update and its recalculation. A
                ' non-numeric value throws, and the Catch also continues at ggjs.
                gongshis = objdb.ReturnValue("select 项值 from 系统配置 where 编号=" & 16)
                If gongshis = 0 Then
                    GoTo ggjs
                End If
                Try
                    Dim sjgs As String
                    ' Units and spaces are removed after lower-casing. mm and cm go before m so
                    ' that no stray c or m is left behind. For example, "120cm * 80CM" becomes
                    ' "120*80", and "2米*3米" becomes "2*3".
                    sjgs = DataGridView5.CurrentCell.Value.ToString.ToLower().Trim().Replace("mm", "").Replace("cm", "").Replace("m", "").Replace(" ", "").Replace("米", "").Replace("码", "").Replace("粒", "").Replace("m", "")
                    ' The number of *-separated parts picks the case, from 2 to 6. Any other count
                    ' leaves 平方数 unchanged. Each part is converted to Decimal on assignment.
                    ' "2**3" gives the parts 2, empty and 3; the empty part fails to convert, and
                    ' the inner Catch keeps the old area.
                    Select Case sjgs.Split("*").Count.ToString
                        Case "2"
                            Dim d1, d2 As Decimal
                            d1 = sjgs.Split("*").GetValue(0)
                            d2 = sjgs.Split("*").GetValue(1)

                            ' Two factors are multiplied. For example, "120*80" stores 9600; the
                            ' units stripped above play no part in the result.
                            DataGridView5.CurrentRow.Cells("平方数").Value = d1 * d2
                        Case "3"
                            Dim d1, d2, d3 As Decimal
                            d1 = sjgs.Split("*").GetValue(0)
                            d2 = sjgs.Split("*").GetValue(1)
                            d3 = sjgs.Split("*").GetValue(2)

                            ' Three factors multiply the same way. For example, "2*3*4" stores 24
                            ' in 平方数.
                            DataGridView5.CurrentRow.Cells("平方数").Value = d1 * d2 * d3
                        Case "4"
                            Dim d1, d2, d3, d4 As Decimal
                            d1 = sjgs.Split("*").GetValue(0)
                            d2 = sjgs.Split("*").GetValue(1)
                            d3 = sjgs.Split("*").GetValue(2)
                            d4 = sjgs.Split("*").GetValue(3)

                            DataGridView5.CurrentRow.Cells("平方数").Value = d1 * d2 * d3 * d4
                        Case "5"
                            Dim d1, d2, d3, d4, d5 As Decimal
                            d1 = sjgs.Split("*").GetValue(0)
                            d2 = sjgs.Split("*").GetValue(1)
                            d3 = sjgs.Split("*").GetValue(2)
                            d4 = sjgs.Split("*").GetValue(3)
                            d5 = sjgs.Split("*").GetValue(4)

                            DataGridView5.CurrentRow.Cells("平方数").Value = d1 * d2 * d3 * d4 * d5
                        Case "6"
                            Dim d1, d2, d3, d4, d5, d6 As Decimal
                            d1 = sjgs.Split("*").GetValue(0)
                            d2 = sjgs.Split("*").GetValue(1)
                            d3 = sjgs.Split("*").GetValue(2)
                            d4 = sjgs.Split("*").GetValue(3)
                            d5 = sjgs.Split("*").GetValue(4)
                            d6 = sjgs.Split("*").GetValue(5)

                            DataGridView5.CurrentRow.Cells("平方数").Value = d1 * d2 * d3 * d4 * d5 * d6
                    End Select
                Catch ex As Exception
                End Try
                ' The chain reruns so the new area reaches 总平方数. For example, 数量 5 with the new
                ' area 6 gives 30. The money columns do not depend on area.
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
' ggjs is the target of the configuration jump above and is reached on every call. The numeric
' section runs only when the current cell holds a number. Otherwise the else branch further down
' may warn.
ggjs:
        If IsNumeric(DataGridView5.CurrentCell.Value) Then

            Try
                ' A positive area reruns the full chain, so 总平方数 follows it. rowcount here is left
                ' to the single call near the end of this section.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value > 0 Then

                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)

                        Catch ex As Exception
                        End Try
                    End If
                ElseIf DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "平方数" And DataGridView5.CurrentCell.Value = "0" Then
                    ' An area entered as 0 is replaced by 1 rather than recalculated. This keeps
                    ' 平方数 from zeroing 总平方数 on later edits.
                    DataGridView5.CurrentCell.Value = "1"
                End If

                ' Editing 总平方数 back-solves the per-unit area from it. For example, 30 over 数量 5
                ' gives 平方数 6. A 数量 of 0 makes the division throw, and the inner Catch leaves the
                ' remaining columns as they were.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "总平方数" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("平方数").Value = CDec(DataGridView5.CurrentRow.Cells("总平方数").Value) / CDec(DataGridView5.CurrentRow.Cells("数量").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                Try
                    ' When 备注1 or 备注2 is edited and 系统配置 item 26 is non-zero, 数量 becomes 备注1 minus
                    ' 备注2. A stored 0 jumps to mxgs.
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注2" Then

                        Dim gongshis As String
                        gongshis = "0"
                        gongshis = objdb.ReturnValue("select 项值 from 系统配置 where 编号=" & 26)
                        If gongshis = 0 Then
                            GoTo mxgs
                        End If
                        ' Both remarks must be numeric; otherwise 数量 is left alone. For example,
                        ' 50 and 8 give 数量 42, and then the chain prices those 42 units.
                        If IsNumeric(DataGridView5.CurrentRow.Cells("备注1").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注2").Value) Then
                            DataGridView5.CurrentRow.Cells("数量").Value = DataGridView5.CurrentRow.Cells("备注1").Value - DataGridView5.CurrentRow.Cells("备注2").Value
                            If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                Try
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                                    DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
' mxgs is reached after the subtraction rule or straight from its jump. When both configuration
' items 26 and 32 are on, editing 备注1 or 备注2 runs both blocks. The sum below then overwrites the
' difference just stored.
mxgs:
                Try
                    If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注1" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注2" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注3" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注4" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注5" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注6" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注7" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注8" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注9" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "备注10" Or
                        DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "重量" Then

                        Dim gongshis As String
                        gongshis = "0"
                        ' 系统配置 item 32 switches the summing rule. A stored 0 jumps to asss, past
                        ' the sum.
                        gongshis = objdb.ReturnValue("select 项值 from 系统配置 where 编号=" & 32)
                        If gongshis = 0 Then
                            GoTo asss
                        End If
                        ' All eleven cells must be numeric. A single blank remark fails IsNumeric,
                        ' and 数量 keeps its value.
                        If IsNumeric(DataGridView5.CurrentRow.Cells("备注1").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注2").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注3").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注4").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注5").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注6").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注7").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注8").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注9").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("备注10").Value) And IsNumeric(DataGridView5.CurrentRow.Cells("重量").Value) Then
                            ' 数量 becomes the sum of the ten remarks and 重量. For example, ten
                            ' remarks of 1 plus 重量 2.5 give 12.5.
                            DataGridView5.CurrentRow.Cells("数量").Value = CDec(DataGridView5.CurrentRow.Cells("备注1").Value) + CDec(DataGridView5.CurrentRow.Cells("备注2").Value) + CDec(DataGridView5.CurrentRow.Cells("备注3").Value) + CDec(DataGridView5.CurrentRow.Cells("备注4").Value) + CDec(DataGridView5.CurrentRow.Cells("备注5").Value) + CDec(DataGridView5.CurrentRow.Cells("备注6").Value) + CDec(DataGridView5.CurrentRow.Cells("备注7").Value) + CDec(DataGridView5.CurrentRow.Cells("备注8").Value) + CDec(DataGridView5.CurrentRow.Cells("备注9").Value) + CDec(DataGridView5.CurrentRow.Cells("备注10").Value) + CDec(DataGridView5.CurrentRow.Cells("重量").Value)
                            If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                                Try
                                    DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                                    DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                                    DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                                    DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                                    DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                                    DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
asss:

                ' A change to 单价 or 数量 reruns the complete chain, including 总平方数.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Then

                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                        Try
                            DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                            DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' Editing 金额 back-solves another column, chosen by 系统配置 item 12. The initial "1"
                ' is replaced by whatever ReturnValue yields. This branch has no inner Try, so a
                ' zero divisor goes to the outer Catch, which shows the error and skips rowcount.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Then
                    Dim gongshis As String
                    gongshis = "1"
                    gongshis = objdb.ReturnValue("select 项值 from 系统配置 where 编号=" & 12)

                    If gongshis = 1 Then
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' With item 12 set to 1, 数量 is derived from the amount. For example,
                            ' 120 at 单价 8 gives 15. 加工金额 then follows the new quantity.
                            DataGridView5.CurrentRow.Cells("数量").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    Else
                        If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then
                            ' Otherwise 单价 is derived and 数量 stays fixed. For example, 120 over 15
                            ' units gives 8.
                            DataGridView5.CurrentRow.Cells("单价").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) / CDec(DataGridView5.CurrentRow.Cells("数量").Value)
                            DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                            DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                            DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                            DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        End If
                    End If
                End If
                ' A new 加工单价 changes only 加工金额 and the columns that depend on it. 金额 is not
                ' touched.
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工单价").Value) Then

                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)

                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("加工金额").Value) Then

                        ' Editing 加工金额 back-solves its unit price. For example, 45 over 15 units
                        ' gives 加工单价 3. Tax and totals follow.
                        DataGridView5.CurrentRow.Cells("加工单价").Value = CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) / CDec(DataGridView5.CurrentRow.Cells("数量").Value)

                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)

                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then

                        ' A change to 其它费用 affects the tax base, so the chain restarts at 税额.
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)

                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("税率").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then

                        ' A change to 税率 reruns the chain from 税额. For example, rate 13 on a base
                        ' of 125 gives 16.25.
                        DataGridView5.CurrentRow.Cells("税额").Value = ((CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value)) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "让利" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("让利").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("金额").Value) Then

                        ' 让利 is not part of the tax base, so only 总金额 and 折后金额 are recomputed.
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                    If Not IsDBNull(DataGridView5.CurrentRow.Cells("折扣").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("总金额").Value) Then

                        ' Changing 折扣 rescales only 折后金额 from the existing 总金额. For example, 200
                        ' at 95 with 让利 0 gives 190.
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                    End If
                End If
                ' rowcount runs once for every numeric edit that reaches this point. That includes
                ' columns that none of the branches above handled.
                rowcount()
            Catch ex As Exception
                ' This shows the full exception text for failures in the unprotected branches,
                ' such as a division by a zero 数量 or 单价.
                MsgBox("出错了！" & vbCr & ex.ToString)
            End Try
        Else
            ' A non-numeric entry in a quantity, price, fee, tax or discount column brings up a
            ' warning and reselects the cell. Other columns, such as 品名 or 规格, pass without a
            ' message.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "数量" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工单价" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "加工金额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "其它费用" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税率" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "税额" Or DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "折扣" Then
                MsgBox("输入不是数值！")
                DataGridView5.CurrentCell.Selected = True
            End If
        End If

    End Sub

End Class
