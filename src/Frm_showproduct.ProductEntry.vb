' Drives the product-list screen: it builds item numbers (货号) from setting 17 of 系统配置, loads grid
' rows into the detail pane for editing and browsing, deletes the edited product, exports the grid
' to a temporary .xls, bulk-updates one column, filters by category from the tree, and hides or
' renames columns through 自定义字段对应表. The handlers share form state: objAddkd tells add from edit,
' objbill holds the 编号 of the edited row ("" while adding), rownum its grid index, and objimage
' its picture bytes. ToolStripButton16 fills the choice lists and then calls ToolStripButton10 to
' clear the pane. The navigation buttons move the grid's current row and then call
' ToolStripButton13, which reloads the pane and resets rownum.
Imports System.Management
Imports System.Drawing.Printing
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports System.IO
Imports System.Data.OleDb


Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the settings dialog on item 17 and, after OK, rebuilds the number with the same
    ''' branches as GetNum; CType(Now(), Date).Year yields the same text as Now.Year there.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        Dim Frmcx As New Frm_systemconfig
        Frmcx.objint = "17"

        If Frmcx.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Try

                ' Every branch below overwrites this value, so it stays in the box only when a
                ' later step throws, because the empty Catch swallows the error.
                txt_hh.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 3)
                Dim objSet17 As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17") '获取配置的编号生成方式
                ' Setting "1" gives the culture's short date with - and / removed, so its length
                ' depends on the culture and on one- or two-digit month and day.
                If objSet17 = "1" Then
                    txt_hh.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 3)
                ElseIf objSet17 = "2" Then
                    txt_hh.Text = CType(CType(Now(), Date).Year, String).Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 6)
                ElseIf objSet17 = "3" Then
                    ' With a MAX(编号) of 42 and month 7, this gives the four-digit year, then "07",
                    ' then "0042".
                    txt_hh.Text = CType(CType(Now(), Date).Year, String).Replace("-", "").Replace("/", "") + formatNum(CType(CType(Now(), Date).Month, String).Replace("-", "").Replace("/", ""), 2) + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 4)
                ElseIf objSet17 = "4" Then
                    txt_hh.Text = formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 10)
                ElseIf objSet17 = "5" Then
                    txt_hh.Text = "SH" + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 8)
                ElseIf objSet17 = "6" Then
                    txt_hh.Text = "SH" + (CType(CType(Now(), Date).Year, String)).Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 6)
                Else

                    ' Any other value is a template. If it ends in a digit n, the last n
                    ' characters of the newest 货号 (highest 编号) are read as a number, raised by
                    ' one, padded to n, and put in place of the template's last two characters.
                    Dim noStr As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17")
                    If IsNumeric(Microsoft.VisualBasic.Right(noStr, 1)) Then '判断是否是数字
                        ' Example: template "PYYYYMMN4" with newest 货号 "X0012" takes "0012", adds
                        ' one to get 13, and replaces "N4" with "0013". A tail that is not numeric
                        ' makes CInt throw, and the Catch leaves the line-20 default.
                        Dim sl As String = Microsoft.VisualBasic.Right(objdb.ReturnValue("select top 1 货号   from 商品清单 order by 编号 desc").ToString, Microsoft.VisualBasic.Right(noStr, 1)) '获取前面商品中最大的编号
                        If sl = "" Then sl = 0
                        sl = CInt(sl) + 1
                        ' String.Replace swaps every occurrence of those two characters, not only
                        ' the trailing one.
                        noStr = noStr.Replace(Microsoft.VisualBasic.Right(noStr, 2), formatNum(sl, Microsoft.VisualBasic.Right(noStr, 1)))
                    End If


                    ' The date tokens are replaced after the sequence is inserted, so
                    ' "PYYYYMM0013" becomes the year, the two-digit month and then 0013.
                    If (noStr.Contains("YYYY")) Then
                        noStr = noStr.Replace("YYYY", CType(CType(Now(), Date).Year, String).Replace("-", "").Replace("/", ""))
                    End If
                    If (noStr.Contains("MM")) Then
                        noStr = noStr.Replace("MM", formatNum(CType(CType(Now(), Date).Month, String).Replace("-", "").Replace("/", ""), 2))
                    End If
                    If (noStr.Contains("DD")) Then
                        noStr = noStr.Replace("DD", formatNum(CType(CType(Now(), Date).Day, String).Replace("-", "").Replace("/", ""), 2))
                    End If

                    txt_hh.Text = noStr
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Called by ToolStripButton10 when a new product starts. It fills txt_hh without the dialog,
    ''' using the same setting-17 rules as PictureBox3_Click, and swallows any error.
    ''' </summary>
    Private Sub GetNum()
        Try

            txt_hh.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 3)
            Dim objSet17 As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17") '获取配置的编号生成方式
            If objSet17 = "1" Then
                txt_hh.Text = Now.ToShortDateString.Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 3)
            ElseIf objSet17 = "2" Then
                ' Setting "2" is the year plus MAX(编号) padded to six digits, so 42 gives the year
                ' and then "000042".
                txt_hh.Text = (Now.Year).ToString.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 6)
            ElseIf objSet17 = "3" Then
                txt_hh.Text = (Now.Year).ToString.Replace("-", "").Replace("/", "") + formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2) + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 4)
            ElseIf objSet17 = "4" Then
                ' Settings "4" and "5" carry no date: 42 becomes "0000000042" or "SH00000042".
                txt_hh.Text = formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 10)
            ElseIf objSet17 = "5" Then
                txt_hh.Text = "SH" + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 8)
            ElseIf objSet17 = "6" Then
                txt_hh.Text = "SH" + (Now.Year.ToString).Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 6)
            Else

                Dim noStr As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17")
                If IsNumeric(Microsoft.VisualBasic.Right(noStr, 1)) Then '判断是否是数字
                    ' The template's last character is passed as the length, and Right converts
                    ' that digit text to an Integer.
                    Dim sl As String = Microsoft.VisualBasic.Right(objdb.ReturnValue("select top 1 货号   from 商品清单 order by 编号 desc").ToString, Microsoft.VisualBasic.Right(noStr, 1)) '获取前面商品中最大的编号
                    If sl = "" Then sl = 0
                    sl = CInt(sl) + 1
                    noStr = noStr.Replace(Microsoft.VisualBasic.Right(noStr, 2), formatNum(sl, Microsoft.VisualBasic.Right(noStr, 1)))
                End If


                If (noStr.Contains("YYYY")) Then
                    noStr = noStr.Replace("YYYY", (Now.Year).ToString.Replace("-", "").Replace("/", ""))
                End If
                If (noStr.Contains("MM")) Then
                    noStr = noStr.Replace("MM", formatNum((Now.Month).ToString.Replace("-", "").Replace("/", ""), 2))
                End If
                If (noStr.Contains("DD")) Then
                    noStr = noStr.Replace("DD", formatNum((Now.Day).ToString.Replace("-", "").Replace("/", ""), 2))
                End If

                ' A template without a trailing digit or date tokens is used as the number
                ' unchanged.
                txt_hh.Text = noStr
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Left-pads num with zeros to formatLen characters: formatNum("42", 6) gives "000042". A
    ''' longer value comes back untouched, so formatNum("1234", 3) gives "1234" with no truncation.
    ''' Both parameters are untyped, so formatLen may arrive as digit text such as "4" and is
    ''' compared numerically.
    ''' </summary>
    Function formatNum(ByVal num, ByVal formatLen)
        Dim str As String = ""
        Dim numLen As Integer = Len(num)
        If formatLen < numLen Then
            Return num
        End If
        ' When the lengths are equal, the loop runs zero times and num is returned as is.
        For i As Integer = 1 To formatLen - numLen
            str = str + "0"
        Next
        Return str & num
    End Function
    ''' <summary>
    ''' Wired to txt_pm.TextChanged and not to a combo box, so the pinyin code follows every change
    ''' of the product name, including changes made by code.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txt_pm.TextChanged
        txt_pybm.Text = databaseOle.PinYinGet(txt_pm.Text)
    End Sub

    ''' <summary>
    ''' No Handles clause; the refresh menu item and the bulk update reach ToolStripButton6_Click_1
    ''' only through this method.
    ''' </summary>
    Private Sub ToolStripButton4_Click_1(sender As System.Object, e As System.EventArgs)
        ToolStripButton6_Click_1(sender, e)
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ToolStripButton6_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Writes the grid's rows to fileUrl.xls in the temp folder, on a sheet named "URL", and opens
    ''' it with the shell's associated program.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs)
        Dim filename As String = Path.Combine(Path.GetTempPath(), "fileUrl.xls")
        Try
            ' The old file is removed first; a failed delete is ignored, and an error from the
            ' export or the open then shows in the message box.
            File.Delete(filename)
        Catch ex As Exception

        End Try

        Try
            Dim dsRowRef1 As New DataSet
            ExprotXLS.ExportDataTableToExcel(objdbole.DatagridViewToDataTable(DataGridView5), filename, "URL")

            Process.Start(filename)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the column-setup dialog for 商品资料 and reapplies the captions after OK. The copy below
    ''' runs whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click

        Dim Frmcx As New Frm_zdy
        Frmcx.tableStr = "商品资料"
        Frmcx.dgv = DataGridView5
        If Frmcx.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ChangeColumn("商品资料")
            ChangeColumn("商品资料", DataGridView5)
        End If

        Dim Read2 As OleDbDataReader = objdb.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='商品资料'")
        Try
            While Read2.Read
                ' These six fields take their caption into all four delivery tables, including
                ' 送货单明细.
                If Read2("字段名").ToString.Trim = "重量" Or Read2("字段名").ToString.Trim = "批次" Or Read2("字段名").ToString.Trim = "颜色" Or Read2("字段名").ToString.Trim = "条码" Or Read2("字段名").ToString.Trim = "规格" Or Read2("字段名").ToString.Trim = "品名" Then
                    setproductColName("送货单明细", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)
                    setproductColName("送货单商品明细", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)
                    setproductColName("送货明细", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)
                    setproductColName("送货汇总", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)

                End If

                ' These eleven fields skip 送货单明细 and go to the other three delivery tables only.
                If Read2("字段名").ToString.Trim = "尺寸" Or Read2("字段名").ToString.Trim = "品牌" Or Read2("字段名").ToString.Trim = "保质期" Or _
                Read2("字段名").ToString.Trim = "产地" Or Read2("字段名").ToString.Trim = "等级" Or Read2("字段名").ToString.Trim = "上货时间" Or _
                Read2("字段名").ToString.Trim = "成份" Or Read2("字段名").ToString.Trim = "款号" Or Read2("字段名").ToString.Trim = "执行标准" Or _
                Read2("字段名").ToString.Trim = "许可证" Or Read2("字段名").ToString.Trim = "生产厂家" Then
                    setproductColName("送货单商品明细", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)
                    setproductColName("送货明细", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)
                    setproductColName("送货汇总", Read2("字段名").ToString.Trim, Read2("转换后列名").ToString.Trim)

                End If


            End While
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' The reader is closed in Finally, so an error shown by ErrorInfo still releases it.
            Read2.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Sets 转换后列名 for one table and field pair, with single quotes doubled. A pair with no row
    ''' updates nothing and adds none. The result of mycmd is not used, the function returns
    ''' nothing, and errors go to ErrorInfo.
    ''' </summary>
    Function setproductColName(ByVal Table As String, ByVal zdm As String, ByVal T_colname As String)
        Try
            Dim sql As String
            Try
                sql = "update  自定义字段对应表 set   转换后列名='" & Replace(T_colname, "'", "''") & "'   where 表名='" & Replace(Table, "'", "''") & "' and 字段名='" & Replace(zdm, "'", "''") & "'"


                If objdb.mycmd(sql) Then



                Else


                End If
            Catch ex As Exception
                ErrorInfo.objex = ex
                ErrorInfo.ShowDialog()
            End Try
        Finally

        End Try
    End Function

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        ' Passes the current picture to the Frm_showpicture default instance, which shows it
        ' modally.
        Frm_showpicture.PictureBox1.Image = PictureBox1.Image
        Frm_showpicture.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a new product: objbill = "" makes delete refuse, and the number comes from GetNum.
    ''' The price and stock boxes reset to 0, tax to 17 and discount to 100.
    ''' </summary>
    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        objAddkd = True
        Label5.Text = "正在新增..."
        txt_hh.ReadOnly = False
        GetNum()
        dtp_shsj.Value = Now.ToString
        objbill = ""
        ToolStripButton29.Enabled = True
        ToolStripButton30.Enabled = True
        ToolStripButton31.Enabled = True
        ToolStripButton32.Enabled = True
        txt_pm.Text = ""
        txt_tm.Text = ""
        txt_pybm.Text = ""
        txt_pp.Text = ""
        Txt_kh.Text = ""
        Com_单位.Text = ""
        Com_产地.Text = ""
        Com_颜色.Text = ""
        Com_规格.Text = ""
        Com_类别.Text = ""
        txt_bz.Text = ""
        txt_cc.Text = ""
        txt_zl.Text = ""
        Txt_dj.Text = ""
        Txt_cf.Text = ""

        txt_bzq.Text = ""
        txt_pc.Text = ""
        txt_xkz.Text = ""
        txt_zxbz.Text = ""
        Txt_sccj.Text = ""
        Txt_kcwz.Text = ""
        Txt_kcsl.Text = 0
        txt_jhj.Text = 0
        Txt_ssj.Text = 0
        txt_zdsj.Text = 0
        txt_zgsj.Text = 0
        Txt_qckc.Text = 0
        Txt_hssj.Text = 0
        txt_hyj.Text = 0
        Com_sl.Text = 17
        com_zk.Text = 100

    End Sub

    ''' <summary>
    ''' 新增商品: fills the choice lists from 商品清单, then clears the pane for a new product.
    ''' </summary>
    Private Sub ToolStripButton16_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton16.Click
        ' Pairs of control and column. For each distinct value of the column, MAX(编号) picks one
        ' id, and CreatDrp gets the query together with the value and id column names. The column
        ' names come from this fixed array.
        Dim lists As Object() = {Com_规格, "规格", Com_类别, "类别", Com_产地, "产地", Com_单位, "单位", Com_颜色, "颜色", txt_cc, "尺寸", txt_bzq, "保质期", txt_pm, "品名", txt_pp, "品牌", Txt_dj, "等级", txt_zl, "重量", txt_pc, "批次", Txt_sccj, "生产厂家", txt_xkz, "许可证", txt_zxbz, "执行标准", Txt_kh, "款号", Txt_kcwz, "库存位置", Txt_cf, "成份", txt_zdy1, "自定义1", txt_zdy2, "自定义2", txt_zdy3, "自定义3", txt_zdy4, "自定义4", txt_zdy5, "自定义5", txt_bz, "备注"}
        For i As Integer = 0 To lists.Length - 1 Step 2
            objdbole.CreatDrp(lists(i), "select MAX(编号) AS 编号," & lists(i + 1) & " from 商品清单 group by " & lists(i + 1), lists(i + 1), "编号")
        Next
        ' The lists are filled first, and then the pane is cleared for a new entry.
        ToolStripButton10_Click(sender, e)
    End Sub

    ''' <summary>
    ''' 编辑: loads the grid's current row, picture included, into the detail pane.
    ''' </summary>
    Private Sub ToolStripButton13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton13.Click
        Dim r As DataGridViewRow = DataGridView5.CurrentRow
        ' Neither a missing row nor the grid's new-row placeholder has data to load.
        If r Is Nothing OrElse r.IsNewRow Then Exit Sub
        objAddkd = False
        ' objbill is the 编号 that ToolStripButton33 deletes.
        objbill = r.Cells("编号").Value.ToString
        rownum = r.Index
        Label5.Text = "正在编辑..."
        ' Pairs of control and column. 拼音编码 comes after 品名, so the stored code overwrites the one
        ' the txt_pm TextChanged handler has just generated.
        Dim fields As Object() = {txt_hh, "货号", txt_tm, "条码", txt_pm, "品名", txt_pybm, "拼音编码", Com_规格, "规格", Com_单位, "单位", Com_产地, "产地", Com_类别, "类别", Com_颜色, "颜色", txt_cc, "尺寸", txt_zl, "重量", txt_bzq, "保质期", txt_pc, "批次", txt_xkz, "许可证", txt_zxbz, "执行标准", txt_jhj, "进货价", txt_zdsj, "最低售价", txt_zgsj, "最高售价", txt_hyj, "会员价", txt_zdy1, "自定义1", txt_zdy2, "自定义2", txt_zdy3, "自定义3", txt_zdy4, "自定义4", txt_zdy5, "自定义5", txt_bz, "备注", Txt_dj, "等级", Txt_cf, "成份", Txt_sccj, "生产厂家", Txt_kcwz, "库存位置", Txt_kcsl, "库存数量", Txt_kh, "款号", txt_pp, "品牌", Txt_qckc, "期初库存", Txt_ssj, "销售价", Txt_hssj, "含税售价", Com_sl, "税率", com_zk, "折扣"}
        For i As Integer = 0 To fields.Length - 1 Step 2
            fields(i).Text = r.Cells(fields(i + 1)).Value.ToString
        Next
        ' An unparseable or empty 上货时间 leaves the picker at its previous value.
        If IsDate(r.Cells("上货时间").Value.ToString) Then dtp_shsj.Value = CDate(r.Cells("上货时间").Value)
        Chk_shzp.Checked = r.Cells("是否赠品").Value.ToString = "1"
        ' The bytes are read from the bound row and not from the grid cell, since the grid's 图像
        ' column is added unbound in DataBindingComplete. A value that is not a byte array gives
        ' Nothing, which makes the stream throw and falls to the blank picture.
        objimage = TryCast(CType(r.DataBoundItem, DataRowView)("图像"), Byte())
        Try
            PictureBox1.Image = Image.FromStream(New MemoryStream(objimage))
        Catch ex As Exception
            ' No picture stored (图像 holds 10): the pane shows the form's blank picture.
            PictureBox1.Image = My.Resources.Resources.media_1_
        End Try
        ' With five data rows and the new-row placeholder, Count is 6 and the last index is 4, so
        ' row 4 disables 最后条 and row 0 disables 首条.
        ToolStripButton29.Enabled = rownum > 0
        ToolStripButton32.Enabled = rownum < DataGridView5.Rows.Count - IIf(DataGridView5.AllowUserToAddRows, 2, 1)
    End Sub

    ''' <summary>
    ''' 首条/上一条/下一条/最后条记录: moves the grid's current row and loads it into the pane.
    ''' </summary>
    Private Sub ToolStripButton29_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton29.Click, ToolStripButton30.Click, ToolStripButton31.Click, ToolStripButton32.Click
        ' Index of the last data row, skipping the new-row placeholder when the grid shows one. An
        ' empty grid gives -1 and exits.
        Dim last As Integer = DataGridView5.Rows.Count - IIf(DataGridView5.AllowUserToAddRows, 2, 1)
        If last < 0 Then Exit Sub
        ' 上一条 steps back one row and 下一条 forward one row; 首条 and 最后条 are set outright below.
        Dim i As Integer = rownum + IIf(sender Is ToolStripButton30, -1, IIf(sender Is ToolStripButton31, 1, 0))
        If sender Is ToolStripButton29 Then i = 0
        If sender Is ToolStripButton32 Then i = last
        ' Clamped to the data rows, so 上一条 on row 0 stays on 0.
        i = Math.Max(0, Math.Min(i, last))
        ' CurrentCell has to be a visible cell, so the first visible one in the row is used.
        DataGridView5.CurrentCell = DataGridView5.Rows(i).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        DataGridView5.Rows(i).Selected = True
        ' Reloading the pane also updates rownum, which the next move starts from.
        ToolStripButton13_Click(sender, e)
    End Sub

    ''' <summary>
    ''' 删除当前商品: deletes the product being edited.
    ''' </summary>
    Private Sub ToolStripButton33_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton33.Click
        ' objbill is empty while adding a product or before any row has been loaded.
        If objbill = "" Then
            MsgBox("没有选择要删除的商品！")
            Exit Sub
        End If
        If MsgBox("是否删除！", MsgBoxStyle.YesNo, "数据删除") = MsgBoxResult.No Then Exit Sub
        Dim conn As OleDbConnection = objdbole.myconnect()
        Try
            conn.Open()
            Dim cmd As New OleDbCommand("delete from 商品清单 where 编号=?", conn)
            cmd.Parameters.AddWithValue("编号", objbill)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("删除失败！" & ex.Message)
            ' Finally still closes the connection on this early exit.
            Exit Sub
        Finally
            conn.Close()
        End Try
        MsgBox("删除成功！")
        ' The reload lists every product and drops any category filter chosen in the tree.
        DataGridView5.DataSource = objdbole.myds("SELECT *  FROM 商品清单 order by 编号 desc").Tables(0).DefaultView
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
        CreateTree()
        ' The choice lists are refilled without the deleted product's values, and the pane is
        ' cleared, which resets objbill.
        ToolStripButton16_Click(sender, e)
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        ' Acts on whichever of the two grids is showing.
        If DataGridView1.Visible Then DataGridView1.SelectAll() Else DataGridView5.SelectAll()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OpenFileDialog1.DefaultExt = "jpg"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "所有图片文件(*.jpg,*.jpeg,*.bmp,gif)|*.jpg;*.jpeg;*.bmp;*.gif"
        ' The dialog's result is not read in this method.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub DataGridView5_DataBindingComplete(sender As Object, e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridView5.DataBindingComplete
        ' Mono's grid makes no column for the binary 图像 (and its image cells throw on bytes that
        ' hold no picture), so the grid gets an empty 图像 column, as the layout code expects one.
        ' A new binding leaves it before the new columns; it goes after them again (编号, 货号 stay 0, 1).
        If DataGridView5.Columns.Contains("图像") AndAlso DataGridView5.Columns("图像").DataPropertyName = "" AndAlso DataGridView5.Columns("图像").Index < DataGridView5.Columns.Count - 1 Then DataGridView5.Columns.Remove("图像")
        If Not DataGridView5.Columns.Contains("图像") Then DataGridView5.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "图像", .HeaderText = "图像", .ReadOnly = True})
        ChangeColumn("商品资料", DataGridView5) ' every binding (删除, 刷新, 搜索, the tree) keeps the captions of 自定义字段对应表
    End Sub

    ''' <summary>
    ''' Having a handler stops the grid from showing its default error dialog, and Cancel drops the
    ''' failing operation.
    ''' </summary>
    Private Sub DataGridView5_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView5.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The context-menu items below only forward to the matching toolbar handlers.
    ''' </summary>
    Private Sub 编辑当前行ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 编辑当前行ToolStripMenuItem.Click
        ToolStripButton13_Click(sender, e)
    End Sub

    Private Sub 删除行_Click(sender As System.Object, e As System.EventArgs) Handles 删除行.Click
        ToolStripButton43_Click(sender, e)
    End Sub

    Private Sub 全选_Click(sender As System.Object, e As System.EventArgs) Handles 全选.Click
        ToolStripButton5_Click(sender, e)
    End Sub

    Private Sub 刷新ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 刷新ToolStripMenuItem.Click
        ToolStripButton4_Click_1(sender, e)
    End Sub

    Private Sub 设置表格列名与显示顺序_Click(sender As System.Object, e As System.EventArgs) Handles 设置表格列名与显示顺序.Click
        ToolStripButton14_Click(sender, e)
    End Sub

    Private Sub 保存当前列显示顺序_Click(sender As System.Object, e As System.EventArgs) Handles 保存当前列显示顺序.Click
        ToolStripButton15_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The current column's Name is used as 字段名. With no current cell, the NullReferenceException
    ''' falls into the empty Catch and nothing changes.
    ''' </summary>
    Private Sub 隐藏当前列ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 隐藏当前列ToolStripMenuItem.Click
        Try
            Dim sql As String
            sql = "update  自定义字段对应表 set 是否显示='0'   where  表名='商品资料'" & " and 字段名='" & Replace(DataGridView5.Columns(DataGridView5.CurrentCell.ColumnIndex).Name.ToString, "'", "''") & "'"
            If objdb.mycmd(sql) Then

                ' The captions and visibility are reapplied only when the update reports success.
                ChangeColumn("商品资料", DataGridView5)

            Else


            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub 设置商品单价取值_Click(sender As System.Object, e As System.EventArgs) Handles 设置商品单价取值.Click
        PictureBox2_Click(sender, e)
    End Sub

    Private Sub 设置规格是否参与运算_Click(sender As System.Object, e As System.EventArgs) Handles 设置规格是否参与运算.Click
        ' Opens the settings dialog on item 16; nothing else runs after OK.
        Dim Frmcx As New Frm_systemconfig
        Frmcx.objint = "16"

        If Frmcx.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Try
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub 导出明细数据_Click(sender As System.Object, e As System.EventArgs) Handles 导出明细数据.Click
        ToolStripButton6_Click(sender, e)
    End Sub

    Private Sub 导入商品资料ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 导入商品资料ToolStripMenuItem.Click
        ToolStripButton7_Click(sender, e)
    End Sub

    Private Sub 自动生成选中行的拼音编码ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 自动生成选中行的拼音编码ToolStripMenuItem.Click
        ToolStripButton11_Click(sender, e)
    End Sub

    ''' <summary>
    ''' "全部" lists every product; any other node filters on 类别, with single quotes in the node text
    ''' doubled.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        SELECT4 = "SELECT *  FROM 商品清单  order by 编号 desc"
        If TreeView1.SelectedNode.Text.Trim <> "全部" Then
            SELECT4 = "SELECT *  FROM 商品清单 where 类别='" + Replace(TreeView1.SelectedNode.Text.Trim, "'", "''") + "' order by 编号 desc"
        End If
        DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
        ' The count shown is the grid's RowCount minus one.
        ToolStripLabel8.Text = DataGridView5.RowCount - 1
    End Sub

    ''' <summary>
    ''' No Handles clause; it only forwards to the import handler.
    ''' </summary>
    Private Sub ToolStripButton12_Click(sender As System.Object, e As System.EventArgs)
        ToolStripButton7_Click(sender, e)
    End Sub

    Private Sub ToolStripButton18_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton18.Click
        Try
            If ToolStripComboBox4.Text.Trim = "" Then
                MsgBox("没有选择要 更新的字段！", Microsoft.VisualBasic.MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If ToolStripTextBox1.Text.Trim = "" Then
                MsgBox("没有更新 的内容!", Microsoft.VisualBasic.MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If MessageBox.Show("是否要批量更新字段的值, 对选中的字段的值进行批量更新，按 否 将不继续操作。", "注意", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' There is no WHERE clause, so every row of 商品清单 gets the same text in the chosen
                ' column. The column name is bracketed with ] doubled, and the value is written as
                ' a quoted string.
                Dim sql As String = "update 商品清单 set  [" + Replace(ToolStripComboBox4.Text.Trim, "]", "]]") + "] = '" + Replace(ToolStripTextBox1.Text.Trim, "'", "''") + "'"
                If objdbole.mycmd(sql) Then
                    MsgBox(" 更新成功!", Microsoft.VisualBasic.MsgBoxStyle.OkOnly)
                Else
                    MsgBox(" 更新  失败!", Microsoft.VisualBasic.MsgBoxStyle.OkOnly)

                End If

                ' The list is refreshed whether the update succeeded or failed. Errors in this
                ' handler are swallowed.
                ToolStripButton4_Click_1(sender, e)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
