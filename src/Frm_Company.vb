' Shows and edits the company profile stored in the 企业资料 table. On load, ReadData fills the text
' boxes, the date picker and the logo picture box from that table. The user can then edit the
' fields and choose a new logo through the file dialog. The save button calls updateDate, which
' writes every field and the logo back to the table. Between these steps the logo lives only as
' the Image in Pic_logo: it is decoded from the Logo byte column, may be replaced from a file, and
' is turned back into bytes just before saving.
Imports System.Data.OleDb
Imports System.IO
Public Class Frm_Company
    Sub ReadData()
     
        ' Any exception in the query or the field copying ends loading silently, leaving the
        ' remaining controls at their designer values.
        Try

          
            Dim db As New databaseOle
            Dim rd As OleDbDataReader
            Dim sql As String
            sql = "SELECT *  FROM 企业资料 "
            rd = db.myrd(sql)
            ' Each row overwrites the same controls, so if the table holds several rows, the form
            ' shows the last one read.
            While rd.Read
                公司名称TextBox.Text = IIf(IsDBNull(rd.Item("公司名称")) = True, "", rd.Item("公司名称"))
                Txt_englishName.Text = IIf(IsDBNull(rd.Item("英文名称")) = True, "", rd.Item("英文名称"))
                Txt_address.Text = IIf(IsDBNull(rd.Item("地址")) = True, "", rd.Item("地址"))
                Txt_phone.Text = IIf(IsDBNull(rd.Item("电话")) = True, "", rd.Item("电话"))
                Txt_fax.Text = IIf(IsDBNull(rd.Item("传真")) = True, "", rd.Item("传真"))
                Txt_khblank.Text = IIf(IsDBNull(rd.Item("开户银行")) = True, "", rd.Item("开户银行"))
                Txt_bankNum.Text = IIf(IsDBNull(rd.Item("银行帐号")) = True, "", rd.Item("银行帐号"))
                Txt_meno.Text = IIf(IsDBNull(rd.Item("公司描述")) = True, "", rd.Item("公司描述"))
                Txt_tax.Text = IIf(IsDBNull(rd.Item("税号")) = True, "", rd.Item("税号"))
                日期DateTimePicker.Value = IIf(IsDBNull(rd.Item("购买日期")) = True, "", rd.Item("购买日期"))
                Txt_yb.Text = IIf(IsDBNull(rd.Item("邮编")) = True, "", rd.Item("邮编"))
                Txt_linkman.Text = IIf(IsDBNull(rd.Item("联系人")) = True, "", rd.Item("联系人"))
                Txt_weburl.Text = IIf(IsDBNull(rd.Item("公司网址")) = True, "", rd.Item("公司网址"))
                Txt_mail.Text = IIf(IsDBNull(rd.Item("电子邮件")) = True, "", rd.Item("电子邮件"))
                Txt_mobi.Text = IIf(IsDBNull(rd.Item("手机")) = True, "", rd.Item("手机"))
              
                Txt_qq.Text = IIf(IsDBNull(rd.Item("qq号码")) = True, "", rd.Item("qq号码"))
                Txt_bankperson.Text = IIf(IsDBNull(rd.Item("户名")) = True, "", rd.Item("户名"))
                ' The logo decode has its own Try so that a null or unreadable Logo value leaves
                ' the current picture in place without stopping the loop.
                Try
                    Dim eNotice1 As Byte() = IIf(IsDBNull(rd.Item("Logo")) = True, "", rd.Item("Logo"))
                    ' The column bytes must be a complete encoded image (BMP, JPEG and so on),
                    ' because Image.FromStream decodes them directly.
                    Dim mstream As New System.IO.MemoryStream(eNotice1)
                    Pic_logo.Image = Image.FromStream(mstream)
                Catch ex As Exception

                End Try
          

            End While

            rd.Close()


        Catch ex As Exception
        End Try


    End Sub
    Sub updateDate()
        Dim eNotice1 As Byte()
        Dim db As New databaseOle
        Dim eCecordPic As String
        Try
            ' Turns the displayed Image into bytes by saving it as a bitmap under upPic and
            ' reading the file back. ToFileTime gives a different name on each save, so earlier
            ' files are not overwritten.
            eCecordPic = IO.Path.Combine(Application.StartupPath, "upPic", Now.ToFileTime.ToString & ".bmp")
            Pic_logo.Image.Save(eCecordPic)
            Dim fst As System.IO.FileStream
            fst = New System.IO.FileStream(eCecordPic, System.IO.FileMode.Open)
            eNotice1 = New Byte(fst.Length - 1) {}
            fst.Read(eNotice1, 0, fst.Length)
            fst.Close()
        Catch ex As Exception
        End Try


        Try
            Dim updatesql As String


            ' There is no WHERE clause, so every row of the table receives these values.
            updatesql = "update 企业资料 set 公司名称=?,户名=?" + _
          ",英文名称=?, 手机=?,qq号码=?, 地址=?" + _
            ",电话=?,传真=?,开户银行=?" + _
            ", 银行帐号=?, 公司描述=? , 税号=?, 购买日期=?, 邮编=?" + _
                         ", 联系人=? , 公司网址=? , 电子邮件=?"


            updatesql = updatesql + " ,logo=:logo"
            Dim objstr As String
            objstr = db.objstr
            Dim objcon As OleDbConnection = New OleDbConnection(objstr)
            objcon.Open()
            Dim sql As String
            sql = String.Format(updatesql)
            Dim objcmd As OleDbCommand
            objcmd = New OleDbCommand(sql, objcon)
            ' OleDb binds parameters by position, not by name, so these AddWithValue calls must
            ' stay in the same order as the placeholders in the SQL above.
            objcmd.Parameters.AddWithValue("@公司名称", 公司名称TextBox.Text)
            objcmd.Parameters.AddWithValue("@户名", Txt_bankperson.Text)
            objcmd.Parameters.AddWithValue("@英文名称", Txt_englishName.Text)
            objcmd.Parameters.AddWithValue("@手机", Txt_mobi.Text)
            objcmd.Parameters.AddWithValue("@qq号码", Txt_qq.Text)
            objcmd.Parameters.AddWithValue("@地址", Txt_address.Text)
            objcmd.Parameters.AddWithValue("@电话", Txt_phone.Text)
            objcmd.Parameters.AddWithValue("@传真", Txt_fax.Text)
            objcmd.Parameters.AddWithValue("@开户银行", Txt_khblank.Text)
            objcmd.Parameters.AddWithValue("@银行帐号", Txt_bankNum.Text)
            objcmd.Parameters.AddWithValue("@公司描述", Txt_meno.Text)
            objcmd.Parameters.AddWithValue("@税号", Txt_tax.Text)
            ' The date is sent as a short date string in the current culture, not as a DateTime
            ' value.
            objcmd.Parameters.AddWithValue("@购买日期", 日期DateTimePicker.Value.ToShortDateString)
            objcmd.Parameters.AddWithValue("@邮编", Txt_yb.Text)
            objcmd.Parameters.AddWithValue("@联系人", Txt_linkman.Text)
            objcmd.Parameters.AddWithValue("@公司网址", Txt_weburl.Text)
            objcmd.Parameters.AddWithValue("@电子邮件", Txt_mail.Text)
            ' Bound last, matching the logo placeholder that was appended to the end of the
            ' statement.
            objcmd.Parameters.AddWithValue(":logo", eNotice1)
            objcmd.ExecuteNonQuery()

            MsgBox("保存成功！")

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save button. updateDate already reports its own errors with a message box.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            updateDate()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Frm_Company_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadData()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Only sets up the filter and shows the dialog. The FileOk handler loads the chosen image.
        With OpenFileDialog1
            .DefaultExt = "jpg"
            .Multiselect = False
            .Filter = "所有图片文件(*.jpg,*.jpeg,*.bmp,gif)|*.jpg;*.jpeg;*.bmp;*.gif"
        End With
        OpenFileDialog1.ShowDialog()


    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Dim fs As FileStream
            Dim bytPicBuf() As Byte

            fs = New System.IO.FileStream(OpenFileDialog1.FileName.ToString, FileMode.Open)

            ReDim bytPicBuf(fs.Length - 1)
            fs.Read(bytPicBuf, 0, fs.Length)
            fs.Close()
            ' The picture is built straight from the chosen path. It is only stored in the
            ' database when the user saves.
            Pic_logo.Image = New Bitmap(OpenFileDialog1.FileName.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    Private Sub Pic_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_logo.Click
        ' Passes the current logo to the shared default instance of Frm_showpicture and shows it
        ' modally.
        Frm_showpicture.PictureBox1.Image = Pic_logo.Image
        Frm_showpicture.ShowDialog()
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
