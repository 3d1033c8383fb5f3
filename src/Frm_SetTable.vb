' Lets the user pick a .cs file holding report layout markup, pulls column captions and bound
' field names out of it with regular expressions, and writes them back as display-name mappings.
' Button1 reads the file through getBody, cuts out sections with TranRegMain and splits them into
' items with TranRegMainArray. It appends the results as ';'-separated text to TextBox1 (main
' fields) and TextBox2 (detail captions on the first line, detail field names on the second).
' Button2 then parses those two boxes, queues one UPDATE per matched field in objarraysql and
' submits the whole list through objdb in one call.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Frm_SetTable
    ''' <summary>
    ''' UPDATE statements built by TranTable and TranTableBill; Button2 empties it first so each
    ''' submit carries only the current boxes' content.
    ''' </summary>
    Dim objarraysql As New ArrayList
    Dim objdb As New databaseOle
    Private Sub Frm_SetTable_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always reports OK to whoever showed this form, whatever was done in it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub Frm_SetTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Returns the whole text of the chosen file, or an empty string when the dialog is cancelled
    ''' or reading fails; the chosen path is also shown in Txt_filename.
    ''' </summary>
    Public Function getBody() As String


        Dim dt_word_make As New DataTable
        Dim dt1_make_print As New DataTable

        Try
            Dim myConn_temp As New System.Data.OleDb.OleDbConnection
            Dim strstr As String = ""
            Dim OpenFileDialog As New OpenFileDialog
            OpenFileDialog.Title = "打开"
            OpenFileDialog.Filter = ".cs|*.cs"
            OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strstr = OpenFileDialog.FileName
                Txt_filename.Text = OpenFileDialog.FileName
                Dim strHtml As String
                Using reader As StreamReader = File.OpenText(Txt_filename.Text)
                    strHtml = reader.ReadToEnd()
                End Using
                Return strHtml
            ElseIf strstr = "" Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "System Error!")
            Return ""
        End Try
    End Function
    '替换正则表达式
    Function regStr(ByVal strHtml As String, ByVal objreg As String) As String
        ' Each match becomes a single space rather than being deleted, so words on either side
        ' stay apart.
        strHtml = System.Text.RegularExpressions.Regex.Replace(strHtml, objreg, " ",
        System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Return strHtml
    End Function
    '去除 Html 标签 
    Function stripHtml(ByVal strHtml As String) As String

        ' Script and style blocks are removed with their content first, so their inner text does
        ' not survive the tag stripping below.
        strHtml = System.Text.RegularExpressions.Regex.Replace(strHtml, "(<script)[\s\S]*?(</script>)|(<style)[\s\S]*?(</style>)", " ",
        System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        strHtml = System.Text.RegularExpressions.Regex.Replace(strHtml, "(<script)[\s\S]*?(</script>)|(<style)[\s\S]*?(</style>)", " ",
        System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        ' Lazy match from '<' to the nearest '>', across line breaks; a '<' with no later '>' is
        ' left and escaped below.
        Dim Regex As New System.Text.RegularExpressions.Regex("<(.|\n)+?>")
        Dim Regex1 As System.Text.RegularExpressions.Regex

        Dim sHtmlTxt As String = Regex.Replace(strHtml, "")
        sHtmlTxt = sHtmlTxt.Replace("<", "&lt;")
        sHtmlTxt = sHtmlTxt.Replace(">", "&gt;")

        Regex1 = New System.Text.RegularExpressions.Regex("\s+")
        sHtmlTxt = sHtmlTxt.Trim()
        Return sHtmlTxt
    End Function

    '导入代码默认处理
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim objStr, objStr1 As String
        Dim objbodystr As String = getBody()
        ' Passing False means case-insensitive here, as in all three regex helpers. Greedy and
        ' single-line, so this takes everything from the first "<TableRow Name=" to the last
        ' "Row2", i.e. the header row.
        objStr = TranRegMain(objbodystr, "<TableRow Name=(?s:.*)Row2", False)
        '提取 获取表头 明细
        Dim TranRegMainList As New ArrayList
        ' "\"" removes C# escaped quotes. A line break goes after each "HorzAlign=", so "Text=.*"
        ' stops there; stripping "Text=" and "HorzAlign=" leaves each caption.
        TranRegMainList = TranRegMainArray(objStr.Replace("\""", ""), "HorzAlign=", "Text=.*", False, "Text=", "HorzAlign=")
        For i As Integer = 0 To TranRegMainList.Count - 1
            ' The "序号" column is left out of the captions, so the first line should line up column
            ' for column with the field names on the second.
            If TranRegMainList(i).ToString <> "序号" Then
                TextBox2.Text += TranRegMainList(i).ToString + ";"
            End If
        Next
        ' TextBox2 is appended to, not replaced; repeated clicks pile up lines until Button3
        ' clears it.
        TextBox2.Text += System.Environment.NewLine
        ' Line breaks are removed, then the text from the Row2 row to the end is taken and a break
        ' is put after each "</TableRow>".
        objStr1 = TranRegMain(objbodystr.Replace("\""", "").Replace(System.Environment.NewLine, ""), "<TableRow Name=Row2(?s:.*)", False).Replace("\""", "").Replace("</TableRow>", "</TableRow>" + System.Environment.NewLine)
        ' Without (?s) the dot stops at the first line break, so only the Row2 row itself is kept.
        objStr1 = TranRegMain(objStr1.Replace("\""", ""), "<TableRow Name=Row2.*", False)
        objStr1 = objStr1.Replace("\""", "").Replace(" ", "").Replace("+", "")
        Dim TranRegMainList1 As New ArrayList
        ' After a break is put after each "]", each "[...]" is one match; "[收据明细.Price]" becomes
        ' "Price" once the prefix and "]" are removed.
        TranRegMainList1 = TranRegMainArray(objStr1, "]", "\[.*\]", False, "[收据明细.", "]")
        For i As Integer = 0 To TranRegMainList1.Count - 1
            TextBox2.Text += TranRegMainList1(i).ToString + ";"
        Next

        '取主表字段
        Dim objbodystr_x As String = TranRegMain(objbodystr.Replace("\""", "").Replace(System.Environment.NewLine, ""), "<TextObject Name=(?s:.*)</ReportPage>", False).Replace("\""", "").Replace("/>", "/>" + System.Environment.NewLine)
        objbodystr_x = objbodystr_x.Replace("\""", "").Replace(" ", "").Replace("+", "")
        Dim TranRegMainList4 As New ArrayList
        objbodystr_x = objbodystr_x.Replace("""", "")
        ' Each item keeps the text before the bracket, e.g. "Customer:[收款收据.CustName]", which
        ' TranTable later splits.
        TranRegMainList4 = TranRegMainArray(objbodystr_x, "]", "Text=.*\]", False, "Text=", ";reportString=")
        For i As Integer = 0 To TranRegMainList4.Count - 1
            TextBox1.Text += TranRegMainList4(i).ToString + ";"
        Next

    End Sub
    Public Function TranRegStr(ByVal Transtr As String, ByVal NewLineStr As String, ByVal regexStr As String, ignoreCase As Boolean, ByVal stripHtml As Boolean, ByVal delstr As String, ByVal delstr1 As String, ByVal delstr2 As String, ByVal replaceOldstr As String, ByVal replaceNewStr As String, ByVal stripHtml1 As String) As String
        ' Puts a line break after every NewLineStr so that patterns without (?s) match at most up
        ' to it.
        Transtr = Transtr.Replace(NewLineStr, NewLineStr + System.Environment.NewLine)

        Dim x As String = regexStr
        Dim y As System.Text.RegularExpressions.Regex
        Dim TranRegMainStr As String = ""
        If ignoreCase = True Then
            y = New System.Text.RegularExpressions.Regex(x)
        Else
            y = New System.Text.RegularExpressions.Regex(x, RegexOptions.IgnoreCase)
        End If
        '将查找到的数据内容放入Arraylist中返回

        Dim list As New ArrayList

        Dim con As MatchCollection = y.Matches(Transtr)
        Dim Match As Match
        Dim ie As IEnumerator = con.GetEnumerator()
        Dim ie1 As IEnumerator
        ie1 = con.GetEnumerator()
        While ie.MoveNext() And ie.Current <> vbNull
            Match = CType(ie.Current, Match)
            list.Add(Match.Value.ToString().Trim())
        End While

        TranRegMainStr = TranRegMainStr.Replace(delstr, "").Replace(delstr1, "").Replace(delstr2, "").Replace(replaceOldstr, replaceNewStr)


    End Function
    '正则表达式 转换的字符转返回 单个返回
    Public Function TranRegMain(ByVal Transtr As String, ByVal regexStr As String, ignoreCase As Boolean) As String
        Try
            Dim x As String = regexStr
            Dim y As System.Text.RegularExpressions.Regex
            Dim TranRegMainStr As String = ""
            If ignoreCase = True Then
                y = New System.Text.RegularExpressions.Regex(x)
            Else
                y = New System.Text.RegularExpressions.Regex(x, RegexOptions.IgnoreCase)
            End If
            '将查找到的数据内容放入Arraylist中返回
            Dim list As New ArrayList
            Dim con As MatchCollection = y.Matches(Transtr)
            Dim Match As Match
            Dim ie As IEnumerator = con.GetEnumerator()
            Dim ie1 As IEnumerator
            ie1 = con.GetEnumerator()
            Try
                ' And evaluates both sides, so Current is read even after MoveNext returns False;
                ' the exception this raises is caught below and ends the loop with the text
                ' gathered so far.
                While ie.MoveNext() And ie.Current.ToString <> Nothing
                    Match = CType(ie.Current, Match)
                    TranRegMainStr += Match.Value.ToString()

                End While
            Catch ex As Exception

            End Try

            Return TranRegMainStr
        Catch ex As Exception
            Return ""
        End Try

    End Function
    '正则表达式 转换的字符转返回 单个返回 数组返回
    Public Function TranRegMainArray(ByVal Transtr As String, ByVal NewLineStr As String, ByVal regexStr As String, ignoreCase As Boolean, ByVal DelStr As String, ByVal DelStr1 As String) As ArrayList
        ' Runs before the Try, so a Nothing input raises to the caller instead of returning
        ' Nothing.
        Transtr = Transtr.Replace(NewLineStr, NewLineStr + System.Environment.NewLine)
        Try
            Dim x As String = regexStr
            Dim y As System.Text.RegularExpressions.Regex
            Dim TranRegMainStr As String = ""
            If ignoreCase = True Then
                y = New System.Text.RegularExpressions.Regex(x)
            Else
                y = New System.Text.RegularExpressions.Regex(x, RegexOptions.IgnoreCase)
            End If
            '将查找到的数据内容放入Arraylist中返回
            Dim list As New ArrayList
            Dim con As MatchCollection = y.Matches(Transtr)
            Dim Match As Match
            Dim ie As IEnumerator = con.GetEnumerator()
            Dim ie1 As IEnumerator
            ie1 = con.GetEnumerator()
            Try
                While ie.MoveNext() And ie.Current.ToString <> Nothing
                    Match = CType(ie.Current, Match)
                    ' Empty matches are skipped. Each value then has DelStr, DelStr1, the literal
                    ' HorzAlig"; and all double quotes removed.
                    If Match.Value.ToString() <> "" Then
                        list.Add(Match.Value.ToString().Trim().Replace(DelStr, "").Replace(DelStr1, "").Trim().Replace("HorzAlig"";", "").Replace("""", "").Trim())
                    End If

                End While
            Catch ex As Exception

            End Try

            Return list
        Catch ex As Exception
            ' Reached e.g. on an invalid pattern; callers then get Nothing, not an empty list.
            Return Nothing
        End Try


    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If objarraysql.Count > 0 Then
            objarraysql.Clear()
        End If
        ' Main-field updates are queued before detail ones; a detail count mismatch still lets the
        ' main updates be submitted.
        TranTable()
        TranTableBill()
        If objdb.backTrans2(objarraysql) Then
            MsgBox("更新成功!")
        Else
            MsgBox("更新失败!")
        End If
    End Sub
    ''' <summary>
    ''' Each TextBox1 entry has the form "Label:[收款收据.Field]". An entry without "[" fails on
    ''' GetValue(1) and is skipped by the empty Catch.
    ''' </summary>
    Private Sub TranTable()
        Dim txtbodystr As String = TextBox1.Text.ToString.Trim
        Dim txtb As String
        Dim txtbtext As String
        Dim txtbtext2 As String
        For i As Integer = 0 To txtbodystr.Split(";").Length - 1
            Try
                txtb = txtbodystr.Split(";").GetValue(i).ToString
                If txtb <> "" Then
                    txtbtext = txtb.Split("[").GetValue(1).ToString.Replace("收款收据.", "").Replace("]", "")
                    ' Colons and dots are removed from the label, so "Customer:" maps to
                    ' "Customer".
                    txtbtext2 = txtb.Split("[").GetValue(0).Replace(":", "").Replace(".", "")
                    ' An update for 送货单 is queued only when ReturnValueIsBeing returns True for
                    ' this field name. Single quotes are doubled so names stay inside the SQL
                    ' literals.
                    If objdb.ReturnValueIsBeing("select * from 自定义字段对应表 where 表名='送货单' and 字段名='" + txtbtext.Replace("'", "''") + "'") Then
                        objarraysql.Add("update 自定义字段对应表 set 转换后列名='" + txtbtext2.Replace("'", "''") + "',是否显示='1' where 表名='送货单' and 字段名='" + txtbtext.Replace("'", "''") + "'")
                    End If
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub
    ''' <summary>
    ''' Pairs the i-th caption on TextBox2's first line with the i-th field name on its second and
    ''' queues an update for 送货单明细.
    ''' </summary>
    Private Sub TranTableBill()
        '获取明细单头
        Dim bodylist As New ArrayList
        Dim bodystr As String = TextBox2.Text.ToString.Trim
        If bodystr.Split(System.Environment.NewLine).Length < 2 Then Exit Sub
        Dim bodystr1 As String = bodystr.Split(System.Environment.NewLine).GetValue(0).ToString
        Dim bodystr2 As String = bodystr.Split(System.Environment.NewLine).GetValue(1).ToString
        ' Both lines must split into the same number of parts, trailing empty part included;
        ' "A;B;" and "X;Y;" give three each.
        If bodystr1.Split(";").Length = bodystr2.Split(";").Length Then
            Dim bodystr1str As String
            Dim bodystr2str As String
            Dim getbodytext As String
            Dim getbodytext1 As String
            For i As Integer = 0 To bodystr1.Split(";").Length - 1
                Try
                    bodystr1str = bodystr1.Split(";").GetValue(i).ToString
                    bodystr2str = bodystr2.Split(";").GetValue(i).ToString

                    ' An empty field name, such as the part after the last ';', produces no
                    ' update.
                    If bodystr2str <> "" Then
                        getbodytext1 = bodystr2str.ToString.Replace(";", "").Replace(System.Environment.NewLine, "")
                        getbodytext = bodystr1str.Replace(";", "")
                        If objdb.ReturnValueIsBeing("select * from 自定义字段对应表 where 表名='送货单明细' and 字段名='" + getbodytext1.Trim.Replace("'", "''") + "'") Then
                            objarraysql.Add("update 自定义字段对应表 set 转换后列名='" + getbodytext.Replace("'", "''") + "',是否显示='1' where 表名='送货单明细' and 字段名='" + getbodytext1.Trim.Replace("'", "''") + "'")
                        End If
                    End If

                Catch ex As Exception

                End Try

            Next
        Else
            MsgBox("列的明细字段数量不相等!")
        End If

        '遍历获取明细单头
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Clears both boxes, since Button1 only appends to them.
        Me.TextBox1.Text = ""
        Me.TextBox2.Text = ""
    End Sub
End Class
