''' <summary>
''' Shows a template's preview image and lets the user either make that template the default or save
''' a copy of its report file. Callers set the shared fields mbCmd, mbcmdVisable, mbbh and
''' optionally mbTable before opening the form. If mbCmd is blank when the form loads, all three
''' buttons are hidden and the form is view-only. Confirming runs the SQL statements as one batch
''' through databaseOle.backTrans2. Cancelling or closing clears the shared commands so they do not
''' carry over to the next opening.
''' </summary>
Public Class Frm_showpicture
    Public Shared mbCmd As String = ""
    Public Shared mbcmdVisable As String
    Public Shared mbbh As String
    Public Shared mbTable As String = "收款收据模板"

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Each click toggles between fitting the whole image in the box and showing it at actual
        ' size, centred.
        If PictureBox1.SizeMode = PictureBoxSizeMode.Zoom Then
            PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
        Else
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        mbCmd = ""
        mbcmdVisable = ""
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim db As New databaseOle
            If mbCmd = "" Then Exit Sub
            Dim mbList As New ArrayList
            Try
                ' On Yes, the hide-others statement is queued ahead of the set-default statement,
                ' so the batch runs hide first and then set.
                If MessageBox.Show("你是否设置默认的同时，隐藏掉其它模板？", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    mbList.Add(mbcmdVisable)
                End If
                mbList.Add(mbCmd)
            Catch ex As Exception

            End Try
            ' backTrans2 receives either one statement or two, depending on the answer above.
            If db.backTrans2(mbList) = True Then
                MessageBox.Show("设置成功！")
                mbCmd = ""
                mbcmdVisable = ""
                ' Setting DialogResult closes the modally shown form and reports success to the
                ' caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("设置出错了！")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Source template path captured before the save dialog opens; FileOk copies from it.
    ''' </summary>
    Private reportpath As String
    ''' <summary>
    ''' Despite its name, this handler runs on FormClosed.
    ''' </summary>
    Private Sub Frm_showpicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        mbCmd = ""
        mbcmdVisable = ""
    End Sub

    Private Sub Frm_showpicture_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If mbCmd.Trim = "" Then
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim db As New databaseOle
            ' Val turns mbbh into a number, so text that is not numeric becomes 0. The stored
            ' template path is appended to the application folder and offered as the default save
            ' name.
            SaveFileDialog1.FileName = My.Application.Info.DirectoryPath + db.ReturnValue("select 模板路径 from " & mbTable & " where 模板编号=" & Val(mbbh))
            reportpath = SaveFileDialog1.FileName
            SaveFileDialog1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            If SaveFileDialog1.FileName <> "" And SaveFileDialog1.FileName.ToString.Contains(".frx") Then
                If IO.File.Exists(SaveFileDialog1.FileName) Then
                    If MsgBox("报表文件已存在！是否要覆盖", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Overwriting is refused when the target path contains the application
                        ' folder; only paths outside it are replaced.
                        If SaveFileDialog1.FileName.Contains(My.Application.Info.DirectoryPath) = False Then
                            IO.File.Delete(SaveFileDialog1.FileName)
                            IO.File.Copy(reportpath, SaveFileDialog1.FileName)
                            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Save(SaveFileDialog1.FileName.Replace("frx", "jpg"))
                        Else
                            MsgBox("保存出错了!")
                        End If
                    End If
                Else
                    IO.File.Copy(reportpath, SaveFileDialog1.FileName)
                    If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Save(SaveFileDialog1.FileName.Replace("frx", "jpg"))
                    MessageBox.Show("报表文件保存成功！")
                    Try
                        ' A failure to start the archive step is ignored, because the copy has
                        ' already been reported as saved.
                        AddRar(SaveFileDialog1.FileName, SaveFileDialog1.FileName.Replace("frx", "rar"))
                    Catch ex As Exception

                    End Try
                    Try
                        Process.Start("Explorer", "/select," + SaveFileDialog1.FileName)
                    Catch
                    End Try
                End If
            Else
                MessageBox.Show("报表文件不正确！后缀须包含.frx")
            End If

        Catch ex As Exception
            MessageBox.Show("另存为出错了！")
        End Try
    End Sub

    Public Function AddRar(ByVal file As String, ByVal path As String) As Boolean
        Dim str As String
        '如果调用WinRAR压缩文件，那么我们需要在str中写入WinRAR文件的
        '如果我们用非winrar的同类软件，我们需要修改一下下面的WinRAR.exe的路径
        Dim winRARPath As String = "C:\Program Files\WinRAR\Rar"
        ' Builds a quoted command line of the form "Rar" a "target.rar" "source.frx", where the a
        ' command adds the file to the archive.
        str = """" & winRARPath & """ a """ & path & """ """ & file & """"
        ' Wait is False, so Shell returns at once and True only means the process was started.
        Shell(str, AppWinStyle.Hide, False)
        Return True
    End Function
End Class
