' Handles the receipt form's toolbar: it checks the trial limit and user permissions, validates
' the detail grid, saves the receipt, and opens the print form. It also relabels the remark fields
' and builds receipt numbers from customer or template codes. Saving goes through tranPrint or
' PostranPrint. These insert or update the receipt, leave its number in DataStr.收款收据单号 and
' objbill, and then show Frm_printsksj. The shared state is objAddkd (add or edit mode), objbill
' and objtobillnum, and the settings row 系统配置 编号=1, whose 项值 picks the numbering scheme.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.IO
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the 自定义字段对应表 rows for Table and applies them to the five remark fields 备注 to 备注4. Each
    ''' matching row sets the Tsl_ label text from 转换后列名 and shows both the Tsl_ and Tst_ controls
    ''' only when 是否显示 is "1". Fields with no row keep their current text and visibility. Errors go
    ''' to the ErrorInfo dialog, and the Finally closes the reader so the connection behind it is
    ''' freed. No value is assigned, so the function returns Nothing.
    ''' </summary>
    Public Function ChangeColumn3(ByVal Table As String)
        Dim rd As OleDbDataReader = objdb.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='" + Replace(Table, "'", "''") + "'")
        Try
            Do While rd.Read() = True
                If rd.Item("字段名") = "备注" Then
                    Tsl_bz.Text = rd.GetValue(1)
                    If rd.GetValue(2) = "1" Then
                        Tst_bz.Visible = True
                        Tsl_bz.Visible = True
                    Else
                        Tst_bz.Visible = False
                        Tsl_bz.Visible = False
                    End If
                End If
                If rd.Item("字段名") = "备注1" Then
                    Tsl_bz1.Text = rd.GetValue(1)
                    If rd.GetValue(2) = "1" Then
                        Tst_bz1.Visible = True
                        Tsl_bz1.Visible = True
                    Else
                        Tst_bz1.Visible = False
                        Tsl_bz1.Visible = False
                    End If
                End If
                If rd.Item("字段名") = "备注2" Then
                    Tsl_bz2.Text = rd.GetValue(1)
                    If rd.GetValue(2) = "1" Then
                        Tst_bz2.Visible = True
                        Tsl_bz2.Visible = True
                    Else
                        Tst_bz2.Visible = False
                        Tsl_bz2.Visible = False
                    End If
                End If
                If rd.Item("字段名") = "备注3" Then
                    Tsl_bz3.Text = rd.GetValue(1)
                    If rd.GetValue(2) = "1" Then
                        Tst_bz3.Visible = True
                        Tsl_bz3.Visible = True
                    Else
                        Tst_bz3.Visible = False
                        Tsl_bz3.Visible = False
                    End If
                End If
                If rd.Item("字段名") = "备注4" Then
                    Tsl_bz4.Text = rd.GetValue(1)
                    If rd.GetValue(2) = "1" Then
                        Tst_bz4.Visible = True
                        Tsl_bz4.Visible = True
                    Else
                        Tst_bz4.Visible = False
                        Tsl_bz4.Visible = False
                    End If
                End If
            Loop
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            rd.Close()
        End Try
    End Function
    Private Sub Tst_je_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tst_je.Click

    End Sub

    ''' <summary>
    ''' Returns True when C:\WINDOWS\regblue.txt exists. Without that file it returns True only
    ''' while 收款收据 holds fewer than 60 rows, so a 60th saved receipt makes it False. If anything
    ''' throws, the empty Catch leaves the default result, False, which callers treat as an expired
    ''' trial.
    ''' </summary>
    Public Function checkRegedit() As Boolean
        Try
            If System.IO.File.Exists("C:\WINDOWS\regblue.txt") = False Then
                If objdb.ReturnMaxValueZero("select count(*) from 收款收据") < 60 Then
                    checkRegedit = True
                Else
                    checkRegedit = False
                End If
            Else
                checkRegedit = True
            End If
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Print button. The trial check runs first, then the "打印" permission, then row validation, and
    ''' only when all pass does tranPrint save and print.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        If checkRegedit() = False Then
            MessageBox.Show("试用时间已到！")
            Dim Regedit As New Frm_Regedit
            Regedit.ShowDialog()
            Exit Sub
        End If
        If objdb.CheckPopedom(DataStr.username, "打印") = True Then

        Else
            Exit Sub
        End If

        ' A row is checked only if 货号 or 品名 is filled. Once either is filled, the other and 单价, 数量
        ' and 金额 must all be non-blank. Rows where both are Nothing or blank, such as the grid's
        ' empty new row, are skipped. The message shows a 1-based row number, so i = 2 reports "第
        ' 3 行" and selects that row. A Nothing value in 单价, 数量 or 金额 throws on ToString and lands
        ' in the Catch, which shows the general "明细没有填写完整" message instead.
        Try
            For i As Integer = 0 To DataGridView5.RowCount - 1
                If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("货号").Value.ToString().Trim() <> "" Then
                        If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("品名").Value.ToString().Trim() = "" Then
                                MessageBox.Show("第 " + (i + 1).ToString() + " 行，品名没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，品名没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，金额没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                    End If
                End If
                ' Mirror of the block above, keyed on 品名. It catches rows where a name was typed
                ' but 货号 was left empty.
                If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("品名").Value.ToString().Trim() <> "" Then
                        If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("货号").Value.ToString().Trim() = "" Then
                                MessageBox.Show("第 " + (i + 1).ToString() + " 行，货号没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，货号没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，金额没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("明细没有填写完整，请检查各行货号，品名!")
            Exit Sub
        End Try
        tranPrint()
    End Sub

    ''' <summary>
    ''' Saves the receipt and opens the print form. In add mode (objAddkd) it needs "新增". A
    ''' successful InsertData is followed by addbillnum, addclient and adddrp, and the row with the
    ''' highest 编号 is then taken as the new receipt. In edit mode it needs "修改" and keeps objbill as
    ''' the number. A failed save or missing permission exits before anything is printed. Exceptions
    ''' are shown as a message box.
    ''' </summary>
    Private Sub tranPrint()
        Try
            txt_address.Focus()
            If objAddkd Then
                If objdb.CheckPopedom(DataStr.username, "新增") = True Then
                    If InsertData(True, False) = True Then
                        MsgBox("新增成功！")
                        addbillnum()
                        addclient()
                        adddrp()
                        ' The new number is read only after InsertData succeeds. It is stored in
                        ' both DataStr.收款收据单号 and objbill, so the print step and the reload below
                        ' refer to the same receipt.
                        DataStr.收款收据单号 = objdb.ReturnValue("SELECT top 1 编号 FROM 收款收据 order by 编号 desc")
                        objbill = DataStr.收款收据单号
                    Else
                        MsgBox("保存失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else
                If objdb.CheckPopedom(DataStr.username, "修改") = True Then
                    If UpdateData(True, False) = True Then
                        DataStr.收款收据单号 = objbill
                        MsgBox("更新成功！")

                    Else
                        MsgBox("更新失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' The number gets a trailing ";" before Frm_printsksj.Show(), so the value is in its
            ' final form when that form opens. For example, 编号 15 becomes "15;".
            DataStr.收款收据单号 = DataStr.收款收据单号 + ";"
            Frm_printsksj.Show()
            ' After printing, the form reloads the saved receipt through getBilldata, but only
            ' when objbill holds a number.
            objtobillnum = objbill
            If objtobillnum <> "" Then
                getBilldata()
            Else

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Same save-then-print sequence as tranPrint, without the "新增成功" and "更新成功" messages. Focus
    ''' moves to txt_sfje instead of txt_address. Failures still show "保存失败" or "更新失败" and stop
    ''' before the print form opens.
    ''' </summary>
    Private Sub PostranPrint()
        Try
            txt_sfje.Focus()
            If objAddkd Then
                If objdb.CheckPopedom(DataStr.username, "新增") = True Then
                    If InsertData(True, False) = True Then
                        addbillnum()
                        addclient()
                        adddrp()
                        DataStr.收款收据单号 = objdb.ReturnValue("SELECT top 1 编号 FROM 收款收据 order by 编号 desc")
                        objbill = DataStr.收款收据单号
                    Else
                        MsgBox("保存失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else
                If objdb.CheckPopedom(DataStr.username, "修改") = True Then
                    If UpdateData(True, False) = True Then
                        DataStr.收款收据单号 = objbill
                    Else
                        MsgBox("更新失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            DataStr.收款收据单号 = DataStr.收款收据单号 + ";"
            Frm_printsksj.Show()
            objtobillnum = objbill
            If objtobillnum <> "" Then
                getBilldata()
            Else

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same trial check and grid validation as the print button, with no permission check here.
    ''' After that, control passes to Button2_Click.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        If checkRegedit() = False Then
            MessageBox.Show("试用时间已到！")
            Dim Regedit As New Frm_Regedit
            Regedit.ShowDialog()
            Exit Sub
        End If
        Try
            For i As Integer = 0 To DataGridView5.RowCount - 1
                If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("货号").Value.ToString().Trim() <> "" Then
                        If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("品名").Value.ToString().Trim() = "" Then
                                MessageBox.Show("第 " + (i + 1).ToString() + " 行，品名没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，品名没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，金额没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                    End If
                End If
                If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("品名").Value.ToString().Trim() <> "" Then
                        If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("货号").Value.ToString().Trim() = "" Then
                                MessageBox.Show("第 " + (i + 1).ToString() + " 行，货号没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，货号没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString().Trim() = "" Then
                            MessageBox.Show("第 " + (i + 1).ToString() + " 行，金额没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("明细没有填写完整，请检查各行货号，品名!")
            Exit Sub
        End Try
        Button2_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Builds a receipt number from the payer's customer code when 系统配置 编号=1 has 项值 "8" or "10".
    ''' Any other value, a blank payer name, or any exception returns "". The scheme continues from
    ''' the most recent receipt (highest 编号) with the same 付款人名称.
    ''' </summary>
    Public Function getClientNum() As String
        Try
            If txt_fkrmc.Text.Trim() <> "" Then
                Dim index As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                Dim drpnum As String
                ' Scheme "8" builds customer code + "-" + year + month passed through formatNum
                ' with width 2 + a 3-digit sequence. The sequence restarts at 001 when this payer
                ' has no earlier receipt.
                If index = "8" Then
                    Dim cname As String = objdb.ReturnValue("select 客户编号 from 客户资料 where 单位名称 ='" + txt_fkrmc.Text.Trim().Replace("'", "''") + "'")

                    drpnum = objdb.ReturnValue("select top 1 单据号码 from 收款收据 where 付款人名称 ='" + txt_fkrmc.Text.Trim().Replace("'", "''") + "' order by 编号 desc")
                    If drpnum.Trim() = "" Then
                        drpnum = cname.ToString() + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2) + "001"
                    Else
                        Try
                            ' Stripping the current code-year-month prefix leaves only the
                            ' sequence when the last number is from this month. For example,
                            ' "C01-YYYY03007" becomes "007", then 8, then "C01-YYYY03008". A
                            ' number from an earlier month keeps its old prefix, CInt fails, and
                            ' the Catch restarts at 001, so the sequence resets every month.
                            drpnum = drpnum.Replace(cname + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2), "")
                            drpnum = CInt(drpnum) + 1
                            drpnum = formatNum(drpnum, 3).ToString()
                            drpnum = cname.ToString() + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2) + drpnum
                        Catch ex As Exception
                            drpnum = cname.ToString() + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2) + "001"
                        End Try

                    End If
                    getClientNum = drpnum
                ElseIf index = "10" Then
                    Dim clientNum As String = objdb.ReturnValue("select 客户编号 from 客户资料 where 单位名称 ='" + txt_fkrmc.Text.Trim().Replace("'", "''") + "'")

                    drpnum = objdb.ReturnValue("select top 1 单据号码 from 收款收据 where 付款人名称 ='" + txt_fkrmc.Text.Trim().Replace("'", "''") + "' order by 编号 desc")
                    If drpnum.Trim() = "" Then
                        drpnum = clientNum.ToString() + "-" + "00001"
                    Else
                        Try
                            drpnum = drpnum.Replace(clientNum + "-", "")
                            drpnum = CInt(drpnum) + 1
                            drpnum = formatNum(drpnum, 5).ToString()
                            drpnum = clientNum.ToString() + "-" + drpnum
                        Catch ex As Exception
                            drpnum = clientNum.ToString() + "-" + "00001"
                        End Try

                    End If
                    getClientNum = drpnum
                Else
                    getClientNum = ""
                End If
            Else
                getClientNum = ""
            End If
        Catch ex As Exception
            getClientNum = ""
        End Try
    End Function
    ''' <summary>
    ''' Builds a receipt number from the selected template's 模板编号 when 项值 is "9". The form is code +
    ''' "-" + year + two-digit month + a 4-digit sequence. The sequence continues from the most
    ''' recent receipt (highest 编号) using the same 模板名称. An empty template name, another 项值, or any
    ''' exception returns "".
    ''' </summary>
    Public Function getMBNum() As String
        Try
            If Com_mb.Text.Trim() <> "" Then
                Dim index As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=1")
                Dim mbnum As String
                If index = "9" Then
                    Dim cname As String = objdb.ReturnValue("select 模板编号 from 收款收据模板 where 模板名称 ='" + Com_mb.Text.Trim().Replace("'", "''") + "'")

                    mbnum = objdb.ReturnValue("select top 1 单据号码 from 收款收据 where 模板名称 ='" + Com_mb.Text.Trim().Replace("'", "''") + "' order by 编号 desc")
                    If mbnum.Trim() = "" Then
                        mbnum = cname.ToString() + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2) + "0001"
                    Else
                        ' Only the last four characters are used as the counter and the date part
                        ' is rebuilt from Now. Unlike getClientNum, the count does not reset each
                        ' month: "T1-YYYY020012" leads to "T1-YYYY030013" in the next month. A
                        ' tail that is not numeric throws, and the outer Catch returns "".
                        mbnum = Strings.Right(mbnum, 4)
                        mbnum = CInt(mbnum) + 1
                        mbnum = formatNum(mbnum, 4).ToString()
                        mbnum = cname.ToString() + "-" + Now.Year.ToString().Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString().Replace("-", "").Replace("/", ""), 2) + mbnum

                    End If
                    getMBNum = mbnum
                Else
                    getMBNum = ""
                End If
            Else
                getMBNum = ""
            End If
        Catch ex As Exception
            getMBNum = ""
        End Try
    End Function

    Private Sub ToolStripButton14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Button1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Query button. Needs the "查询" permission before running Button4_Click.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        If objdb.CheckPopedom(DataStr.username, "查询") = True Then

        Else
            Exit Sub
        End If
        Button4_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Runs Button6_Click and then txt_sfje_TextChanged. The second call repeats whatever that
    ''' handler derives from txt_sfje after Button6_Click has made its changes.
    ''' </summary>
    Private Sub ToolStripButton11_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Button6_Click(sender, e)
        txt_sfje_TextChanged(sender, e)
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton15_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        PictureBox1_Click()
    End Sub

    ''' <summary>
    ''' Handles both ToolStripButton17 and the 增加商品 item. It opens the product form modally, and
    ''' only for users with the "商品资料" permission.
    ''' </summary>
    Private Sub ToolStripButton17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click, 增加商品.Click
        If objdb.CheckPopedom(DataStr.username, "商品资料") = True Then

        Else
            Exit Sub
        End If
        Dim frmProduct As New Frm_showproduct()
        frmProduct.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens Frm_sjrinfo modally, and only for users with the "客户资料" permission.
    ''' </summary>
    Private Sub ToolStripButton18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        If objdb.CheckPopedom(DataStr.username, "客户资料") = True Then

        Else
            Exit Sub
        End If
        Dim frmClient As New Frm_sjrinfo()
        frmClient.ShowDialog()
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        ' Starts the help program from the help folder under the application directory.
        ' Process.Start throws if the file is not there.
        Process.Start(My.Application.Info.DirectoryPath + "\help\送货单开单.exe")
    End Sub
End Class
