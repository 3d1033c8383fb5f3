''' <summary>
''' 模板管理: the templates of one template table (收款收据模板 here; Frm_kdmb, Frm_ffdmb, Frm_mb_zp,
''' Frm_mb_jzd, Frm_mb_ywwts and Frm_mb_dhpz below only set their own table). Closing reports OK, so
''' Frm_sksj reloads its template list.
''' </summary>
Public Class Frm_mb_sksj
    Protected 表名 As String = "收款收据模板"
    Dim objdbole As New databaseOle

    Private Sub Frm_mb_sksj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = 表名
        ReadData()
    End Sub

    Private Sub ReadData()
        DataGridView1.DataSource = objdbole.myds("select 模板编号,模板名称,模板路径,是否显示,是否默认 from " & 表名 & " order by 模板编号").Tables(0)
    End Sub

    Private Function 模板编号() As Integer
        Return CInt(DataGridView1.CurrentRow.Cells("模板编号").Value)
    End Function

    ''' <summary>Runs one statement with its values bound to the ? in order.</summary>
    Private Sub 执行(sql As String, ParamArray values() As Object)
        Using conn As New OleDb.OleDbConnection(objdbole.objstr), cmd As New OleDb.OleDbCommand(sql, conn)
            For Each v In values
                cmd.Parameters.AddWithValue("?", v)
            Next
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
        ReadData()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBox1.Text = DataGridView1.CurrentRow.Cells("模板名称").Value.ToString
        PictureBox1.Image = Nothing
        Try
            ' A template without a picture (图象 null) shows none.
            Dim data() As Byte = objdbole.myds("select 图象 from " & 表名 & " where 模板编号=" & 模板编号()).Tables(0).Rows(0)(0)
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(data))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        OpenFileDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 新增模板: the chosen .frx is copied into the report folder beside the exe and listed under its
    ''' file name; a .jpg of the same name beside it (as Frm_showpicture's 模板另存为 saves one) becomes
    ''' its picture.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Dim file = OpenFileDialog1.FileName
            Dim path = "\report\" & IO.Path.GetFileName(file)
            If IO.File.Exists(My.Application.Info.DirectoryPath & path) Then
                MsgBox("已有同名的模板文件！")
                Exit Sub
            End If
            IO.File.Copy(file, My.Application.Info.DirectoryPath & path)
            Dim jpg = IO.Path.ChangeExtension(file, ".jpg")
            Dim pic As Object = If(IO.File.Exists(jpg), IO.File.ReadAllBytes(jpg), DBNull.Value)
            执行("insert into " & 表名 & " (模板名称,模板路径,图象,是否显示,是否默认) values (?,?,?,'1','0')", IO.Path.GetFileNameWithoutExtension(file), path, pic)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If DataGridView1.CurrentRow Is Nothing Or TextBox1.Text.Trim = "" Then Exit Sub
        执行("update " & 表名 & " set 模板名称=? where 模板编号=?", TextBox1.Text.Trim, 模板编号())
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        执行("update " & 表名 & " set 是否显示=iif(是否显示='1','0','1') where 模板编号=?", 模板编号())
    End Sub

    ''' <summary>设为默认: Frm_showpicture shows the picture and runs the commands through backTrans2.</summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim id = 模板编号()
        Frm_showpicture.mbbh = id
        Frm_showpicture.mbTable = 表名
        Frm_showpicture.mbcmdVisable = "update " & 表名 & " set 是否显示='0' where 模板编号<>" & id
        Frm_showpicture.mbCmd = "update " & 表名 & " set 是否默认=iif(模板编号=" & id & ",'1','0'),是否显示=iif(模板编号=" & id & ",'1',是否显示)"
        Dim frm As New Frm_showpicture
        frm.PictureBox1.Image = PictureBox1.Image
        frm.ShowDialog(Me)
        ReadData()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DataStr.reportPatch = My.Application.Info.DirectoryPath & DataGridView1.CurrentRow.Cells("模板路径").Value.ToString
        Dim frm As New Frm_reports
        frm.ShowDialog(Me)
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Frm_mb_sksj_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.DialogResult = DialogResult.OK
    End Sub
End Class

Public Class Frm_kdmb : Inherits Frm_mb_sksj
    Sub New()
        表名 = "快递模板"
    End Sub
End Class

Public Class Frm_ffdmb : Inherits Frm_mb_sksj
    Sub New()
        表名 = "发货单模板"
    End Sub
End Class

Public Class Frm_mb_zp : Inherits Frm_mb_sksj
    Sub New()
        表名 = "支票模板"
    End Sub
End Class

Public Class Frm_mb_jzd : Inherits Frm_mb_sksj
    Sub New()
        表名 = "进帐单模板"
    End Sub
End Class

Public Class Frm_mb_ywwts : Inherits Frm_mb_sksj
    Sub New()
        表名 = "业务委托书模板"
    End Sub
End Class

Public Class Frm_mb_dhpz : Inherits Frm_mb_sksj
    Sub New()
        表名 = "电汇凭证模板"
    End Sub
End Class
