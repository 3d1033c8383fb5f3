Imports System.Data.OleDb

Public Class Frm_printProduct

    Dim FDataSet As DataSet
    Dim FReport As FastReport.Report
    Dim FReportsFolder As String
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Set this before the form loads; it is the query that fills the 商品清单 table and is also passed
    ''' to the report as parameter 1.
    ''' </summary>
    Public objcmdstr As String

    ''' <summary>
    ''' Doubles single quotes so a name like O'Neil becomes O''Neil inside a quoted SQL literal.
    ''' </summary>
    Private Function QuoteSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Frm_print_kdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrintTran()
        ' This handler is also called again after saves, toggles and failed edits, so the list is
        ' cleared first to keep templates from being listed twice.
        If ComboBox1.Items.Count > 0 Then ComboBox1.Items.Clear()
        Dim objTranBase As New TranBase
        objTranBase.addJJRItems(ComboBox1, "SELECT 模板编号, 模板名称  FROM 商品清单模板  where 是否显示='1' order by 模板名称", "模板名称")
    End Sub

    Private Sub PrintTran()
        Try
            '初始化DataSet
            FDataSet = New DataSet
            Report1.Preview = PreviewControl1
            ' The stored path is appended straight to the application folder, so it must begin
            ' with its own separator.
            Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 商品清单模板 where 是否默认='1'"))
            Dim objAdapter As OleDbDataAdapter
            Dim objpathdbole = New databaseOle
            Dim sqlcmd As String = objcmdstr
            objAdapter = New System.Data.OleDb.OleDbDataAdapter(sqlcmd, objpathdbole.myconnect)
            objpathdbole.myconnect.Open()
            objAdapter.Fill(Me.FDataSet, "商品清单")
            objpathdbole.myconnect.Close()
            ' The registered name must match the data source name used inside the template.
            Report1.RegisterData(FDataSet, "商品清单")

            ' Parameters are set by position, so every template must declare them in this order:
            ' connection string, query, background flag, down offset, right offset.
            Report1.Parameters(0).Value = objpathdbole.myconnect.ConnectionString
            Report1.Parameters(1).Value = sqlcmd
            Report1.Parameters(2).Value = CheckBox1.Checked
            ' An empty or non-numeric stored offset makes CInt throw; the catch shows the error
            ' and no preview appears.
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 商品清单模板 where  是否默认='1'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 商品清单模板 where 是否默认='1'"))
            ' TextBox21 holds the down offset and TextBox22 the right offset, matching the columns
            ' Button2 writes.
            TextBox21.Text = Report1.Parameters(3).Value
            TextBox22.Text = Report1.Parameters(4).Value
            Report1.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation, "错误提示")
        End Try
    End Sub


    Private Sub PreviewReport()
        ' Assign datasource
        If Not FReport.IsRunning Then
            FReport.RegisterData(FDataSet, "商品清单")
            FReport.Show()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' An empty selection means the default template is used.
            If ComboBox1.Text.Trim = "" Then
                Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 商品清单模板 where  是否默认='1'"))
            Else
                Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 商品清单模板 where 模板名称='" & QuoteSql(ComboBox1.Text.ToString()) & "'"))
            End If

            Report1.Design()
            If Not Report1.IsRunning Then Report1.Show()
        Catch ex As Exception
            If ComboBox1.Text.Trim = "" Then
                Frm_print_kdd_Load(sender, e)
            Else
                ComboBox1_SelectedIndexChanged(sender, e)
            End If
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If ComboBox1.Text.Trim = "" Then
                ' Offsets are saved as typed; a non-numeric value is stored, and the reload then
                ' fails at CInt.
                If objdbole.mycmd("update 商品清单模板 set 往右偏移='" & QuoteSql(TextBox22.Text.Trim) & "',往下偏移='" & QuoteSql(TextBox21.Text.Trim) & "' where 是否默认='1'") Then
                    Frm_print_kdd_Load(sender, e)
                Else
                End If
            Else
                If objdbole.mycmd("update 商品清单模板 set 往右偏移='" & QuoteSql(TextBox22.Text.Trim) & "',往下偏移='" & QuoteSql(TextBox21.Text.Trim) & "' where 模板名称='" & QuoteSql(ComboBox1.Text.ToString()) & "'") Then
                    ComboBox1_SelectedIndexChanged(sender, e)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        PrintTranSelect()
    End Sub

    Private Sub PrintTranSelect()
        Try
            '初始化DataSet
            FDataSet = New DataSet
            Report1.Preview = PreviewControl1
            Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 商品清单模板 where 模板名称='" & QuoteSql(ComboBox1.Text.ToString()) & "'"))
            Dim objAdapter As OleDbDataAdapter
            Dim objpathdbole = New databaseOle
            Dim sqlcmd As String = objcmdstr
            objAdapter = New System.Data.OleDb.OleDbDataAdapter(sqlcmd, objpathdbole.myconnect)
            objpathdbole.myconnect.Open()
            objAdapter.Fill(Me.FDataSet, "商品清单")
            objpathdbole.myconnect.Close()
            Report1.RegisterData(FDataSet, "商品清单")

            Report1.Parameters(0).Value = objpathdbole.myconnect.ConnectionString
            Report1.Parameters(1).Value = sqlcmd
            Report1.Parameters(2).Value = CheckBox1.Checked
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 商品清单模板 where 模板名称='" & QuoteSql(ComboBox1.Text.ToString()) & "'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 商品清单模板 where 模板名称='" & QuoteSql(ComboBox1.Text.ToString()) & "'"))
            TextBox21.Text = Report1.Parameters(3).Value
            TextBox22.Text = Report1.Parameters(4).Value
            Report1.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation, "错误提示")
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            If ComboBox1.Text.Trim = "" Then
                Exit Sub
            End If
            Dim mystr As New ArrayList
            ' Clearing every flag before setting one leaves a single default when template names
            ' are unique.
            mystr.Add("update 商品清单模板 set 是否默认='0'")
            mystr.Add("update 商品清单模板 set 是否默认='1' where 模板名称='" & QuoteSql(ComboBox1.Text.ToString) & "'")
            If objdbole.backTrans2(mystr) Then
                MsgBox("设置成功！")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The background flag is only passed while the report loads, so toggling it reloads the whole
    ''' report.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If ComboBox1.Text.Trim = "" Then
            Frm_print_kdd_Load(sender, e)
        Else
            ComboBox1_SelectedIndexChanged(sender, e)
        End If
    End Sub
End Class
