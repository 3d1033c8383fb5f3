Imports System.Data.OleDb

''' <summary>
''' 送货明细\对帐单 (missing from the files): the delivered lines (收据明细 of 收款收据) of one customer, or of all
''' when none is chosen, over a period, with their captions from 自定义字段对应表 (表名 送货明细); 导出 writes the
''' list to an .xls, 打印 prints those bills through Frm_printsksj. Modelled on Frm_kfwlzwmx; Frm_shhz shows the
''' same lines summed per customer and product.
''' </summary>
Public Class Frm_shmx
    Inherits System.Windows.Forms.Form

    Protected objdbole As New databaseOle
    Protected 表名 As String = "送货明细"
    Friend WithEvents ToolStripComboBox4 As New ToolStripComboBox With {.ToolTipText = "客户名称"}
    Friend WithEvents DateTimePicker1 As New DateTimePicker With {.Width = 100, .Format = DateTimePickerFormat.Short, .Value = Today.AddDays(1 - Today.Day)}
    Friend WithEvents DateTimePicker2 As New DateTimePicker With {.Width = 100, .Format = DateTimePickerFormat.Short}
    Friend WithEvents ToolStripButton6 As New ToolStripButton("搜索")
    Friend WithEvents ToolStripButton4 As New ToolStripButton("导出")
    Friend WithEvents ToolStripButton8 As New ToolStripButton("打印")
    Friend WithEvents ToolStripButton5 As New ToolStripButton("关闭")
    Friend WithEvents ToolStripLabel8 As New ToolStripLabel("0")
    Friend WithEvents ToolStripLabel5 As New ToolStripLabel("0")
    Friend WithEvents DataGridView5 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    Public Sub New()
        Text = "送货明细\对帐单"
        Name = "Frm_shmx"
        ClientSize = New Size(900, 520)
        WindowState = FormWindowState.Maximized
        Dim bar As New ToolStrip, foot As New ToolStrip With {.Dock = DockStyle.Bottom}
        bar.Items.AddRange({New ToolStripLabel("客户:"), ToolStripComboBox4, New ToolStripLabel("从"), New ToolStripControlHost(DateTimePicker1), New ToolStripLabel("到"), New ToolStripControlHost(DateTimePicker2), ToolStripButton6, ToolStripButton4, ToolStripButton8, ToolStripButton5})
        foot.Items.AddRange({New ToolStripLabel("记录数:"), ToolStripLabel8, New ToolStripLabel("金额合计:"), ToolStripLabel5})
        Controls.AddRange({DataGridView5, bar, foot})
    End Sub

    ''' <summary>The lines (or, in Frm_shhz, their sums) for the customer text and dates: parameters 1-3.</summary>
    Protected Overridable Function 查询() As String
        Return "SELECT 收款收据.编号, 收款收据.单据号码, 收款收据.单据日期, 收款收据.付款人名称, 收据明细.货号, 商品清单.品名, 收据明细.规格, 收据明细.单位, 收据明细.数量, 收据明细.单价, 收据明细.金额, 收据明细.备注 FROM (收据明细 INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号) LEFT JOIN 商品清单 ON 收据明细.货号 = 商品清单.货号 WHERE 收款收据.付款人名称 LIKE ? AND 收款收据.单据日期 >= ? AND 收款收据.单据日期 < ? ORDER BY 收款收据.单据日期, 收款收据.编号"
    End Function

    Private Function 读取(ByVal sql As String) As DataTable
        Dim cmd As New OleDbCommand(sql, objdbole.myconnect)
        cmd.Parameters.AddWithValue("客户", "%" & ToolStripComboBox4.Text.Trim & "%")
        cmd.Parameters.AddWithValue("起", DateTimePicker1.Value.Date)
        cmd.Parameters.AddWithValue("止", DateTimePicker2.Value.Date.AddDays(1))
        Dim t As New DataTable
        Call New OleDbDataAdapter(cmd).Fill(t)
        Return t
    End Function

    Private Sub Frm_shmx_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rd As OleDbDataReader = objdbole.myrd("select distinct 付款人名称 from 收款收据 where 付款人名称 <> ''")
        While rd.Read()
            ToolStripComboBox4.Items.Add(rd.GetValue(0).ToString)
        End While
        rd.Close()
        ToolStripButton6_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        Try
            DataGridView5.DataSource = 读取(查询())
            Dim rd As OleDbDataReader = objdbole.myrd("select 字段名, 转换后列名 from 自定义字段对应表 where 表名='" & 表名 & "'")
            While rd.Read()
                If DataGridView5.Columns.Contains(rd.GetValue(0).ToString) Then DataGridView5.Columns(rd.GetValue(0).ToString).HeaderText = rd.GetValue(1).ToString
            End While
            rd.Close()
            ToolStripLabel8.Text = DataGridView5.Rows.Count
            ToolStripLabel5.Text = DataGridView5.Rows.Cast(Of DataGridViewRow).Sum(Function(r) Val(r.Cells("金额").Value & ""))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "错误提示！")
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Dim fileurl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            IO.File.Delete(fileurl)
            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), fileurl, "URL")
            Process.Start(fileurl)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        Dim 编号 = 读取("SELECT DISTINCT 编号 FROM 收款收据 WHERE 付款人名称 LIKE ? AND 单据日期 >= ? AND 单据日期 < ?").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)
        If 编号.Count = 0 Then Return
        DataStr.收款收据单号 = String.Join(";", 编号)
        Call New Frm_printsksj().Show()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub
End Class
