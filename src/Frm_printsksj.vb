''' <summary>
''' 收款收据打印: shows the receipts listed in DataStr.收款收据单号 ("编号" or "编号;编号;…") with their
''' 收据明细 through a 收款收据模板 template (模板路径: the .frx, from the program folder); the list starts
''' on the first receipt's own template, else the default one. 确定 returns OK with objbill set to the
''' first receipt. Modelled on Frm_print_kdd.
''' </summary>
Public Class Frm_printsksj
    Inherits System.Windows.Forms.Form

    Dim objdbole As New databaseOle
    Dim FDataSet As DataSet
    Public objbill As String
    Friend WithEvents Label1 As New Label With {.Text = "选择打印模板:", .AutoSize = True, .Location = New Point(8, 9)}
    Friend WithEvents ComboBox1 As New ComboBox With {.Location = New Point(95, 5), .Width = 165, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents Button8 As New Button With {.Text = "打印", .Location = New Point(270, 4)}
    Friend WithEvents Button7 As New Button With {.Text = "确定", .Location = New Point(350, 4)}
    Friend WithEvents PreviewControl1 As New FastReport.Preview.PreviewControl With {.Location = New Point(1, 32), .Size = New Size(790, 438), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    Private Report1 As New FastReport.Report

    Public Sub New()
        Text = "收款收据打印"
        ClientSize = New Size(794, 472)
        Controls.AddRange({Label1, ComboBox1, Button8, Button7, PreviewControl1})
    End Sub

    Protected Overridable Function 选中(ByVal 编号 As String) As Boolean
        Return Split(DataStr.收款收据单号, ";").Contains(编号)
    End Function

    Private Sub Frm_printsksj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FDataSet = New DataSet
            Dim db As New databaseOle
            Dim DA As New OleDb.OleDbDataAdapter("select * from 收款收据 order by 编号", db.myconnect)
            DA.Fill(FDataSet, "收款收据")
            DA = New OleDb.OleDbDataAdapter("select * from 收据明细 order by 编号", db.myconnect)
            DA.Fill(FDataSet, "收据明细")
            For Each r As DataRow In FDataSet.Tables("收款收据").Select()
                If Not 选中(r("编号").ToString) Then r.Delete()
            Next
            For Each r As DataRow In FDataSet.Tables("收据明细").Select()
                If Not 选中(r("单据编号").ToString) Then r.Delete()
            Next
            FDataSet.AcceptChanges()
            Dim mb As DataTable = objdbole.myds("select 模板名称, 模板路径, 是否默认 from 收款收据模板 where 是否显示='1' order by 模板名称").Tables(0)
            Dim 名称 As String = If(FDataSet.Tables("收款收据").Rows.Count > 0, FDataSet.Tables("收款收据").Rows(0)("模板名称").ToString, "")
            Dim rows = mb.Rows.Cast(Of DataRow)()
            Dim 默认 As DataRow = If(rows.FirstOrDefault(Function(r) r("模板名称").ToString = 名称), rows.FirstOrDefault(Function(r) r("是否默认").ToString = "1"))
            ComboBox1.DisplayMember = "模板名称"
            ComboBox1.ValueMember = "模板路径"
            ComboBox1.DataSource = mb
            If 默认 IsNot Nothing Then ComboBox1.SelectedIndex = mb.Rows.IndexOf(默认)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Report1.Preview = PreviewControl1
            Report1.Load(My.Application.Info.DirectoryPath & ComboBox1.SelectedValue)
            Report1.RegisterData(FDataSet, "收款收据")
            Report1.Parameters(0).Value = objdbole.objstr
            Report1.Parameters(1).Value = DataStr.收款收据单号
            Report1.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            PreviewControl1.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        objbill = Split(DataStr.收款收据单号, ";")(0)
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
