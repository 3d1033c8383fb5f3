''' <summary>
''' 银行单据打印: the user fills in the slip and it is shown through the chosen template of
''' 单据 &amp; "模板" (支票 here; Frm_jzd, Frm_ywwts and Frm_dhpz below only set their kind). The slip goes
''' to the report as the one row of the table named after the kind: [支票.单号], [支票.金额] …
''' </summary>
Public Class Frm_zp
    Protected 单据 As String = "支票"
    Dim objdbole As New databaseOle

    Private Sub Frm_zp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = 单据 & "打印"
        Txt_dh.Text = 单号
        Dim objTranBase As New TranBase
        objTranBase.addJJRItems(ComboBox1, "SELECT 模板名称 FROM " & 单据 & "模板 where 是否显示='1' order by 模板名称", "模板名称")
        ComboBox1.SelectedItem = objdbole.ReturnValue("select 模板名称 from " & 单据 & "模板 where 是否默认='1'")
    End Sub

    ''' <summary>The slip's number lives in DataStr.支票单号 / 进帐单单号 / 业务委托书单号 / 电汇凭证单号.</summary>
    Private Property 单号 As String
        Get
            Return GetType(DataStr).GetField(单据 & "单号").GetValue(Nothing)
        End Get
        Set(value As String)
            GetType(DataStr).GetField(单据 & "单号").SetValue(Nothing, value)
        End Set
    End Property

    Private Sub Txt_je_TextChanged(sender As Object, e As EventArgs) Handles Txt_je.TextChanged
        ' databaseOle.CCh1 writes the digits in capitals, down to the fen, one for each box of the
        ' slip: 1234.5 gives 壹贰叁肆伍零.
        Txt_dx.Text = objdbole.CCh1(Format(Val(Txt_je.Text), "0.00").Replace(".", ""))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            单号 = Txt_dh.Text.Trim
            Dim ds As New DataSet
            Dim t = ds.Tables.Add(单据)
            For Each c In {"单号", "日期", "付款人", "收款人", "金额", "大写金额", "用途"}
                t.Columns.Add(c)
            Next
            t.Rows.Add(单号, DateTimePicker1.Value.ToString("yyyy-MM-dd"), Txt_fkr.Text, Txt_skr.Text, Txt_je.Text, Txt_dx.Text, Txt_yt.Text)
            Report1.Preview = PreviewControl1
            Using conn As New OleDb.OleDbConnection(objdbole.objstr), cmd As New OleDb.OleDbCommand("select 模板路径 from " & 单据 & "模板 where 模板名称=?", conn)
                cmd.Parameters.AddWithValue("?", ComboBox1.Text)
                conn.Open()
                Report1.Load(My.Application.Info.DirectoryPath & cmd.ExecuteScalar().ToString)
            End Using
            Report1.RegisterData(ds, 单据)
            Report1.Show()
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "错误提示")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1_Click(sender, e)
        Try
            PreviewControl1.Print()
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "错误提示")
        End Try
    End Sub
End Class

Public Class Frm_jzd : Inherits Frm_zp
    Sub New()
        单据 = "进帐单"
    End Sub
End Class

Public Class Frm_ywwts : Inherits Frm_zp
    Sub New()
        单据 = "业务委托书"
    End Sub
End Class

Public Class Frm_dhpz : Inherits Frm_zp
    Sub New()
        单据 = "电汇凭证"
    End Sub
End Class
