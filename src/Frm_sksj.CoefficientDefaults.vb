' Handles a product name typed into the 品名 column of DataGridView5 on a tile-style sales slip,
' working only on DataGridView5.CurrentRow. The first sub seeds the row with a default quantity,
' prices and rates, derives the area and money totals from them, then gets a number from GetNum
' and passes it to InsertMXbilltmp. Only when that insert returns True is the number stored in 货号
' and the second sub called to turn each text cell still holding Nothing into an empty string.
Imports AxDSOFramer.AxFramerControl
Imports AxDSOFramer
Imports System.Reflection.Module
Imports System.Drawing.Printing
Imports System.Text
Imports System.Data.SqlClient.SqlException
Imports System.Math
Imports System.Text.RegularExpressions '正则表达式所在的命名空间
Imports System.Management

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

#Region "瓷砖样式销货单"

    ''' <summary>
    ''' Fills in a product row once a name is entered in 品名. An error in the amounts is swallowed;
    ''' any other error is shown and the row is left as far as it got. The order matters:
    ''' defaults, then amounts, then the item number.
    ''' </summary>
    Private Sub samehuoHaoNoSamePingFangMiXiShu()
        Try
            ' And does not short-circuit, so both tests always run. A name cell holding Nothing
            ' compares equal to "" in VB, so such a row is left untouched.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then
                ' An area the user already typed is kept. Only a missing or blank 平方数 becomes 1.
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                Else
                    If DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim() = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                End If
                ' These cells are overwritten every time this runs, so entering a name again
                ' resets any quantity, price, discount or rate already on the row.
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                DataGridView5.CurrentRow.Cells("单价").Value = 0
                DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                DataGridView5.CurrentRow.Cells("折扣").Value = 100
                DataGridView5.CurrentRow.Cells("税率").Value = 0
                DataGridView5.CurrentRow.Cells("让利").Value = 0
                DataGridView5.CurrentRow.Cells("重量").Value = 1
                ' Both cells were assigned just above, so this test holds whenever this path is
                ' taken.
                If IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) <> True Or IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) <> True Then
                    '填写其他的属性值时,才计算,或者备注一但更新整个表格自动计算
                    Try
                        ' With the defaults and an area of 2.5, 总平方数 is 1 × 2.5 = 2.5. 金额 and 加工金额
                        ' come out as 0 because both unit prices are 0.
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        ' 税率 is a percentage of the amount plus processing plus other fees. For
                        ' example, a base of 200 at a rate of 13 gives 26.
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        ' 折扣 is also a percentage, with 100 meaning no discount. For example, 总金额
                        ' 226 at 90 with 让利 3 gives 203.4 − 3 = 200.4.
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        ' This is reached only when every amount above was computed without an
                        ' exception.
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If
                Dim num As String = GetNum()
                ' If the insert returns False, 货号 keeps its old value and no blanks are filled in.
                If InsertMXbilltmp(num) Then
                    DataGridView5.CurrentRow.Cells("货号").Value = num
                    newRowsIsNothingSetValuePingFangMiXiShu()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Cells that already hold any value, including DBNull, are left alone. Only Nothing is
    ''' replaced.
    ''' </summary>
    Private Sub newRowsIsNothingSetValuePingFangMiXiShu()
        If IsNothing(DataGridView5.CurrentRow.Cells("备注").Value) = True Then
            DataGridView5.CurrentRow.Cells("备注").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注1").Value) = True Then
            DataGridView5.CurrentRow.Cells("备注1").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注2").Value) = True Then
            DataGridView5.CurrentRow.Cells("备注2").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注3").Value) = True Then
            DataGridView5.CurrentRow.Cells("备注3").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注4").Value) = True Then
            DataGridView5.CurrentRow.Cells("备注4").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("规格").Value) = True Then
            DataGridView5.CurrentRow.Cells("规格").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("单位").Value) = True Then
            DataGridView5.CurrentRow.Cells("单位").Value = ""
        End If
        ' When reached from the sub above, 重量 was already set to 1, so this replacement never
        ' applies on that path.
        If IsNothing(DataGridView5.CurrentRow.Cells("重量").Value) = True Then
            DataGridView5.CurrentRow.Cells("重量").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("批次").Value) = True Then
            DataGridView5.CurrentRow.Cells("批次").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("颜色").Value) = True Then
            DataGridView5.CurrentRow.Cells("颜色").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("条码").Value) = True Then
            DataGridView5.CurrentRow.Cells("条码").Value = ""
        End If
    End Sub
#End Region
End Class
