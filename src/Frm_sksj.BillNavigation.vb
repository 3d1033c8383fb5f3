' Runs a receipt-entry form's detail grid and its browsing of stored bills. Clicks in
' DataGridView5 decide which helper panel or suggestion list appears. Header actions save column
' visibility, order and width to 自定义字段对应表. Readbill is the shared loader: it fills the header
' controls from 收款收据 and the grid from 收据明细 joined to 商品清单, sets objbill to the loaded 编号 and
' clears objAddkd. The first, last and previous buttons each look up an 编号 and pass it to
' Readbill. The template combo shows a preview only after a mouse click has set objpic4show, and
' proposes a new bill number only while objAddkd is true.
Imports System
Imports System.Data.OleDb
Imports System.IO
Imports System.Convert
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Data.SQLite
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks the helpers from the current cell's column index. Every click first hides
    ''' DataGridView1, PictureBox4 and ListBox1 and empties the list, so suggestions from another
    ''' column never carry over. Any exception, including a click with no current cell, is
    ''' swallowed.
    ''' </summary>
    Private Sub DataGridView5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView5.Click

        Try
            DataGridView1.Visible = False
            PictureBox4.Visible = False
            ' Panel1 belongs to column 0 only, and DataGridView5_CellClick runs after Panel1 is
            ' made visible.
            If Me.DataGridView5.CurrentCell.ColumnIndex <> 0 Then
                Me.Panel1.Visible = False
            Else
                Me.Panel1.Visible = True
                DataGridView5_CellClick()
            End If

            '批号
            If Me.DataGridView5.CurrentCell.ColumnIndex <> 7 Then
                Me.Panel2.Visible = False
            Else
                Me.Panel2.Visible = True
                DataGridView3_CellClick()
            End If

            ListBox1.Visible = False
            ' The list is cleared before any column branch, so only the clicked column's values
            ' can end up in it.
            If ListBox1.Items.Count > 0 Then ListBox1.Items.Clear()

            '规格
            If Me.DataGridView5.CurrentCell.ColumnIndex = 2 Then
                Me.ListBox1.Visible = True
                ' Grouping by the column yields each distinct stored value once, and max(编号) gives
                ' one 编号 per value. CellClick receives the query, the value column and the 编号
                ' column, then the list is sized to the grid column's width.
                CellClick("select max(编号) as 编号,规格 from 收据明细 group by 规格", "规格", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If

            '单位
            If Me.DataGridView5.CurrentCell.ColumnIndex = 3 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,单位 from 收据明细 group by 单位", "单位", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            '条码
            If Me.DataGridView5.CurrentCell.ColumnIndex = 22 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,条码 from 收据明细 group by 条码", "条码", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If


            '颜色
            If Me.DataGridView5.CurrentCell.ColumnIndex = 23 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,颜色 from 收据明细 group by 颜色", "颜色", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If

            '批次
            If Me.DataGridView5.CurrentCell.ColumnIndex = 24 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,批次 from 收据明细 group by 批次", "批次", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If

            '重量
            If Me.DataGridView5.CurrentCell.ColumnIndex = 25 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,重量 from 收据明细 group by 重量", "重量", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If

            '备注
            If Me.DataGridView5.CurrentCell.ColumnIndex = 17 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,备注 from 收据明细 group by 备注", "备注", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            '备注1
            If Me.DataGridView5.CurrentCell.ColumnIndex = 18 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,备注1 from 收据明细 group by 备注1", "备注1", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If

            '备注2
            If Me.DataGridView5.CurrentCell.ColumnIndex = 19 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,备注2 from 收据明细 group by 备注2", "备注2", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            '备注3
            If Me.DataGridView5.CurrentCell.ColumnIndex = 20 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,备注3 from 收据明细 group by 备注3", "备注3", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            '备注4
            If Me.DataGridView5.CurrentCell.ColumnIndex = 21 Then
                Me.ListBox1.Visible = True
                CellClick("select max(编号) as 编号,备注4 from 收据明细 group by 备注4", "备注4", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            '品名
            If Me.DataGridView5.CurrentCell.ColumnIndex = 1 Then
                Me.ListBox1.Visible = True
                ' Unlike the other suggestion columns, 品名 values come from 商品清单 rather than 收据明细.
                CellClick("select max(编号) as 编号,品名 from 商品清单 group by 品名", "品名", "编号")
                Me.ListBox1.Width = Me.DataGridView5.Columns(Me.DataGridView5.CurrentCell.ColumnIndex).Width
                If ListBox1.Items.Count > 0 Then Me.ListBox1.Visible = True
            End If
            ' Height is the header height times the item count, plus 40 when there are 3 or fewer
            ' items. With a 25-pixel header, 2 items give 90 and 5 items give 125.
            If ListBox1.Items.Count > 0 Then
                ' ListBox1 exposes Columns and View, so it is a ListView; its single column is
                ' stretched to the control's width.
                Me.ListBox1.Columns(0).Width = ListBox1.Width
                ListBox1.Scrollable = True
                Me.ListBox1.View = System.Windows.Forms.View.List
                If ListBox1.Items.Count > 3 Then
                    Me.ListBox1.Height = DataGridView5.ColumnHeadersHeight * Me.ListBox1.Items.Count
                Else
                    Me.ListBox1.Height = DataGridView5.ColumnHeadersHeight * Me.ListBox1.Items.Count + 40
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub DataGridView5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView5.KeyDown

    End Sub

    ''' <summary>
    ''' A key press inside GroupBox3 hides DataGridView1 and the template preview.
    ''' </summary>
    Private Sub GroupBox3_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles GroupBox3.PreviewKeyDown


        If DataGridView1.Visible = True Then DataGridView1.Visible = False
        If Me.PictureBox4.Visible = True Then PictureBox4.Visible = False

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter
        Me.PictureBox4.Visible = False

    End Sub

    ''' <summary>
    ''' Double-clicking a header hides that column for good by setting 是否显示 to '0' for its name
    ''' under 表名 送货单明细, then ChangeColumn5 rebuilds the grid. Setting 编号 27 in 系统配置 equal to "0"
    ''' turns this off; if reading that setting throws, the hide still goes ahead.
    ''' </summary>
    Private Sub DataGridView5_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.ColumnHeaderMouseDoubleClick
        Dim mysql As String
        Try
            If objdb.ReturnValue("select 项值 from 系统配置 where 编号=27") = "0" Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        Try

            Me.Panel1.Visible = False
            ' Column 0 can never be hidden this way.
            If e.ColumnIndex = 0 Then
                Exit Sub
            Else
                mysql = "update  自定义字段对应表 set 是否显示='" & "0" & "' " & "  where  表名='" & "送货单明细" & "' and 字段名='" & Me.DataGridView5.Columns(e.ColumnIndex).Name.ToString & "'"
                ' ChangeColumn5 runs only when objdb.mycmd reports the update succeeded.
                If objdb.mycmd(mysql) Then
                    ChangeColumn5("送货单明细", Me.DataGridView5)
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one UPDATE per column, storing DisplayIndex as 字段顺序 and Width as 宽度; a column dragged
    ''' to third place with width 80 stores '2' and '80'. All the statements go to backTrans2 as a
    ''' single list. Errors are passed to ErrorInfo through objex before its dialog is shown.
    ''' </summary>
    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click, 保存当前列显示顺序.Click

        Try
            Dim mylist As New ArrayList
            For i As Integer = 0 To Me.DataGridView5.Columns.Count - 1
                mylist.Add("update 自定义字段对应表 set 字段顺序='" & Me.DataGridView5.Columns(i).DisplayIndex & "',宽度='" & Me.DataGridView5.Columns(i).Width.ToString & "' where 字段名='" & Me.DataGridView5.Columns(i).Name & "' and 表名='送货单明细'")
            Next
            objdb.backTrans2(mylist)
            MsgBox("保存成功 ！")
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Reuses txt_sfje_TextChanged so whatever that handler computes is refreshed whenever Lab_yfje
    ''' changes, including when Readbill fills it.
    ''' </summary>
    Private Sub Lab_yfje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_yfje.TextChanged

        txt_sfje_TextChanged(sender, e)


    End Sub



    ''' <summary>
    ''' Reloads the 企业资料 logo into PictureBox3 on every change of Chk_logo, whether it is checked or
    ''' unchecked. If the bytes can't become an image, the exception is swallowed and the previous
    ''' picture stays.
    ''' </summary>
    Private Sub Chk_logo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_logo.CheckedChanged

        Dim afterimage As Byte()
        Dim myrd As OleDbDataReader
        myrd = objdb.myrd("select top 1 logo from 企业资料")
        While myrd.Read = True
            Try
                afterimage = IIf(IsDBNull(myrd("logo")) = True, "", myrd("logo"))
                Dim afms As New MemoryStream(afterimage)

                PictureBox3.Image = Image.FromStream(afms)

            Catch ex As Exception
            End Try
        End While
        myrd.Close()
    End Sub

    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click, 设置规格是否参与运算.Click

        ' objint is set before ShowDialog, so the value is already in place when the dialog opens.
        Dim fr As New Frm_systemconfig
        fr.objint = "16"
        If fr.ShowDialog(Me) = DialogResult.OK Then
            Try

            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        ' Opens the application's folder through the shell.
        Process.Start(My.Application.Info.DirectoryPath)

    End Sub


    Private Sub Com_mb_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_mb.MouseClick
        ' Arms the preview for the next SelectedValueChanged. Text set from code, as in Readbill,
        ' does not arm it, so loading a bill shows no preview.
        objpic4show = True
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
        Me.PictureBox4.Visible = False
    End Sub

    Private Sub Com_mb_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com_mb.SelectedValueChanged
        Dim myrd As OleDbDataReader
        Dim afterimage As Byte()
        If objpic4show = True Then
            If Com_mb.Text.Trim <> "" Then
                PictureBox4.Visible = True
                PictureBox4.Visible = True
                ' Quotes in the template name are doubled so the name stays inside the SQL string
                ' literal.
                myrd = objdb.myrd("select 图象 from 收款收据模板 where 模板名称='" & Com_mb.Text.Trim.Replace("'", "''") & "'")
                While myrd.Read = True
                    '-------------------------------------------------------
                    Try
                        afterimage = IIf(IsDBNull(myrd("图象")) = True, "", myrd("图象"))
                        Dim afms As New MemoryStream(afterimage)

                        PictureBox4.Image = Image.FromStream(afms)

                    Catch ex As Exception
                    End Try
                    '------------------------------------------------------
                End While
                myrd.Close()
            Else
                PictureBox4.Visible = False
            End If
        End If

        '--------------------------------------------------------------------------
        ''--------增加单号生成规则
        Try
            ' A number from getMBNum replaces txt_djhm only for a new bill (objAddkd true) and
            ' only when it is not empty. A bill loaded by Readbill keeps its stored number.
            If Com_mb.Text.Trim <> "" Then
                Dim objret As String = ""
                objret = getMBNum()
                If objret <> "" And objAddkd Then
                    txt_djhm.Text = objret
                End If
            End If

        Catch ex As Exception

        End Try
        '--------------------------------------------------------------------------
        If Not objpic4show Then PictureBox4.Visible = False
        ' The flag is reset after every change, so one click allows at most one preview; the line
        ' before hides the preview when the change was not click-driven.
        objpic4show = False
    End Sub

    ''' <summary>
    ''' Clicking the preview dismisses it and disarms the flag.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        PictureBox4.Visible = False
        objpic4show = False

    End Sub
    ''' <summary>
    ''' Enables all four navigation buttons before anything else, so a button disabled at an end
    ''' works again after any later load; a blank argument does only this. The argument is a 收款收据 编号
    ''' placed unquoted into the SQL. Fields read without the IsDBNull guard, such as 单据号码 or 自定义1,
    ''' must be non-null, because Readbill has no Try and the error reaches its caller.
    ''' </summary>
    Private Sub Readbill(ByVal objbilltemp As String)
        ToolStripButton24.Enabled = True : ToolStripButton25.Enabled = True : ToolStripButton26.Enabled = True : ToolStripButton27.Enabled = True
        If objbilltemp.Trim <> "" Then
            Dim Da_re As OleDbDataReader
            Dim mysql As String
            objbill = objbilltemp.Trim '----当前单号
            ' Clearing objAddkd marks the form as showing a stored bill. After this, template
            ' changes don't renumber it, and ToolStripButton25 doesn't jump to the newest bill.
            objAddkd = False
            Me.Label15.Text = "当前单据:" & objbill.Trim

            Da_re = objdb.myrd("SELECT 编号, 模板名称, 单据号码, 单据日期, 付款类型, 付款人名称, 联系电话, 联系地址, 备注, 摘要, 会计, 出纳, 收款人, 经手人, 复核人, 记帐人, 金额, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5,联系人,送货方式,送货日期,应收金额,实收金额,找零金额,业务员,打印时间,收款状态  FROM 收款收据 WHERE (编号 = " & objbill.Trim & ")")

            ' objje keeps the stored 金额 so txt_je shows it at the end, even if filling the grid or
            ' rowcount changed the text box.
            Dim objje As Decimal = 0
            ' At most one header row matches the 编号; if none does, the controls keep their
            ' previous values.
            While Da_re.Read = True
                Com_mb.Text = Da_re("模板名称")
                txt_djhm.Text = Da_re("单据号码")
                开单日期DateTimePicker.Value = Da_re("单据日期")
                Com_fklx.Text = Da_re("付款类型")
                txt_fkrmc.Text = Da_re("付款人名称") '-----单位
                Txt_phone.Text = Da_re("联系电话")
                txt_address.Text = Da_re("联系地址")
                txt_remark.Text = Da_re("备注") '备注
                Com_zy.Text = Da_re("摘要")
                Com_kj.Text = Da_re("会计")
                Com_cn.Text = Da_re("出纳")
                Com_skr.Text = Da_re("收款人")
                Com_jsr.Text = Da_re("经手人")
                Com_fhr.Text = Da_re("复核人")
                Com_jzr.Text = Da_re("记帐人")
                objje = Da_re("金额")
                txt_je.Text = Da_re("金额")
                Txt_zdy1.Text = Da_re("自定义1")
                Txt_zdy2.Text = Da_re("自定义2")
                Txt_zdy3.Text = Da_re("自定义3")
                Txt_zdy4.Text = Da_re("自定义4")
                Txt_zdy5.Text = Da_re("自定义5")
                Txt_lxr.Text = IIf(IsDBNull(Da_re("联系人")) = True, "", Da_re("联系人"))
                Com_shfs.Text = IIf(IsDBNull(Da_re("送货方式")) = True, "", Da_re("送货方式"))
                Lab_yfje.Text = IIf(IsDBNull(Da_re("应收金额")) = True, "", Da_re("应收金额"))
                txt_sfje.Text = IIf(IsDBNull(Da_re("实收金额")) = True, "", Da_re("实收金额"))
                txt_zl.Text = IIf(IsDBNull(Da_re("找零金额")) = True, "", Da_re("找零金额"))
                ' A null 送货日期 shows the current date and time.
                dtp_shrq.Value = IIf(IsDBNull(Da_re("送货日期")) = True, Now, Da_re("送货日期"))
                Com_ywy.Text = IIf(IsDBNull(Da_re("业务员")) = True, "", Da_re("业务员"))
                ' Any non-empty 收款状态 counts as collected, and any non-empty 打印时间 counts as
                ' printed.
                Me.Label35.Text = If(IsDBNull(Da_re("收款状态")) = True OrElse Da_re("收款状态").ToString = "", "未收款", "已收款")
                Me.Label33.Text = If(IsDBNull(Da_re("打印时间")) = True OrElse Da_re("打印时间").ToString = "", "未打印", "已打印")
            End While
            Da_re.Close()
            '----------------------------------收据明细
            mysql = ""
            mysql = " SELECT 商品清单.编号, 商品清单.货号, 收据明细.条码, 商品清单.拼音编码, 商品清单.品名, "
            mysql &= "  收据明细.规格, 收据明细.单位, 商品清单.产地, 商品清单.类别, 收据明细.颜色,收据明细.让利,"
            mysql &= " 商品清单.尺寸, 收据明细.重量, 商品清单.保质期, 收据明细.批次, 商品清单.许可证,"
            mysql &= "   商品清单.执行标准, 商品清单.进货价, "
            mysql &= " 商品清单.销售价, 商品清单.最低售价,商品清单.最高售价,商品清单.含税售价,商品清单.会员价,  商品清单.自定义1,"
            mysql &= "  商品清单.自定义2, 商品清单.自定义3,"
            mysql &= " 商品清单.自定义4, 商品清单.自定义5, 商品清单.图像, 收据明细.平方数,收据明细.数量, 收据明细.总平方数,收据明细.单价,"
            mysql &= " 收据明细.金额, 收据明细.折扣, 收据明细.折后金额, 收据明细.备注, 收据明细.备注1, 收据明细.备注2, 收据明细.备注3, 收据明细.备注4,收据明细.加工单价, 收据明细.加工金额, 收据明细.税率, 收据明细.税额,收据明细.总金额, 收据明细.其它费用,"
            mysql &= "  收据明细.单据编号 , 收据明细.备注5, 收据明细.备注6, 收据明细.备注7, 收据明细.备注8, 收据明细.备注9,收据明细.备注10"
            mysql &= " FROM (商品清单 INNER JOIN"
            mysql &= "  收据明细 ON 商品清单.货号 = 收据明细.货号)"
            ' Because of the inner join on 货号, detail lines with no match in 商品清单 are not shown.
            ' Rows appear in 收据明细.编号 order.
            mysql &= "   where 单据编号=" & objbill & " order by 收据明细.编号"
            Da_re = objdb.myrd(mysql)
            ' The grid is emptied before filling, so lines from the previous bill never mix in.
            DataGridView5.Rows.Clear()
            While Da_re.Read = True
                ' The order of values must match the grid's column indexes, which
                ' DataGridView5_Click also relies on. For example, 品名 is index 1, 备注 is index 17
                ' and 条码 is the 23rd value, index 22.
                DataGridView5.Rows.Add(Da_re("货号"), Da_re("品名"), Da_re("规格"), Da_re("单位"), _
                                        Da_re("平方数"), Da_re("数量"), Da_re("总平方数"), _
                                        Da_re("单价"), Da_re("金额"), Da_re("加工单价"), Da_re("加工金额"), Da_re("其它费用"), _
                                           Da_re("税率"), Da_re("税额"), Da_re("总金额"), Da_re("折扣"), _
                          Da_re("折后金额"), Da_re("备注"), Da_re("备注1"), Da_re("备注2"), Da_re("备注3"), Da_re("备注4"), _
                          Da_re("条码"), Da_re("颜色"), Da_re("批次"), Da_re("重量"), Da_re("让利"), Da_re("备注5"), Da_re("备注6"), Da_re("备注7"), Da_re("备注8"), Da_re("备注9"), Da_re("备注10"))
            End While
            Da_re.Close()
            ' rowcount runs only after every detail row has been added.
            rowcount() '---合计行
            DataGridView1.Visible = False
            txt_remark.Visible = True
            Label26.Visible = True
            Label27.Visible = True
            Label31.Visible = True
            Label7.Visible = True
            txt_je.Text = objje

        End If
    End Sub

    ''' <summary>
    ''' Loads the highest 编号 after the 查询 permission check for DataStr.username. The button is then
    ''' disabled, after Readbill has enabled all four.
    ''' </summary>
    Private Sub ToolStripButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton27.Click
        Dim bill As String
        If objdb.CheckPopedom(DataStr.username, "查询") = False Then
            Exit Sub
        End If

        bill = objdb.ReturnValue("select top 1 编号 FROM 收款收据 order by 编号 desc")
        If bill <> "" Then
            Readbill(bill)
            ToolStripButton27.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same as the last-bill button, but ascending order gives the lowest 编号.
    ''' </summary>
    Private Sub ToolStripButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton24.Click
        Dim bill As String
        If objdb.CheckPopedom(DataStr.username, "查询") = False Then
            Exit Sub
        End If
        bill = objdb.ReturnValue("select top 1 编号 FROM 收款收据 order by 编号 ")
        If bill <> "" Then
            Readbill(bill)
            ToolStripButton24.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Steps back from objbill to the largest 编号 below it. With bills 5, 8 and 12 and 12 loaded, it
    ''' loads 8; with 5 loaded, ReturnValue gives "" and the message shows. Any exception, including
    ''' the permission check failing, is swallowed.
    ''' </summary>
    Private Sub ToolStripButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton25.Click
        Dim bill As String
        Try
            If objdb.CheckPopedom(DataStr.username, "查询") = False Then
                Exit Sub
            End If
            If objbill <> "" Then
                bill = objdb.ReturnValue("select top 1 max(编号) FROM 收款收据 Where 编号< " & objbill)
                If bill = "" Then
                    MsgBox("最前一张了！")
                Else

                    ''将信息赋值
                    Readbill(bill)
                End If
            End If
            ' If the form is still a new bill, for example with objbill empty, this opens the
            ' newest stored bill; after a successful Readbill, objAddkd is false and this line
            ' does nothing.
            If objAddkd Then Readbill(objdb.ReturnValue("select top 1 编号 FROM 收款收据 order by 编号 desc"))
        Catch ex As Exception

        End Try
    End Sub


End Class
