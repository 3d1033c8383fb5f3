' Saves and prints a receipt (收款收据) and handles several helper actions on the same form: numbering
' grid rows, choosing the default receipt template, refreshing user drop-downs, opening customer
' data, and adding picked products to the detail grid. Saving first checks the received amount,
' the trial registration and print permission, then validates every detail row. Depending on
' objAddkd, it then inserts a new bill or updates the current one. Afterwards it opens the print
' dialog, whose returned bill number decides whether a bill is reloaded or Button1's action runs;
' objbill, objtobillnum and DataStr.收款收据单号 carry bill numbers between these steps.
Imports System.Data.OleDb
Imports System.Math
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bill number of the bill being edited; after a successful update it becomes DataStr.收款收据单号.
    ''' </summary>
    Private objbill As String
    ''' <summary>
    ''' Filled from the print dialog; a non-empty value makes the form reload that bill through
    ''' getBilldata.
    ''' </summary>
    Public objtobillnum As String

    ''' <summary>
    ''' These six user drop-downs are all refilled from 系统用户 (text 用户名, value 用户编号) when the
    ''' user-management dialog closes with OK.
    ''' </summary>
    Friend WithEvents Com_fhr As System.Windows.Forms.ComboBox
    Friend WithEvents Com_skr As System.Windows.Forms.ComboBox
    Friend WithEvents Com_jzr As System.Windows.Forms.ComboBox
    Friend WithEvents Com_cn As System.Windows.Forms.ComboBox
    Friend WithEvents Com_jsr As System.Windows.Forms.ComboBox
    Friend WithEvents Com_kj As System.Windows.Forms.ComboBox
    Friend WithEvents txt_sfje As System.Windows.Forms.TextBox

#Region "保存数据"
    ''' <summary>
    ''' Save order is amount, registration, print permission, row validation, insert or update, then
    ''' print dialog; any failed step exits without saving.
    ''' </summary>
    Private Sub ToolStripButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton34.Click
        ' AndAlso keeps CDbl from running on non-numeric text, so "abc", "0" and "-5" all stop
        ' here with the same message.
        If IsNumeric(txt_sfje.Text) AndAlso CDbl(txt_sfje.Text) > 0 Then
        Else
            MessageBox.Show("已收金额没有填写！")
            txt_sfje.Focus()
            Exit Sub
        End If
        If checkRegedit() = False Then
            MessageBox.Show("试用时间已到！")
            Dim aa = New Frm_Regedit
            aa.ShowDialog()
            Exit Sub
        End If
        ' Print permission is required even to save; when it is refused this method exits
        ' silently.
        If objdb.CheckPopedom(DataStr.username, "打印") Then
        Else
            Exit Sub
        End If
        Try
            For i = 0 To DataGridView5.RowCount - 1

                ' First pass: a row with a 货号 must also have 品名, 单价, 数量 and 金额.
                If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("货号").Value.ToString.Trim <> "" Then
                        If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("品名").Value.ToString.Trim = "" Then
                                MessageBox.Show("第 " & (i + 1).ToString & " 行，品名没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，品名没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        ' A cell whose Value is Nothing throws on ToString here; the Catch below
                        ' turns that into the generic "details incomplete" message.
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，金额没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                    End If
                End If

                ' Second pass mirrors the first from the 品名 side, so 货号 and 品名 must be filled
                ' together; rows with both blank, such as an empty trailing row, pass unchecked.
                If DataGridView5.Rows(i).Cells("品名").Value Is Nothing = False Then
                    If DataGridView5.Rows(i).Cells("品名").Value.ToString.Trim <> "" Then
                        If DataGridView5.Rows(i).Cells("货号").Value Is Nothing = False Then
                            If DataGridView5.Rows(i).Cells("货号").Value.ToString.Trim = "" Then
                                MessageBox.Show("第 " & (i + 1).ToString & " 行，货号没有输入!")
                                DataGridView5.Rows(i).Selected = True
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，货号没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("单价").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，单价没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("数量").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，数量没有输入!")
                            DataGridView5.Rows(i).Selected = True
                            Exit Sub
                        End If
                        If DataGridView5.Rows(i).Cells("金额").Value.ToString.Trim = "" Then
                            MessageBox.Show("第 " & (i + 1).ToString & " 行，金额没有输入!")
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
        Try
            txt_address.Focus()
            ' objAddkd True means a new bill, which needs 新增 permission; otherwise the existing
            ' bill is updated and needs 修改 permission.
            If objAddkd = True Then
                If objdb.CheckPopedom(DataStr.username, "新增") Then
                    If InsertData(True, True) Then
                        MsgBox("新增成功！")
                        ' After a successful insert, the bill number, client and drop-down lists
                        ' are refreshed before the saved number is read back.
                        addbillnum()
                        addclient()
                        adddrp()
                        ' Takes the highest 编号 in 收款收据 as the number just saved; if 编号 is text,
                        ' "highest" follows string order.
                        DataStr.收款收据单号 = objdb.ReturnValue("SELECT top 1 编号 FROM 收款收据 order by 编号 desc")
                    Else
                        MsgBox("保存失败 ！")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else
                If objdb.CheckPopedom(DataStr.username, "修改") Then
                    If UpdateData(True, True) Then
                        ' An update keeps the bill's own number rather than querying the table.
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
            Dim frm As New Frm_printsksj
            ' Only an OK result acts; any other close leaves the form as saved.
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                objtobillnum = frm.objbill
                If objtobillnum <> "" Then
                    getBilldata()
                Else
                    ' With no bill number returned, Button1's handler runs, reusing this click's
                    ' sender and arguments.
                    Button1_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' Errors from saving or printing are only shown; nothing is rolled back here.
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

#End Region
#Region "datagridview序列"
    Private Sub DataGridView5_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView5.RowPostPaint
        Try
            ' The rectangle spans the row header less 4 pixels, so right-aligned numbers do not
            ' touch the grid edge.
            Dim rectangle As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView5.RowHeadersWidth - 4, e.RowBounds.Height)
            ' Row indexes are zero-based, so row 0 shows "1".
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString, DataGridView5.RowHeadersDefaultCellStyle.Font, rectangle, DataGridView5.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub


#End Region
#Region "设置默认"
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Try
            ' With no template selected nothing is written, but the template panel is still hidden
            ' below.
            If Com_mb.Text.Trim = "" Then
            Else
                Dim strarray As New ArrayList
                Try
                    ' Yes hides every template by setting 是否显示='0' for all rows, and the chosen
                    ' one is shown again below; No makes every template visible.
                    If MessageBox.Show("你是否设置默认的同时，隐藏掉其它模板？", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        strarray.Add("update 收款收据模板 set 是否显示='0'")
                    Else
                        strarray.Add("update 收款收据模板 set 是否显示='1'")
                    End If
                Catch ex As Exception

                End Try

                ' Clearing 是否默认 on all rows before setting it on the matching name leaves only
                ' that name's rows as default; doubled apostrophes keep a name containing ' from
                ' breaking the SQL string.
                strarray.Add("update 收款收据模板 set 是否默认='0'")
                strarray.Add("update 收款收据模板 set 是否默认='1',是否显示='1' where 模板名称='" & Com_mb.Text.ToString.Replace("'", "''") & "'")
                ' All statements go to backTrans2 together in list order; the template list is
                ' refreshed only when it returns True.
                If objdb.backTrans2(strarray) Then
                    MsgBox("设置成功！")
                    LinkLabel5_LinkClicked()
                End If
            End If
            ' Runs whether or not a template was set.
            objpic4show = False
            Me.PictureBox4.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
#End Region
#Region "系统用户管理"
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Dim frm As New Frm_systemUser
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            objdb.CreatDrp(Com_cn, "select * from 系统用户", "用户名", "用户编号")
            objdb.CreatDrp(Com_fhr, "select * from 系统用户", "用户名", "用户编号")
            objdb.CreatDrp(Com_kj, "select * from 系统用户", "用户名", "用户编号")
            objdb.CreatDrp(Com_jsr, "select * from 系统用户", "用户名", "用户编号")
            objdb.CreatDrp(Com_skr, "select * from 系统用户", "用户名", "用户编号")
            objdb.CreatDrp(Com_jzr, "select * from 系统用户", "用户名", "用户编号")
        End If
    End Sub
#End Region
#Region "客户资料"
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ' Without 客户资料 permission the customer form is not opened.
        If objdb.CheckPopedom(DataStr.username, "客户资料") Then
        Else
            Exit Sub
        End If
        Dim frm As New Frm_sjrinfo
        frm.ShowDialog()
    End Sub
#End Region
#Region "添加明细产品"
    Private Sub ToolStripButton36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton36.Click
        Dim frm As New Frm_selectpro
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Each selected product string from the picker is added as grid items in the order it
            ' was chosen.
            For i = 0 To frm.objdataarray.Count - 1
                getProductAdditems(frm.objdataarray.Item(i).ToString)
            Next
            ' The label shows Rows.Count minus one, so a grid with 4 rows shows 3.
            ToolStripLabel8.Text = CStr(DataGridView5.Rows.Count - 1)
            rowcount()
        End If
    End Sub
#End Region
End Class
