' Resets the current line of DataGridView5 to default inputs after its 品名 cell gets text. It then
' recomputes the line's amount columns in a fixed order, so each later column reads the ones set
' before it. Next it takes a new number from GetNum and passes it to InsertMXbilltmp. The number
' is written into 货号, and newRowsIsNothingSetValue runs, only when that call returns True.
Imports System.XML
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports PrintWin.BLL



Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the edited cell is in 品名 and holds text. It resets the line's inputs,
    ''' recomputes the line, then gives it a new 货号. An exception outside the amounts is shown.
    ''' </summary>
    Private Sub samehuoHaoNoSamePingMing()
        Try
            ' VB's And evaluates both sides. Because of that, a missing current cell or row raises
            ' an error here, and the outer Catch shows it.
            If DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And DataGridView5.CurrentRow.Cells("品名").Value <> "" Then

                '下面语句是行改动时，进行“平方数”初始化，数量都为1，金额都为0  
                ' ==========================================先赋默认值===============以便于计算处其他地方出错

                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) = True Then
                    ' Only a missing or blank 平方数 becomes 1. A value the user already entered is
                    ' kept, unlike the other inputs below, which are always overwritten.
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                Else
                    If DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                        DataGridView5.CurrentRow.Cells("平方数").Value = 1
                    End If
                End If
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                DataGridView5.CurrentRow.Cells("单价").Value = 0
                DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                DataGridView5.CurrentRow.Cells("折扣").Value = 100
                DataGridView5.CurrentRow.Cells("税率").Value = 0
                DataGridView5.CurrentRow.Cells("让利").Value = 0

                If (Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value)) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    Try
                        ' With these defaults and 平方数 2.5, 总平方数 = 1 × 2.5 = 2.5. 金额, 加工金额 and 税额
                        ' are all 0, so 总金额 = 0 and 折后金额 = 0 × 100 / 100 − 0 = 0.
                        DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("平方数").Value)
                        DataGridView5.CurrentRow.Cells("金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("单价").Value)
                        DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(DataGridView5.CurrentRow.Cells("数量").Value) * CDec(DataGridView5.CurrentRow.Cells("加工单价").Value)
                        ' 税率 is a percentage, so it is divided by 100. It applies to the sum of
                        ' 金额, 加工金额 and 其它费用.
                        DataGridView5.CurrentRow.Cells("税额").Value = (CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(DataGridView5.CurrentRow.Cells("税率").Value) / 100
                        DataGridView5.CurrentRow.Cells("总金额").Value = CDec(DataGridView5.CurrentRow.Cells("金额").Value) + CDec(DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(DataGridView5.CurrentRow.Cells("税额").Value)
                        DataGridView5.CurrentRow.Cells("折后金额").Value = DataGridView5.CurrentRow.Cells("总金额").Value * DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(DataGridView5.CurrentRow.Cells("让利").Value)
                        ' rowcount runs only if every formula above succeeded. A failure skips it
                        ' silently, because the Catch below is empty.
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If

                ' If InsertMXbilltmp returns False, this number is dropped and the row keeps its
                ' old 货号.
                Dim ghuohao As String = GetNum()
                '更新临时数据表
                If InsertMXbilltmp(ghuohao) = True Then
                    '把货号赋值
                    DataGridView5.CurrentRow.Cells("货号").Value = ghuohao
                    newRowsIsNothingSetValue()
                End If
            End If
        Catch ex As Exception
            ' The row may already hold the reset inputs when this message shows.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
