' JSBase builds HTML and JavaScript snippets as strings for a page to write out: alerts, status
' text, confirm handlers, popup windows, redirects and an opener refresh. Every caller-supplied
' value is passed through JsEncode before it is placed inside a single-quoted JavaScript literal.
' Html and ToHtml turn plain text into display HTML and back again. The methods share no state, so
' they can be called in any order.
Imports Microsoft.VisualBasic
Public Class JSBase

    Private Function JsEncode(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Dim sb As New System.Text.StringBuilder(value.Length)
        For Each c As Char In value
            Select Case c
                Case "\"c
                    sb.Append("\\")
                Case "'"c
                    sb.Append("\'")
                Case """"c
                    sb.Append("\""")
                Case Else
                    Dim code As Integer = AscW(c)
                    ' U+2028 and U+2029 count as line breaks in JavaScript literals, so they are
                    ' escaped along with control characters.
                    If code < 32 OrElse c = "<"c OrElse c = ">"c OrElse c = "&"c OrElse code = &H2028 OrElse code = &H2029 Then
                        sb.Append("\u").Append(code.ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    Public Function alert(ByVal objtext As String) As String
        objtext = "<script> {alert('" & JsEncode(objtext) & "');}</script>"
        Return objtext
    End Function
    Public Function status(ByVal objtext As String) As String
        objtext = "<script> {window.status='" & JsEncode(objtext) & "';}</script>"
        Return objtext
    End Function
    Public Function confirm(ByVal objtext As String, ByVal objectID As String) As String

        ' This only defines getMessage, so the page must call it. A "?" is appended after the
        ' message, and the element's value is set to 'Yes' or 'NO'.
        objtext = "<script> function getMessage()  {var ans; ans=window.confirm('" & JsEncode(objtext) & "?');"
        objtext = objtext & "if (ans==true) {document.getElementById('" & JsEncode(objectID) & "').value='Yes'; }"
        objtext = objtext & " else {document.getElementById('" & JsEncode(objectID) & "').value='NO'; }"

        objtext = objtext & ";}</script>"

        Return objtext

    End Function
    Public Function confirmExceu(ByVal objtext As String, ByVal objectID As String) As String

        objtext = "<script> function getMessage()  {var ans; ans=window.confirm('" & JsEncode(objtext) & "?');"
        objtext = objtext & "if (ans==true) {document.getElementById('" & JsEncode(objectID) & "').value='Yes'; }"
        objtext = objtext & " else {document.getElementById('" & JsEncode(objectID) & "').value='NO'; }"

        ' The postback runs after the answer is stored whether the user accepted or cancelled, so
        ' the server reads the choice from the element's value.
        objtext = objtext & ";  __doPostBack('LinkButton1','');}</script>"

        Return objtext

    End Function
    Public Function openwinnew(ByVal url As String, ByVal name As String, ByVal height As String, ByVal width As String) As String

        Dim objtext As String
        ' The height and width values are inserted directly into the window.open features string.
        objtext = "<script language='javascript'>window.open ('" & JsEncode(url) & "', '" & JsEncode(name) & "', 'height=" & JsEncode(height) & ",width=" & JsEncode(width)
        objtext = objtext & " , toolbar=no, menubar=no, scrollbars=no, resizable=no, location=no, status=no') </script>"
        Return objtext

    End Function
    Public Function closewindows() As String

        Dim objtext As String
        ' The opener page is reloaded by assigning its own href to itself, and then this window
        ' closes. This needs window.opener, which exists only for windows opened by script.
        objtext = "<script>window.opener.location.href=window.opener.location.href;window.close();</script>"

        Return objtext

    End Function
    Public Function locationURL(ByVal url As String) As String

        Dim objtext As String
        objtext = "   <script type='text/javascript' > window.location.href='" & JsEncode(url) & "';</script>"

        Return objtext

    End Function
    Public Function Html(ByVal str As String) As String

        ' & must be escaped first, or the &gt; and &lt; made below would turn into &amp;gt; and
        ' &amp;lt;.
        str = str.Replace("&", "&amp;")
        str = str.Replace(">", "&gt;")
        str = str.Replace("<", "&lt;")

        ' Spaces become &nbsp; so that runs of spaces are not collapsed.
        str = str.Replace(Convert.ToChar(32).ToString(), "&nbsp;")
        ' Dropping CR first makes CRLF give one <br/>; "a\r\nb c" becomes "a<br/>b&nbsp;c".
        str = str.Replace(Convert.ToChar(13).ToString(), "")
        str = str.Replace(Convert.ToChar(10).ToString(), "<br/>")
        ' Each tab becomes two ideographic spaces.
        str = str.Replace(Convert.ToChar(9).ToString(), "　　")


        Return str
    End Function

    ''' <summary>
    ''' This reverses Html in the opposite order, with &amp;amp; decoded last, so "&amp;amp;lt;"
    ''' comes back as "&amp;lt;" rather than "&lt;". Carriage returns dropped by Html are not
    ''' restored, so "a&lt;br/&gt;b&amp;nbsp;c" becomes "a", a line feed, then "b c".
    ''' </summary>
    Public Function ToHtml(ByVal str As String) As String

        str = str.Replace("&nbsp;", Convert.ToChar(32).ToString())
        str = str.Replace("<br/>", Convert.ToChar(10).ToString())
        str = str.Replace("　　", Convert.ToChar(9).ToString())

        str = str.Replace("&gt;", ">")
        str = str.Replace("&lt;", "<")
        str = str.Replace("&amp;", "&")

        Return str
    End Function

End Class
