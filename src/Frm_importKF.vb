Imports System.IO

Public Class Frm_importKF
    ''' <summary>
    ''' Shared database helper. getBody reads the chosen file through it, GetNum queries it for the
    ''' highest and latest customer numbers, and Button2_Click hands it the batch of insert
    ''' statements.
    ''' </summary>
    Dim objdb As New databaseOle
    ''' <summary>
    ''' Builds an empty DataTable whose columns are the semicolon-separated names in TextBox1. Blank
    ''' segments are skipped, so "A;;B;" yields two columns, A and B. The table is exported as a
    ''' sheet named URL to a temp .xls file, which is then opened so it can be filled in as an
    ''' import template.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim filename As String
        Dim ds As New DataTable
        Dim str As String = Me.TextBox1.Text.ToString



        For i As Integer = 0 To str.Split(";").Length - 1

            If str.Split(";").GetValue(i).ToString.Trim <> "" Then
                Dim dc As New System.Data.DataColumn
                dc.ColumnName = str.Split(";").GetValue(i).ToString.Trim
                ds.Columns.Add(dc)
            End If

        Next
        filename = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            ' Any failure to remove the previous template is ignored. A file still locked by an
            ' open spreadsheet makes the export below fail into the Catch instead.
            IO.File.Delete(filename)
        Catch

        End Try

        Try
            Dim myds As New DataSet
            ExprotXLS.ExportDataTableToExcel(ds, filename, "URL")

            ' Opens the file with whatever application Windows associates with .xls.
            System.Diagnostics.Process.Start(filename)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

   
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Me.RichTextBox1.Text = getBody()
    End Sub
    ''' <summary>
    ''' Asks for an .xls file and reads it with objdb.CSVToDataTable. Each row is flattened into its
    ''' cells followed by ";" and ends with a newline, so a row (A, B) becomes "A;B;" plus a line
    ''' break. This matches the semicolon-per-field line format that Button2_Click parses.
    ''' Cancelling returns "". After an exception the function shows the error and returns Nothing.
    ''' </summary>
    Public Function getBody() As String
        Dim Body As String
        Dim tbl As New DataTable
        Dim tbl2 As New DataTable

        Try
            Dim oPath As String = ""
            Dim dlgOpen As New OpenFileDialog()
            dlgOpen.Title = "打开"
            dlgOpen.Filter = ".xls|*.xls"
            dlgOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                oPath = dlgOpen.FileName
                ' Shows the chosen path to the user; it is not read again in this class.
                Me.Txt_filename.Text = dlgOpen.FileName
                tbl = objdb.CSVToDataTable(oPath)

                Dim bodys As String = ""

                For i As Integer = 0 To tbl.Rows.Count - 1

                    For j As Integer = 0 To tbl.Columns.Count - 1
                        bodys = bodys & tbl.Rows(i).Item(j).ToString & ";"
                    Next

                    bodys = bodys & Environment.NewLine()
                Next
                Return bodys
            ElseIf oPath = "" Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "System Error!")
        End Try
    End Function
    ''' <summary>
    ''' Produces a customer code whose layout depends on the 项值 setting in row 30 of 系统配置. Numeric
    ''' layouts add n to MAX(客户编号), so that rows inserted in one batch get distinct numbers before
    ''' any of them is saved. For example, setting "2" with max 41 and n 2 gives the current year
    ''' followed by "000043". Setting "1" uses the short date with "-" and "/" removed, so its digit
    ''' order follows the current culture. Any exception makes the function return Nothing.
    ''' </summary>
    Function GetNum(ByVal n As Integer) As String
        Dim returnNum As String = ""
        Try
            returnNum = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料").ToString(), 3)
            Dim str As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=30")
            If str = "1" Then
                returnNum = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 3)
            ElseIf str = "2" Then
                returnNum = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 6)
            ElseIf str = "3" Then
                returnNum = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) + formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 4)
            ElseIf str = "4" Then
                returnNum = formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 10)
            ElseIf str = "5" Then
                returnNum = "SH" + formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 8)
            ElseIf str = "6" Then
                returnNum = "SH" + Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(客户编号) AS 编号 from 客户资料") + n).ToString(), 6)
            Else '若是自定义格式
                Dim r_str As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=30")
                If IsNumeric(Microsoft.VisualBasic.Right(r_str, 1)) Then
                    Dim autonum As String = Microsoft.VisualBasic.Right(objdb.ReturnValue("select top 1 客户编码   from 客户资料 where 客户编码<> '' order by 客户编号 desc").ToString(), Microsoft.VisualBasic.Right(r_str, 1))
                    If autonum = "" Then
                        autonum = 0
                    End If
                    autonum = CInt(autonum) + 1 + n
                    r_str = r_str.Replace(Microsoft.VisualBasic.Right(r_str, 2), formatNum(autonum, Microsoft.VisualBasic.Right(r_str, 1)))
                End If
                ' The date tokens are replaced everywhere they occur in the template, including
                ' inside any literal text.
                If r_str.Contains("YYYY") Then
                    r_str = r_str.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
                End If
                If r_str.Contains("MM") Then
                    r_str = r_str.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                If r_str.Contains("DD") Then
                    r_str = r_str.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                returnNum = r_str
            End If
            Return returnNum
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Left-pads num with zeros to formatLen characters; values already longer are returned
    ''' unchanged. For example, formatNum("43", 6) gives "000043" and formatNum("1234", 3) gives
    ''' "1234". The parameters are untyped, so comparisons and concatenation are late-bound.
    ''' </summary>
    Function formatNum(ByVal num, ByVal formatLen)
        Dim str As String = ""
        Dim numLen As Integer = Len(num)
        If formatLen < numLen Then
            Return num
        End If
        For i As Integer = 1 To formatLen - numLen
            str = str + "0"
        Next
        Return str & num
    End Function

    ''' <summary>
    ''' Turns each pasted line into one INSERT into 客户资料. Columns come from the semicolon-separated
    ''' header names in TextBox1, and each value is taken from the same position in the line. Blank
    ''' header slots are skipped but still consume a position, so header "A;;B" with line "x;y;z"
    ''' inserts A='x' and B='z'.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim Str As String
        ' Cells pasted from a spreadsheet are tab-separated, so tabs become the ";" separator the
        ' parser expects.
        If Me.CheckBox1.Checked Then '替换tab键为分号
            Str = Me.RichTextBox1.Text.Replace(vbTab, ";")
        Else
            Str = Me.RichTextBox1.Text
        End If

        Dim MzjsStr As String = Me.TextBox1.Text
        Try

            Dim msg, sql, sql1 As String
            Dim j As Integer '行循环
            Dim b As Integer '列循环
            Dim arr As New ArrayList
            ' Lines are split on LF only; the Trim below strips any trailing CR.
            For j = 0 To Str.Split(vbLf).Count - 1
                msg = Str.Split(vbLf).GetValue(j).ToString.Trim
                ' Doubles single quotes so values can sit inside the quoted SQL literals.
                msg = msg.Replace("'", "''")
                If msg.ToString.Trim <> "" Then
                    sql = "insert into 客户资料 ("
                    sql1 = " values ("
                    For b = 0 To MzjsStr.Split(";").Count - 1

                        If MzjsStr.Split(";").GetValue(b).Trim <> "" Then

                            ' The last non-blank header closes both parenthesised lists; every
                            ' earlier one appends a comma.
                            If MzjsStr.Split(";").Skip(b + 1).Any(Function(x) x.Trim <> "") Then
                                sql = sql + MzjsStr.Split(";").GetValue(b).Trim + ","
                                If MzjsStr.Split(";").GetValue(b).Trim = "是否默认" Then
                                    ' A line with fewer fields than the header raises an exception
                                    ' here, which the Catch reports before any statement is
                                    ' executed.
                                    If msg.Split(";").GetValue(b).ToString.Trim = "" Then
                                        sql1 = sql1 + "'0'" + ","
                                    Else
                                        sql1 = sql1 + "'" + msg.Split(";").GetValue(b).ToString.Trim + "',"
                                    End If

                                Else
                                    If MzjsStr.Split(";").GetValue(b).ToString.Trim = "客户编码" Then
                                        If msg.Split(";").GetValue(b).ToString.Trim = "" Then
                                            ' j is the line index, including skipped blank lines.
                                            ' Blank codes on different lines therefore get
                                            ' different offsets from the current maximum.
                                            sql1 = sql1 + "'" + GetNum(j) + "',"
                                        Else
                                            sql1 = sql1 + "'" + msg.Split(";").GetValue(b).ToString.Trim + "',"
                                        End If

                                    Else
                                        sql1 = sql1 + "'" + msg.Split(";").GetValue(b).ToString.Trim + "',"
                                    End If
                                End If

                            Else

                                sql = sql + MzjsStr.Split(";").GetValue(b).Trim + ") "
                                sql1 = sql1 + "'" + msg.Split(";").GetValue(b).ToString.Trim + "')"
                            End If

                        End If

                    Next

                    arr.Add(sql + sql1)
                End If
            Next
            ' All statements are collected first and passed together to backTrans2. Its Boolean
            ' result decides which message is shown.
            If objdb.backTrans2(arr) Then
                MsgBox("追加数据成功!")
            Else
                MsgBox("保存失败！" + Err.Description, MsgBoxStyle.Critical, "System Error!")
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.RichTextBox1.Text = ""
    End Sub

    Private Sub Frm_importKF_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the form always reports OK to a caller that opened it with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Sends Ctrl+V so the clipboard is pasted into whichever control has focus.
        SendKeys.Send("^v")
    End Sub
End Class
