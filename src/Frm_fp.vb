''' <summary>
''' 导出到税控盘开发票: the buyer's details for a tax invoice of the bill's lines (dv, Frm_sksj's detail
''' grid), written by Frm_sksj.btnExportXML (格式 1.0) or btnExportXML3 (2.0, with tax codes) as the XML
''' file the tax-control software imports.
''' </summary>
Public Class Frm_fp
    Inherits System.Windows.Forms.Form

    Public gfdw As String
    Public dv As DataGridView
    Private ReadOnly boxes As New List(Of TextBox)
    Friend WithEvents ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents Button1 As New Button With {.Text = "导出"}
    Friend WithEvents Button2 As New Button With {.Text = "关闭"}

    Public Sub New()
        Text = "导出到税控盘开发票"
        ClientSize = New Size(400, 300)
        Dim names() As String = {"购方名称", "购方税号", "开户行及帐号", "地址电话", "备注", "复核人", "收款人"}
        For i As Integer = 0 To names.Length - 1
            Controls.Add(New Label With {.Text = names(i), .AutoSize = True, .Location = New Point(10, 14 + i * 30)})
            boxes.Add(New TextBox With {.Location = New Point(100, 10 + i * 30), .Width = 280})
        Next
        Controls.AddRange(boxes.ToArray)
        Controls.Add(New Label With {.Text = "格式", .AutoSize = True, .Location = New Point(10, 14 + 7 * 30)})
        ComboBox1.Items.AddRange({"1.0", "2.0"})
        ComboBox1.SelectedIndex = 0
        ComboBox1.Location = New Point(100, 10 + 7 * 30)
        Button1.Location = New Point(220, 265)
        Button2.Location = New Point(305, 265)
        Controls.AddRange({ComboBox1, Button1, Button2})
    End Sub

    Private Sub Frm_fp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        boxes(0).Text = gfdw
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dt As New DataTable
        For Each c As DataGridViewColumn In dv.Columns
            dt.Columns.Add(c.Name)
        Next
        For Each c As String In {"税控码", "政策标", "零税率标", "政策说明", "扣除额"}
            If Not dt.Columns.Contains(c) Then dt.Columns.Add(c)
        Next
        Dim je As Decimal = 0
        For Each r As DataGridViewRow In dv.Rows
            If Not r.IsNewRow Then
                Dim row As DataRow = dt.NewRow
                For Each c As DataGridViewColumn In dv.Columns
                    row(c.Name) = If(r.Cells(c.Index).Value, "").ToString
                Next
                dt.Rows.Add(row)
                If IsNumeric(row("金额")) Then je += CDec(row("金额"))
            End If
        Next
        Dim f As Frm_sksj = dv.FindForm()
        Dim v() As String = boxes.Select(Function(b) b.Text).ToArray
        If ComboBox1.Text = "2.0" Then
            f.btnExportXML3("", je.ToString, dt, v(0), v(1), v(2), v(3), v(4), v(5), v(6))
        Else
            f.btnExportXML("", je.ToString, dt, v(0), v(1), v(2), v(3), v(4), v(5), v(6))
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
