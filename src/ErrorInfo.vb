''' <summary>
''' Shows an exception to the user and emails a report about it. The caller must set objex and
''' ErrorTitle before the form is shown. Load fills the summary box and the HTML detail view, then
''' calls the send handler directly, so the report goes out without a click. The mail body joins the
''' first company record from the database, some machine details and the full exception text.
''' Button1 switches the form between a compact height and an expanded height.
''' </summary>
Public Class ErrorInfo
    ''' <summary>
    ''' Load, Button1 and Button2 all read this field, so it must be set before the form loads.
    ''' </summary>
    Public objex As Exception
    Public ErrorTitle As String

    Private Sub ErrorInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 158 is the compact height, and Button1 checks for this exact value to decide which way
        ' to switch.
        Me.Height = 158
        TextBox1.Text = ErrorTitle & vbCr & objex.Message.Trim
        WebBrowser1.DocumentText = "<html><font size='2'>" & objex.ToString & "</font></html>"
        ErrorTitle = ""


        ' The report is sent as soon as the form loads, and any exception raised inside ends in
        ' that handler's Catch block, so the form still appears.
        Button2_Click(sender, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Switching from 158 sets the height to 342. Any other height, including one the user set
        ' by resizing, goes back to 158.
        If Me.Height = 158 Then
            Me.Height = 342
        Else
            Me.Height = 158
        End If
        WebBrowser1.DocumentText = "<html><font size='2'>" & objex.ToString & "</font></html>"

    End Sub
    '发送
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim mydb As New database
            Dim smtphost As String = "mail.example" '指定smtp服务器地址
            Dim header As String = "mail.example"  '邮件头，一般同上
            Dim fromer As String = "admin@mail.example"  '发件人邮箱地址
            Dim psw As String = "<SMTP_PASSWORD>"  '验证密码
            Dim smtpClient As New System.Net.Mail.SmtpClient(smtphost) '实例smtp客户端的对象
            smtpClient.Timeout = 60 * 1000 '请求超时时间
            smtpClient.UseDefaultCredentials = True   '决定是否发送缺省的凭据
            smtpClient.Credentials = New System.Net.NetworkCredential(fromer, psw) '设置，使用指定的验证凭据
            smtpClient.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network '用于发送电子邮件的方法
            Dim mail As New System.Net.Mail.MailMessage '实例新邮件
            mail.SubjectEncoding = System.Text.Encoding.UTF8 '主题编码
            mail.BodyEncoding = System.Text.Encoding.Default  '正文编码
            mail.IsBodyHtml = True '是否是html内容
            mail.From = New System.Net.Mail.MailAddress(fromer, My.Computer.Name.ToString, System.Text.Encoding.UTF8) '发件人地址，发件人姓名，编码模式
            '添加收件人地址
            mail.To.Add(New System.Net.Mail.MailAddress("support@reports.example", "support", System.Text.Encoding.UTF8))
            mail.Subject = "进销存报错处理！BF20090218"

            Dim rd As System.Data.SqlClient.SqlDataReader
            rd = mydb.myrd("SELECT top 1 公司名称,电话,地址,授权号,注册码,使用日期 FROM 企业资料")
            Dim personal_info As String = ""
            If rd.Read Then
                ' A field that is not null is added with a "/" after it, and a null field is
                ' skipped along with its separator. For example, name "A", a null phone and
                ' address "B" give "A/B/".
                personal_info = IIf(IsDBNull(rd("公司名称")), "", rd("公司名称") + "/")
                personal_info += IIf(IsDBNull(rd("电话")), "", rd("电话") + "/")
                personal_info += IIf(IsDBNull(rd("地址")), "", rd("地址") + "/")
                personal_info += IIf(IsDBNull(rd("授权号")), "", rd("授权号") + "/")
                personal_info += IIf(IsDBNull(rd("注册码")), "", rd("注册码") + "/")
                personal_info += IIf(IsDBNull(rd("使用日期")), "", rd("使用日期") + "/")

            End If
            rd.Close()


            Dim ipentry As System.Net.IPHostEntry
            Dim ipadd As System.Net.IPAddress
            ipentry = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName())
            ' Only the first address in the host entry is reported. It may be IPv4 or IPv6.
            ipadd = ipentry.AddressList(0)

            personal_info += " 系统信息： 计算机名称:" + My.Computer.Name.ToString + ",IP:" + ipadd.ToString + ",屏幕：" + My.Computer.Screen.BitsPerPixel.ToString + ",操作系统:" + My.Computer.Info.OSFullName + ",版本:" & My.Computer.Info.OSVersion & ",物理内存:" + My.Computer.Info.TotalPhysicalMemory.ToString + ",虚拟内存:" + My.Computer.Info.TotalVirtualMemory.ToString + ",报错信息："

            ' The system info above ends with a label, so the exception text follows straight
            ' after it.
            mail.Body = personal_info.ToString + objex.ToString '邮件主体内容

            ' Send blocks the calling thread for up to the 60-second timeout set earlier.
            smtpClient.Send(mail)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

    End Sub
End Class
