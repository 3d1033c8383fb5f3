' When the current cell of DataGridView5 is a non-empty 品名 cell,
' samehuoHaoNoSamePingFangPingFangMi resets that row's pricing inputs to defaults and recomputes
' its derived money cells. It then takes a number from GetNum. Only if InsertMXbilltmp accepts
' that number does it write the number to 货号 and call newRowsIsNothingSetValuePingFangMi to fill
' that row's still-unset text cells. Every step reads and writes DataGridView5.CurrentRow, so the
' current row must not change between these calls.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports system.data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Security.Cryptography
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are WithEvents grid column fields. The routines below reach cells through column-name
    ''' strings rather than through these fields.
    ''' </summary>
    Friend WithEvents 平方数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 总平方数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加工单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加工金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 其它费用 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 税额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 总金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 折后金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 让利 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub samehuoHaoNoSamePingFangPingFangMi()
        Try
            ' And evaluates both sides. A missing CurrentCell raises an exception that the outer
            ' Catch reports in a message box. A Nothing 品名 value compares equal to "" and skips
            ' the block.
            If Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Name = "品名" And Me.DataGridView5.CurrentRow.Cells("品名").Value <> "" Then

                ' An unset, DBNull or whitespace-only 平方数 becomes 1. DBNull goes this way because
                ' its ToString gives an empty string. Any other existing 平方数 is kept.
                If IsNothing(DataGridView5.CurrentRow.Cells("平方数").Value) Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                ElseIf DataGridView5.CurrentRow.Cells("平方数").Value.ToString.Trim = "" Then
                    DataGridView5.CurrentRow.Cells("平方数").Value = 1
                End If
                ' The inputs are forced to 数量 1, zero prices, fees, tax and 让利, and 折扣 100. So
                ' every money cell computed below comes out 0, while 总平方数 equals the kept 平方数 (for
                ' example 1 × 2.5 = 2.5).
                DataGridView5.CurrentRow.Cells("数量").Value = 1
                Me.DataGridView5.CurrentRow.Cells("单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells("加工单价").Value = 0
                Me.DataGridView5.CurrentRow.Cells("其它费用").Value = 0
                Me.DataGridView5.CurrentRow.Cells("折扣").Value = 100
                Me.DataGridView5.CurrentRow.Cells("税率").Value = 0
                Me.DataGridView5.CurrentRow.Cells("让利").Value = 0
                If Not IsDBNull(DataGridView5.CurrentRow.Cells("单价").Value) Or Not IsDBNull(DataGridView5.CurrentRow.Cells("数量").Value) Then
                    ' A conversion failure here is swallowed, so the number lookup below still
                    ' runs even when the totals are incomplete.
                    Try

                        Me.DataGridView5.CurrentRow.Cells("总平方数").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                        Me.DataGridView5.CurrentRow.Cells("金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("单价").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                        Me.DataGridView5.CurrentRow.Cells("加工金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("数量").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("加工单价").Value) * CDec(Me.DataGridView5.CurrentRow.Cells("平方数").Value)
                        ' The tax is a percentage of the goods, processing and other-fee subtotal.
                        ' For example, (100 + 20 + 0) × 13 / 100 = 15.6.
                        Me.DataGridView5.CurrentRow.Cells("税额").Value = (CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value)) * CDec(Me.DataGridView5.CurrentRow.Cells("税率").Value) / CDec(100)
                        Me.DataGridView5.CurrentRow.Cells("总金额").Value = CDec(Me.DataGridView5.CurrentRow.Cells("金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("加工金额").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("其它费用").Value) + CDec(Me.DataGridView5.CurrentRow.Cells("税额").Value)
                        ' 折扣 is a percent of 总金额, and 让利 is then subtracted. For example, 200 × 90
                        ' / 100 − 5 = 175. With the defaults above, this gives 0 × 100 / 100 − 0 =
                        ' 0.
                        Me.DataGridView5.CurrentRow.Cells("折后金额").Value = Me.DataGridView5.CurrentRow.Cells("总金额").Value * Me.DataGridView5.CurrentRow.Cells("折扣").Value / 100 - CDec(Me.DataGridView5.CurrentRow.Cells("让利").Value)
                        rowcount()
                    Catch ex As Exception
                    End Try
                End If
                ' 货号 is written, and blanks are filled, only when InsertMXbilltmp returns True. On
                ' False the row keeps its recomputed values but gets no 货号.
                Dim Num As String = GetNum()
                If InsertMXbilltmp(Num) = True Then
                    Me.DataGridView5.CurrentRow.Cells("货号").Value = Num
                    newRowsIsNothingSetValuePingFangMi()
                End If

            End If
        Catch ex As Exception
            ' Any failure outside the inner Try, including a missing 品名 column or a GetNum error,
            ' is shown to the user and not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This replaces only Nothing cell values with "". DBNull or existing values are left as they
    ''' are, because IsNothing is False for DBNull.
    ''' </summary>
    Private Sub newRowsIsNothingSetValuePingFangMi()
        If IsNothing(DataGridView5.CurrentRow.Cells("备注").Value) Then
            DataGridView5.CurrentRow.Cells("备注").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注1").Value) Then
            DataGridView5.CurrentRow.Cells("备注1").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注2").Value) Then
            DataGridView5.CurrentRow.Cells("备注2").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注3").Value) Then
            DataGridView5.CurrentRow.Cells("备注3").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("备注4").Value) Then
            DataGridView5.CurrentRow.Cells("备注4").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("规格").Value) Then
            DataGridView5.CurrentRow.Cells("规格").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("单位").Value) Then
            DataGridView5.CurrentRow.Cells("单位").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("重量").Value) Then
            DataGridView5.CurrentRow.Cells("重量").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("批次").Value) Then
            DataGridView5.CurrentRow.Cells("批次").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("颜色").Value) Then
            DataGridView5.CurrentRow.Cells("颜色").Value = ""
        End If
        If IsNothing(DataGridView5.CurrentRow.Cells("条码").Value) Then
            DataGridView5.CurrentRow.Cells("条码").Value = ""
        End If
    End Sub
End Class
