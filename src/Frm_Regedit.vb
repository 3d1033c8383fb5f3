Imports System.IO
''' <summary>
''' Collects company details and a registration code, checks the code against an upper-cased digest
''' built from the company name, and for the 单机版 edition also from the authorization number, and
''' records a successful registration as four lines in a text file under the Windows folder. On load
''' the form reads that file back and recomputes the expected code for the stored edition. It then
''' either marks the copy as registered or fills the authorization number from a digest of the CPU
''' id. Company details are read from and written back to the 企业资料 table by ReadData and updateDate.
''' Two embedded browsers talk to the server at SoftInfo.SoftIPAddress, one to submit details and
''' one to fetch a code into the registration code box.
''' </summary>
Public Class Frm_Regedit
    ''' <summary>
    ''' Shared databaseOle instance, used here only to read the CPU id when a fresh authorization
    ''' number has to be shown.
    ''' </summary>
    Private objdb As New databaseOle
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' LCType selectors passed to SetLocaleInfo in updateDate's error path to rewrite the system's
    ''' long and short date formats.
    ''' </summary>
    Const LOCALE_SLONGDATE As Integer = &H20
    Const LOCALE_SSHORTDATE As Integer = &H1F
    Const LOCALE_STIME As Integer = &H1E
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
    ''' <summary>
    ''' The ANSI entry point is used, so the format string is marshalled as an ANSI string.
    ''' </summary>
    Private Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String) As Integer
    ''' <summary>
    ''' Registration path for the 单机版 edition, where the expected code depends on both the
    ''' authorization number and the company name.
    ''' </summary>
    Sub Singregeditcode()
        Try
            ' Company details are saved first, and any failure is ignored so that the code check
            ' still runs.
            updateDate()
        Catch

        End Try

        Try


            ' Authorization number comes before company name, with neither trimmed, and the digest
            ' is upper-cased; Frm_Regedit_Load and Button2_Click must build the value in this same
            ' order or a stored registration will not verify.
            Dim strMD516 = databaseOle.MD5(授权号TextBox.Text.ToString + 公司名称TextBox.Text.ToString, 16).ToUpper
            Dim strinput As String = 注册码TextBox.Text.Trim
            ' The entered code is trimmed but the comparison is case-sensitive, so a code typed in
            ' lower case fails.
            If strMD516 <> strinput Then
                MessageBox.Show("注册码不正确，请将您的公司名称，软件授权号发给我们！")
                Button13.Enabled = True
            Else

                ' False overwrites any earlier registration, and writing under the Windows folder
                ' usually needs elevated rights, which leads to the Catch below.
                Dim sr As New StreamWriter("C:\WINDOWS\regblue.txt", False)
                ' The four lines must stay in this order (company, code, authorization number,
                ' edition) because Frm_Regedit_Load reads them back by position 0 to 3.
                sr.Write(公司名称TextBox.Text.ToString & Environment.NewLine)
                sr.Write(注册码TextBox.Text.ToString.Trim & Environment.NewLine)
                sr.Write(授权号TextBox.Text.ToString.Trim & Environment.NewLine)
                sr.Write(ComboBox1.Text.Trim & Environment.NewLine)
                sr.Close()
                MessageBox.Show("注册成功!")
                Label1.Text = "点击开启帮助,技术服务qq:10000000;当前系统为注册的版本,感谢您的支持."
                ' A successful registration disables the register button until the registration
                ' file is deleted through LinkLabel3.
                Button13.Enabled = False
            End If

        Catch ex As Exception
            ' Any exception in the block, not only a permission error, reaches here; Explorer is
            ' opened with the executable selected so it can be relaunched with administrator
            ' rights, and the form closes.
            MsgBox("由于权限不足，注册码无法注册！ 请在下面弹出的窗口，选中 PrintWin.exe 点右键 ，选 以管理员身份运行，重新注册则可!")
            System.Diagnostics.Process.Start("Explorer", "/select," & My.Application.Info.DirectoryPath & "\PrintWin.exe")
            Me.Close()

        End Try


    End Sub
    ''' <summary>
    ''' Registration path for 企业版 and 网络版, where the expected code depends only on the company name
    ''' passed through databaseOle.PinYinGet, so the authorization number plays no part.
    ''' </summary>
    Sub Personregeditcode()
        Try
            updateDate()
        Catch

        End Try

        Try


            Dim strMD516 = databaseOle.MD5(databaseOle.PinYinGet(Me.公司名称TextBox.Text.Trim.ToString()), 16).ToUpper
            Dim strinput As String = 注册码TextBox.Text.Trim
            If strMD516 <> strinput Then
                MessageBox.Show("注册码不正确，请将您的公司名称，软件授权号发给我们！")
                Button13.Enabled = True
            Else

                Dim sr As New StreamWriter("C:\WINDOWS\regblue.txt", False)
                ' Unlike Singregeditcode, the company name is trimmed before being written.
                sr.Write(公司名称TextBox.Text.ToString.Trim & Environment.NewLine)
                sr.Write(注册码TextBox.Text.ToString.Trim & Environment.NewLine)
                sr.Write(授权号TextBox.Text.ToString.Trim & Environment.NewLine)
                sr.Write(ComboBox1.Text.Trim & Environment.NewLine)
                sr.Close()
                MessageBox.Show("注册成功!")
                Label1.Text = "点击开启帮助,技术服务qq:10000000;当前系统为注册的版本,感谢您的支持."
                Button13.Enabled = False
            End If

        Catch ex As Exception
            MsgBox("由于权限不足，注册码无法注册！ 请在下面弹出的窗口，选中 PrintWin.exe 点右键 ，选 以管理员身份运行，重新注册则可!")
            System.Diagnostics.Process.Start("Explorer", "/select," & My.Application.Info.DirectoryPath & "\PrintWin.exe")
            Me.Close()

        End Try


    End Sub
    ''' <summary>
    ''' Each required field is checked in order, and the first empty one stops the handler with a
    ''' message; a company name equal to the preset sample name also counts as empty.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click


        If 授权号TextBox.Text.Trim = "" Then
            MsgBox("授权号没有填写!")

            Exit Sub
        End If

        If ComboBox1.Text.Trim = "" Then
            MsgBox("购买产品没有填写!")
            Exit Sub
        End If

        If 公司名称TextBox.Text.Trim = "" Or 公司名称TextBox.Text.Trim = "星河软件有限公司" Then
            MsgBox("公司名称没有填写!")
            公司名称TextBox.Focus()
            Exit Sub
        End If
        If Txt_linkman.Text.Trim = "" Then
            MsgBox("联系人没有填写!")
            Exit Sub
        End If
        If Txt_mobi.Text.Trim = "" Then
            MsgBox("手机号码没有填写!")
            Exit Sub
        End If
        If Txt_phone.Text.Trim = "" Then
            MsgBox("电话没有填写!")
            Exit Sub
        End If
        If Txt_address.Text.Trim = "" Then
            MsgBox("地址没有填写!")
            Exit Sub
        End If


        ' The edition text picks the check; a value other than the three known editions triggers
        ' neither path, so nothing happens.
        If ComboBox1.Text <> "" Then
            If ComboBox1.Text.Trim = "单机版" Then
                Singregeditcode()
            End If
            If ComboBox1.Text.Trim = "企业版" Or ComboBox1.Text.Trim = "网络版" Then
                Personregeditcode()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Copies the fields of every row of 企业资料 into the controls, so if several rows exist the last
    ''' one read wins; a DBNull becomes an empty string.
    ''' </summary>
    Sub ReadData()
        Dim reader As OleDb.OleDbDataReader
        Try
            Dim dbole As New databaseOle
            Dim sql = "SELECT *  FROM 企业资料 "
            reader = dbole.myrd(sql)
            ' Fields are fetched by column name, so renaming a column in the table breaks this
            ' loop.
            While reader.Read
                公司名称TextBox.Text = IIf(IsDBNull(reader.Item("公司名称")), "", reader.Item("公司名称"))
                Txt_englishName.Text = IIf(IsDBNull(reader.Item("英文名称")), "", reader.Item("英文名称"))
                Txt_address.Text = IIf(IsDBNull(reader.Item("地址")), "", reader.Item("地址"))
                Txt_phone.Text = IIf(IsDBNull(reader.Item("电话")), "", reader.Item("电话"))
                Txt_fax.Text = IIf(IsDBNull(reader.Item("传真")), "", reader.Item("传真"))
                Txt_khblank.Text = IIf(IsDBNull(reader.Item("开户银行")), "", reader.Item("开户银行"))
                Txt_bankNum.Text = IIf(IsDBNull(reader.Item("银行帐号")), "", reader.Item("银行帐号"))
                Txt_meno.Text = IIf(IsDBNull(reader.Item("公司描述")), "", reader.Item("公司描述"))
                Txt_tax.Text = IIf(IsDBNull(reader.Item("税号")), "", reader.Item("税号"))
                日期DateTimePicker.Value = IIf(IsDBNull(reader.Item("购买日期")), "", reader.Item("购买日期"))
                Txt_yb.Text = IIf(IsDBNull(reader.Item("邮编")), "", reader.Item("邮编"))
                Txt_linkman.Text = IIf(IsDBNull(reader.Item("联系人")), "", reader.Item("联系人"))
                Txt_weburl.Text = IIf(IsDBNull(reader.Item("公司网址")), "", reader.Item("公司网址"))
                Txt_mail.Text = IIf(IsDBNull(reader.Item("电子邮件")), "", reader.Item("电子邮件"))

                Txt_mobi.Text = IIf(IsDBNull(reader.Item("手机")), "", reader.Item("手机"))
                Txt_qq.Text = IIf(IsDBNull(reader.Item("qq号码")), "", reader.Item("qq号码"))
                Txt_bankperson.Text = IIf(IsDBNull(reader.Item("户名")), "", reader.Item("户名"))
                ' Logo decoding has its own Try so that a missing or unreadable image leaves the
                ' previous picture without stopping the loop.
                Try
                    Dim bytes As Byte() = IIf(IsDBNull(reader.Item("Logo")), "", reader.Item("Logo"))
                    Dim stream As New MemoryStream(bytes)
                    Pic_logo.Image = Image.FromStream(stream)
                Catch ex As Exception
                End Try


            End While
            ' Any other error goes to the Catch, which also closes the reader.
            reader.Close()
        Catch ex As Exception
            reader.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves the form's company details back to 企业资料, including the current logo as image bytes.
    ''' </summary>
    Sub updateDate()

        Dim bytes As Byte() = Nothing
        Dim dbole As New databaseOle

        Try
            ' A file-time stamp gives each save a unique .bmp name in the upPic folder; the
            ' picture is written there and then read back to get its bytes.
            Dim strpath As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "upPic", Now.ToFileTime.ToString & ".bmp")
            Me.Pic_logo.Image.Save(strpath)

            Dim fls As New FileStream(strpath, FileMode.Open)
            ' Read file content into byte array
            ReDim bytes(CInt(fls.Length - 1))
            fls.Read(bytes, 0, CInt(fls.Length))
            ' Close file stream
            fls.Close()
        Catch ex As Exception
        End Try



        Try
            Dim strsql As String
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must keep this column order; there is no WHERE clause, so every row of the table is
            ' updated.
            strsql = "update 企业资料 set 公司名称=?" _
                  + ",户名=?" _
                  + ",英文名称=?" _
                  + ", 手机=?" _
                  + ",qq号码=?" _
                  + ", 地址=?" _
                  + ",电话=?" _
                  + ",传真=?" _
                  + ",开户银行=?" _
                  + ", 银行帐号=?" _
                  + ", 公司描述=?" _
                  + " , 税号=?" _
                  + ", 购买日期='" + Me.日期DateTimePicker.Value.ToShortDateString _
                  + "', 邮编=?" _
                  + ", 联系人=?" _
                  + " , 公司网址=?" _
                  + " , 电子邮件=?"
            strsql += " ,logo=:logo"
            Dim strConnection As String
            strConnection = dbole.objstr
            Dim objConnection As New OleDb.OleDbConnection(strConnection)
            objConnection.Open()

            Dim strUpd As String
            strUpd = String.Format(strsql)
            Dim objUpd As New System.Data.OleDb.OleDbCommand(strUpd, objConnection)

            objUpd.Parameters.AddWithValue("公司名称", Me.公司名称TextBox.Text)
            objUpd.Parameters.AddWithValue("户名", Txt_bankperson.Text)
            objUpd.Parameters.AddWithValue("英文名称", Me.Txt_englishName.Text)
            objUpd.Parameters.AddWithValue("手机", Me.Txt_mobi.Text)
            objUpd.Parameters.AddWithValue("qq号码", Txt_qq.Text)
            objUpd.Parameters.AddWithValue("地址", Me.Txt_address.Text)
            objUpd.Parameters.AddWithValue("电话", Me.Txt_phone.Text)
            objUpd.Parameters.AddWithValue("传真", Me.Txt_fax.Text)
            objUpd.Parameters.AddWithValue("开户银行", Me.Txt_khblank.Text)
            objUpd.Parameters.AddWithValue("银行帐号", Me.Txt_bankNum.Text)
            objUpd.Parameters.AddWithValue("公司描述", Me.Txt_meno.Text)
            objUpd.Parameters.AddWithValue("税号", Me.Txt_tax.Text)
            objUpd.Parameters.AddWithValue("邮编", Me.Txt_yb.Text)
            objUpd.Parameters.AddWithValue("联系人", Me.Txt_linkman.Text)
            objUpd.Parameters.AddWithValue("公司网址", Me.Txt_weburl.Text)
            objUpd.Parameters.AddWithValue("电子邮件", Me.Txt_mail.Text)
            objUpd.Parameters.AddWithValue(":logo", bytes)
            objUpd.ExecuteNonQuery()




        Catch ex As Exception
            ' A data type mismatch is taken to mean the date text was not readable as a date; the
            ' handler then sets the system short and long date formats to yyyy-MM-dd for the
            ' default locale and exits, so the next run formats the date that way.
            If ex.Message.ToString.Contains("标准表达式中数据类型不匹配。") = True Then
                MsgBox("由于系统日期格式不对，请重新运行软件再注册！")
                Dim lResult As Integer
                Dim sCurrent As String
                lResult = GetSystemDefaultLCID()

                sCurrent = "yyyy-MM-dd"
                SetLocaleInfo(lResult, LOCALE_SSHORTDATE, sCurrent)

                sCurrent = "yyyy-MM-dd"
                SetLocaleInfo(lResult, LOCALE_SLONGDATE, sCurrent)


                Application.Exit()

            Else
                ' Every other database error is shown as raw text.
                MsgBox(ex.Message.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The registration file under the Windows folder is the only record of registration; a missing
    ''' file or fewer than four lines throws and falls into the Catch, which treats the copy as
    ''' unregistered.
    ''' </summary>
    Private Sub Frm_Regedit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label1.Text = "*购买，注册请联系qq:" + SoftInfo.SoftServiceQQ + ",同时请将公司名称、授权号发送给QQ或旺旺。"
        Try


            Dim regInfo As String
            Dim regsrm As New StreamReader("C:\WINDOWS\regblue.txt")
            regInfo = regsrm.ReadToEnd()
            ' Splitting on CRLF matches the Environment.NewLine endings written by the
            ' registration paths; the trailing newline leaves an empty fifth element, which is
            ' ignored.
            Dim aryReg() As String = System.Text.RegularExpressions.Regex.Split(regInfo, "\r\n", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            公司名称TextBox.Text = aryReg.GetValue(0).ToString
            注册码TextBox.Text = aryReg.GetValue(1).ToString
            授权号TextBox.Text = aryReg.GetValue(2).ToString
            ComboBox1.Text = aryReg.GetValue(3).ToString
            regsrm.Close()

            Dim strinput As String = ""
            ' Default expectation is the 单机版 digest; the two other editions replace it with the
            ' company-name-only digest, mirroring Button13_Click's dispatch.
            strinput = databaseOle.MD5(授权号TextBox.Text.ToString & 公司名称TextBox.Text.ToString, 16).ToUpper
            If ComboBox1.Text.Trim = "企业版" Or ComboBox1.Text.Trim = "网络版" Then
                strinput = databaseOle.MD5(databaseOle.PinYinGet(公司名称TextBox.Text.Trim.ToString()), 16).ToUpper
            End If
            ' The stored code is compared without trimming, which matches because the registration
            ' paths wrote it trimmed.
            Dim strMD516 = 注册码TextBox.Text
            If strMD516 <> strinput Then
                MessageBox.Show("注册码不正确，请将您的公司名称，软件授权号发给我们！")
                授权号TextBox.Text = databaseOle.MD5(objdb.GetCpuID, 16)
                Button13.Enabled = True

            Else
                Label1.Text = "点击开启帮助,技术服务qq:" + SoftInfo.SoftServiceQQ + ";当前系统为注册的版本,感谢您的支持."
                Button13.Enabled = False
            End If
            ' Company details are loaded in both outcomes.
            ReadData()

        Catch ex As Exception

            MessageBox.Show("ex注册码不正确，请在下面的窗口中输入您的 公司基本资料，完成后点 申请注册！* 红色项目须填写。")
            ReadData()
            授权号TextBox.Text = databaseOle.MD5(objdb.GetCpuID, 16)
            Button13.Enabled = True

        End Try





    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the registration code box with the same digest that the registration paths and
    ''' Frm_Regedit_Load expect for the selected edition.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComboBox1.Text.Trim = "企业版" Or ComboBox1.Text.Trim = "网络版" Then
            注册码TextBox.Text = databaseOle.MD5(databaseOle.PinYinGet(Me.公司名称TextBox.Text.Trim.ToString()), 16).ToUpper
        Else
            注册码TextBox.Text = databaseOle.MD5(授权号TextBox.Text.ToString() + 公司名称TextBox.Text.ToString(), 16).ToUpper
        End If


    End Sub

    Private Sub Label14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        With OpenFileDialog1
            .DefaultExt = "jpg"
            .Multiselect = False
            ' Restricts the dialog to jpg, jpeg, bmp and gif; the selection is handled in
            ' OpenFileDialog1_FileOk.
            .Filter = "所有图片文件(*.jpg,*.jpeg,*.bmp,gif)|*.jpg;*.jpeg;*.bmp;*.gif"
        End With
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try

            Dim fls As New FileStream(OpenFileDialog1.FileName.ToString, FileMode.Open)
            Dim bytes As Byte()
            ' Read file content into byte array
            ReDim bytes(CInt(fls.Length - 1))
            fls.Read(bytes, 0, CInt(fls.Length))
            ' Close file stream
            fls.Close()
            ' Pic_logo shows the picture loaded from the chosen file; it reaches the database only
            ' when updateDate next runs.
            Pic_logo.Image = New Bitmap(OpenFileDialog1.FileName.ToString())
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            ' Opens Internet Explorer with a message URI for SoftInfo.SoftRegeditQQ; a failure to
            ' launch is ignored.
            System.Diagnostics.Process.Start("iexplore", "tencent://message/?uin=" + SoftInfo.SoftRegeditQQ + "&Site=星河软件咨询服务&Menu=yes")
        Catch
        End Try
    End Sub

    Private Sub GroupBox15_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox15.Enter

    End Sub

    Private Sub Pic_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_logo.Click
        ' Uses the default instance of Frm_showpicture and shows it modally with the current logo.
        Frm_showpicture.PictureBox1.Image = Pic_logo.Image
        Frm_showpicture.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends the company details to the server; the checks are the same as Button13_Click's except
    ''' that the office phone is not required.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If 授权号TextBox.Text.Trim = "" Then
            MsgBox("授权号没有填写!")

            Exit Sub
        End If

        If ComboBox1.Text.Trim = "" Then
            MsgBox("购买产品没有填写!")
            Exit Sub
        End If
        If 公司名称TextBox.Text.Trim = "" Or 公司名称TextBox.Text.Trim = "星河软件有限公司" Then
            MsgBox("公司名称没有填写!")
            公司名称TextBox.Focus()
            Exit Sub
        End If
        If Txt_linkman.Text.Trim = "" Then
            MsgBox("联系人没有填写!")
            Exit Sub
        End If
        If Txt_mobi.Text.Trim = "" Then
            MsgBox("手机号码没有填写!")
            Exit Sub
        End If

        If Txt_address.Text.Trim = "" Then
            MsgBox("地址没有填写!")
            Exit Sub
        End If
        Try
            ' The details are saved locally before the request is built, and a save failure does
            ' not stop the submission.
            updateDate()
        Catch

        End Try


        Dim companyname As String = 公司名称TextBox.Text.Trim
        Dim productname As String = ComboBox1.Text.Trim
        Dim SQH As String = 授权号TextBox.Text.Trim
        Dim mobile As String = Txt_mobi.Text.Trim
        Dim phone As String = Txt_phone.Text
        Dim linkman As String = Txt_linkman.Text
        Dim qq As String = Txt_qq.Text.Trim
        Dim wangwang As String = ""
        Dim address As String = Txt_address.Text.Trim
        Dim puthone As String = ""
        Dim salesman As String = ""
        ' Every value is placed into the query string as typed; wangwang is always empty here.
        Dim NetPath As String = "http://" + SoftInfo.SoftIPAddress + "/AutoRegInfo.aspx?companyname=" & companyname & "&productname=" & productname _
                                & "&sqh=" & SQH & "&mobil=" & mobile & "&phone=" & phone & "&linkman=" & linkman _
                                & "&qq=" & qq & "&wangwang=" & wangwang & "&address=" & address
        Me.WebBrowser1.Navigate(NetPath)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Try
            System.Diagnostics.Process.Start("iexplore", "http://" + SoftInfo.SoftIPAddress + "/login.aspx")
        Catch
        End Try

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The reply page is expected to contain only the code, which WebBrowser2_DocumentCompleted
        ' copies into the registration code box.
        Dim NetPath As String = "http://" + SoftInfo.SoftIPAddress + "/GetRegcode.aspx?sqh=" & 授权号TextBox.Text & "&companyname=" & 公司名称TextBox.Text.Trim & "&versoft=" & ComboBox1.Text.Trim
        Me.WebBrowser2.Navigate(NetPath)

    End Sub

    ''' <summary>
    ''' Fires after each page WebBrowser2 finishes loading, so the whole body text, trimmed,
    ''' replaces the registration code; the user still has to press the register button to check and
    ''' save it.
    ''' </summary>
    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        注册码TextBox.Text = WebBrowser2.Document.Body.InnerText.Trim
    End Sub

    ''' <summary>
    ''' Removing the registration file makes the next start treat the copy as unregistered; the
    ''' register button is re-enabled at once.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            If (MsgBox("您是否删除已经注册的信息？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                If File.Exists("C:\WINDOWS\regblue.txt") Then
                    File.Delete("C:\WINDOWS\regblue.txt")
                    Button13.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closing is blocked until the required fields are filled, and each failed check moves focus
    ''' to the offending box where one is given; once they pass, the details are saved through
    ''' updateDate.
    ''' </summary>
    Private Sub Frm_Regedit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If 授权号TextBox.Text.Trim = "" Then
            MsgBox("授权号没有填写!")
            e.Cancel = True
            Exit Sub
        End If

        If ComboBox1.Text.Trim = "" Then
            MsgBox("购买产品没有填写!")
            Exit Sub
        End If
        If 公司名称TextBox.Text.Trim = "" Or 公司名称TextBox.Text.Trim = "星河软件有限公司" Then
            MsgBox("公司名称没有填写!")
            公司名称TextBox.Focus()
            e.Cancel = True
            公司名称TextBox.Focus()
            Exit Sub
        End If
        If Txt_linkman.Text.Trim = "" Then
            MsgBox("联系人没有填写!")
            e.Cancel = True
            Txt_linkman.Focus()
            Exit Sub
        End If
        If Txt_mobi.Text.Trim = "" Then
            MsgBox("手机号码没有填写!")
            e.Cancel = True
            Txt_mobi.Focus()
            Exit Sub
        End If

        If Txt_address.Text.Trim = "" Then
            MsgBox("地址没有填写!")
            e.Cancel = True
            Txt_address.Focus()
            Exit Sub
        End If
        Try
            updateDate()
        Catch

        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Try
            ' Starts a helper executable from the help folder beside the application; errors are
            ' ignored.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\help\送货单开单.exe")
        Catch
        End Try
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            ' Opens SoftInfo.SoftWebURL in Internet Explorer, ignoring any failure to launch.
            System.Diagnostics.Process.Start("iexplore", SoftInfo.SoftWebURL)
        Catch
        End Try
    End Sub
End Class
