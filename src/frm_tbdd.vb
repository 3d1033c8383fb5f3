' A form that drives an embedded browser to collect order-detail links from a shop's order list
' and to fetch pages over HTTP. The user picks an address and loads it with button17, then logs in
' with button16, which fills the username field and types the password through SendKeys. button10
' scans the loaded page with GetBill and then starts Timer1. GetBill turns each order-number block
' into a detail URL and records it in objarray so that the URL is kept only once. GetHtml shares
' one cookie container per host across calls, and TranStr with stripHtml2 pulls and cleans a
' single regex match.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net

Partial Public Class frm_tbdd
    Inherits System.Windows.Forms.Form

    Private WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Button6 As System.Windows.Forms.Button

    Dim dt_order As New DataTable
    Dim objtb As New TranBase
    Dim objdbole As New databaseOle
    Dim objAddkd As Boolean = True
    ''' <summary>
    ''' One CookieContainer per host name, created on the first request to that host and reused
    ''' afterwards, so cookies set by earlier responses are sent on later requests to the same host.
    ''' </summary>
    Dim webcookies As New Dictionary(Of String, CookieContainer)

    Public objdataarray As New ArrayList
    ''' <summary>
    ''' Holds every detail URL GetBill has accepted during the form's lifetime, so a rescan of the
    ''' same page adds no duplicates.
    ''' </summary>
    Dim objarray As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Label25_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub button17_Click(sender As System.Object, e As System.EventArgs) Handles button17.Click
        Try
            ' In Visual Basic a string compared with Nothing also equals "", so an empty combo box
            ' shows the prompt instead of navigating.
            If Me.ComboBox6.Text = Nothing Then
                MsgBox("请选择地址!")
                Exit Sub

            Else
                Me.WebBrowser1.Navigate(Me.ComboBox6.Text.ToString())

            End If
        Catch ex As Exception

        End Try

    End Sub




    ''' <summary>
    ''' Timer1 is enabled only when GetBill returns without throwing, because an exception skips the
    ''' rest of the Try and is swallowed here.
    ''' </summary>
    Private Sub button10_Click(sender As System.Object, e As System.EventArgs) Handles button10.Click
        Try
            GetBill(Me.WebBrowser1.Document.Body.InnerHtml.ToString())
            Me.Timer1.Enabled = True
            DataGridView3.Columns("宝贝名称").Width = 220
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads the body HTML directly from WebBrowser1 and picks the detail-URL form by which kind of
    ''' order link the page contains. When both kinds appear, the first branch wins.
    ''' </summary>
    Private Sub GetBill(objstr As String)
        Dim tmptb As New DataTable

        tmptb.Columns.Add(New DataColumn("orderid"))
        tmptb.Columns.Add(New DataColumn("url"))
        Try
            If Me.WebBrowser1.Document.Body.InnerHtml.ToString().ToString().Contains("http://trade.tmall.com/detail/orderDetail.htm") Then
                Dim sunStr As String = ""

                ' The pattern is greedy and "." stops at newlines, so a match runs from the first
                ' order-number label to the last trade-time label on the same line.
                Dim Reg_Id As String = "订单编号：.*成交时间："
                Dim r As Regex = New Regex(Reg_Id)
                Dim mc As MatchCollection = r.Matches(Me.WebBrowser1.Document.Body.InnerHtml.ToString())

                For Each m As Match In mc
                    sunStr = m.Value.ToString()

                    Dim objrow As DataRow = tmptb.NewRow()
                    ' TranStr keeps the last digit run of the block, strips HTML and removes the
                    ' repeated literal. For "订单编号：123456 成交时间：" this gives "123456".
                    objrow("orderid") = TranStr(sunStr, True, "\d+", True, "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "", True)
                    objrow("url") = "http://trade.tmall.com/detail/orderDetail.htm?bizOrderId=" + objrow("orderid")
                    ' The URL is added to objarray and the row is kept only when the URL was not
                    ' seen in any earlier scan.
                    If objarray.Contains(objrow("url")) = False Then
                        objarray.Add(objrow("url"))
                        tmptb.Rows.Add(objrow)
                    End If
                Next
            ElseIf Me.WebBrowser1.Document.Body.InnerHtml.ToString().Contains("trade.taobao.com/trade/detail/trade_item_detail.htm?") Then
                Dim sunStr As String = ""

                Dim Reg_Id As String = "订单编号：.*成交时间："
                Dim r As Regex = New Regex(Reg_Id)
                Dim mc As MatchCollection = r.Matches(Me.WebBrowser1.Document.Body.InnerHtml.ToString())

                For Each m As Match In mc
                    sunStr = m.Value.ToString()

                    Dim objrow As DataRow = tmptb.NewRow()
                    objrow("orderid") = TranStr(sunStr, True, "\d+", True, "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "kkkkkkkkkkklll", "", True)
                    objrow("url") = "http://trade.taobao.com/trade/detail/trade_item_detail.htm?bizOrderId=" + objrow("orderid")
                    If objarray.Contains(objrow("url")) = False Then
                        objarray.Add(objrow("url"))
                        tmptb.Rows.Add(objrow)
                    End If
                Next
            End If

        Catch ex As Exception
            ' Rethrown to the caller, where button10 swallows it.
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Performs a GET and returns the whole body as text. The second Timeout assignment leaves the
    ''' effective timeout at 30 seconds.
    ''' </summary>
    Public Function GetHtml(ByVal url As String) As String
        Try
            Dim Url1 As String = url

            Dim myHttpWebRequest As HttpWebRequest = CType(HttpWebRequest.Create(Url1), HttpWebRequest)
            myHttpWebRequest.Timeout = 60000
            myHttpWebRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; SV1; Maxthon; .NET CLR 2.0.50727)"

            Dim objUri As New Uri(Url1)

            myHttpWebRequest.Timeout = 30000

            ' The lock keeps two callers from each creating a different container for the same
            ' host.
            SyncLock webcookies
                If webcookies.ContainsKey(objUri.Host) Then
                    myHttpWebRequest.CookieContainer = webcookies(objUri.Host)
                Else
                    Dim myCookieContainer As New CookieContainer
                    webcookies(objUri.Host) = myCookieContainer
                    myHttpWebRequest.CookieContainer = myCookieContainer
                End If
            End SyncLock

            Using myHttpWebResponse As HttpWebResponse = CType(myHttpWebRequest.GetResponse(), HttpWebResponse)
                ' The body is decoded with the system's default ANSI code page, not the charset
                ' declared by the response.
                Using myStreamReader As New StreamReader(myHttpWebResponse.GetResponseStream, Encoding.Default)
                    Dim myString As String = myStreamReader.ReadToEnd()
                    Return myString
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Returns the last match of objregex found in TranBody after the optional HTML stripping,
    ''' deletions and replacement. An empty pattern returns "". Any exception returns TranBody
    ''' unchanged. For example, String.Replace throws on an empty old value, so passing "" as any
    ''' delStr returns the whole input.
    ''' </summary>
    Public Function TranStr(ByVal TranBody As String, IgnoreCase As Boolean, objregex As String, FirstfilterHtml As Boolean, delStr As String, delStr1 As String, delStr2 As String, delStr3 As String, replaceOldStr As String, replaceNewStr As String, LastfilterHtml As Boolean) As String
        Dim Result As String
        Try
            Result = ""
            Dim regexstr As String = ""
            If objregex <> "" Then
                regexstr = objregex
                Dim ex As Regex
                If IgnoreCase Then
                    ex = New Regex(regexstr, RegexOptions.IgnoreCase)
                Else
                    ex = New Regex(regexstr)
                End If
                Dim mc As MatchCollection = ex.Matches(TranBody)
                ' Each match overwrites Result, so only the last one is kept. With no match Result
                ' stays "" and the later steps work on the empty string.
                For Each m As Match In mc
                    Result = m.Value.ToString()
                Next

                If FirstfilterHtml Then '是否过滤HTML
                    Result = stripHtml2(Result)
                End If

                Result = Result.Replace(delStr, "").Replace(delStr1, "").Replace(delStr2, "").Replace(delStr3, "").Replace(replaceOldStr, replaceNewStr)
                If LastfilterHtml Then '是否过滤HTML
                    Result = stripHtml2(Result)
                End If
            End If
            Return Result
        Catch ex As Exception
            Return TranBody

        End Try

    End Function
    ''' <summary>
    ''' Script and style blocks become a single space, then every tag is removed and the ends are
    ''' trimmed. Whitespace inside the text is kept, so " &lt;b&gt;12&lt;/b&gt; x " becomes "12 x".
    ''' </summary>
    Public Function stripHtml2(ByVal strHtml As String) As String
        strHtml = Regex.Replace(strHtml, "(<script)[\s\S]*?(</script>)|(<style)[\s\S]*?(</style>)", " ", RegexOptions.IgnoreCase)
        Dim strOutput As String
        Dim objRegEx As New Regex("<(.|\n)+?>")
        strOutput = objRegEx.Replace(strHtml, "")
        objRegEx = New Regex("\s+")
        strOutput = strOutput.Trim()
        Return (strOutput)
    End Function





    ''' <summary>
    ''' Ignores events from frames and intermediate loads. Only a completed top-level document
    ''' passes both checks.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If ((Me.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete)) Then
            Return
        End If
        If (e.Url.ToString() <> Me.WebBrowser1.Url.ToString()) Then
            Return
        End If


    End Sub


    ''' <summary>
    ''' Popups are cancelled. The href of the focused element is loaded into WebBrowser2 only if it
    ''' parses as an absolute URI, otherwise nothing opens.
    ''' </summary>
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow
        e.Cancel = True
        Dim newUrl As String = CType(sender, WebBrowser).Document.ActiveElement.GetAttribute("href")
        Dim newUri As Uri = Nothing
        If Uri.TryCreate(newUrl, UriKind.Absolute, newUri) Then
            WebBrowser2.Url = newUri
        End If

    End Sub
    ''' <summary>
    ''' The username is set in the DOM, and Tab moves focus to the next field. The password is then
    ''' typed as keystrokes into whichever control has focus, so this form must be the active
    ''' window. The click goes to the first button element on the page.
    ''' </summary>
    Private Sub button16_Click(sender As System.Object, e As System.EventArgs) Handles button16.Click
        Try
            Me.WebBrowser1.Document.GetElementById("TPL_username_1").Focus()
            Me.WebBrowser1.Document.GetElementById("TPL_username_1").InnerText = Me.Txt_tbzh.Text.Trim()
            SendKeys.SendWait("{Tab}")

            ' SendKeys reads + ^ % ~ ( ) { } [ ] as key codes, so each of them is wrapped in braces
            ' to be typed literally.
            SendKeys.SendWait(Regex.Replace(Me.Txt_tbmm.Text.Trim, "[+^%~(){}\[\]]", "{$0}"))

            Me.WebBrowser1.Document.GetElementsByTagName("button")(0).InvokeMember("click")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every column is added by name only, so each one holds strings. Calling this twice on
    ''' dt_order throws, because column names must be unique.
    ''' </summary>
    Private Sub addCol()
        dt_order.Columns.Add(New DataColumn("昵称"))
        dt_order.Columns.Add(New DataColumn("真实姓名"))
        dt_order.Columns.Add(New DataColumn("所在地区"))
        dt_order.Columns.Add(New DataColumn("联系电话"))
        dt_order.Columns.Add(New DataColumn("邮件"))
        dt_order.Columns.Add(New DataColumn("支付宝"))
        dt_order.Columns.Add(New DataColumn("订单状态"))
        dt_order.Columns.Add(New DataColumn("订单编号"))
        dt_order.Columns.Add(New DataColumn("支付宝交易号"))
        dt_order.Columns.Add(New DataColumn("成交时间"))
        dt_order.Columns.Add(New DataColumn("付款时间"))
        dt_order.Columns.Add(New DataColumn("物流信息"))
        dt_order.Columns.Add(New DataColumn("运送方式"))
        dt_order.Columns.Add(New DataColumn("物流公司名称"))
        dt_order.Columns.Add(New DataColumn("运单号"))
        dt_order.Columns.Add(New DataColumn("实收款"))
        dt_order.Columns.Add(New DataColumn("收货人"))
        dt_order.Columns.Add(New DataColumn("收货人手机"))
        dt_order.Columns.Add(New DataColumn("收货人地址"))
        dt_order.Columns.Add(New DataColumn("收货人地址1"))
        dt_order.Columns.Add(New DataColumn("邮编"))
        dt_order.Columns.Add(New DataColumn("宝贝名称"))
        dt_order.Columns.Add(New DataColumn("宝贝属性"))
        dt_order.Columns.Add(New DataColumn("状态"))
        dt_order.Columns.Add(New DataColumn("单价(元)"))
        dt_order.Columns.Add(New DataColumn("数量"))
        dt_order.Columns.Add(New DataColumn("优惠"))
        dt_order.Columns.Add(New DataColumn("商品总价(元)"))
        dt_order.Columns.Add(New DataColumn("运费(元)"))

    End Sub




    Private objpic4show As Boolean = False
    Dim tmparray As New ArrayList


End Class
