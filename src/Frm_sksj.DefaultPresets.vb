' Menu handlers and one text handler on Frm_sksj that change how delivery notes are shown: column
' labels, visibility, order and width are stored as rows of 自定义字段对应表, and switches as rows of
' 系统配置. The two option handlers open Frm_systemconfig on item 28 or 29, reread the stored 项值 after
' OK, and rewrite the matching label rows. Item 28 also turns on a live calculation:
' Txt_zdy2_TextChanged writes a signed difference between Txt_zdy2 and txt_je into Txt_zdy3. The
' two preset handlers overwrite the 送货单 and 送货单明细 rows, set five config items to "0", and call
' ChangeColumn, ChangeColumn3, ChangeColumn5 and ChangeproductFilde so the grids are rebuilt from
' what was just written. All shown reads go through objdb.ReturnValue and all writes through
' objdb.mycmd.
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Combo that the tax preset fills with 含税 and 不含税 after it relabels the 业务员 field as 含税标.
    ''' </summary>
    Friend WithEvents Com_ywy As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Amount box whose value is subtracted from the paid box in both calculations below.
    ''' </summary>
    Friend WithEvents txt_je As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Opens the config dialog on item 28 and, only after OK, reads 项值 back from the database, so
    ''' the branch follows the stored value. When it is "1", the 送货单 fields 自定义2 and 自定义3 are
    ''' relabelled and shown, and Txt_zdy3 is recomputed at once so the open document matches. Any
    ''' exception, including one from the dialog, is swallowed by the outer Catch.
    ''' </summary>
    Private Sub 是否启用送货单已付金额未付金额运算ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 是否启用送货单已付金额未付金额运算ToolStripMenuItem.Click
        Dim FrmConfig As New Frm_systemconfig
        FrmConfig.objint = "28"
        Try
            If FrmConfig.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                If objdb.ReturnValue("select 项值 from 系统配置 where 编号=28") = "1" Then
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='已付金额',是否显示='1' where 表名='送货单' and 字段名='自定义2'")
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='未付金额',是否显示='1' where 表名='送货单' and 字段名='自定义3'")
                    Try
                        If Txt_zdy2.Text.Trim <> "" Then
                            If IsNumeric(Txt_zdy2.Text) = True Then
                                ' Txt_zdy2 and txt_je are subtracted as decimals, so paid 300 on
                                ' an amount of 500 gives -200 here. A txt_je that is not numeric
                                ' throws, and the empty Catch leaves Txt_zdy3 unchanged.
                                Txt_zdy3.Text = CDec(Txt_zdy2.Text) - CDec(txt_je.Text)
                            End If
                        Else
                            ' An empty paid box is filled with 0 and shows as "0", so the unpaid
                            ' value becomes the whole amount: with txt_je 500, 0 - 500 gives -500,
                            ' which the sign step turns into 500.
                            Txt_zdy2.Text = 0
                            If IsNumeric(Txt_zdy2.Text) = True Then
                                ' The two Text strings are subtracted directly here, so late
                                ' binding converts them to Double instead of Decimal as in the
                                ' branch above.
                                Txt_zdy3.Text = Txt_zdy2.Text - txt_je.Text
                            End If
                        End If
                        ' Flips the sign so the unpaid box reads amount minus paid. Paid 300 on
                        ' 500 gives -200, shown as 200. Paid 600 gives 100, shown as -100.
                        If Txt_zdy3.Text.Trim.ToString.Contains("-") = True Then
                            Txt_zdy3.Text = Txt_zdy3.Text.ToString.Replace("-", "")
                        Else
                            ' A result of exactly "0" is left alone, so no "-0" is produced. The
                            ' IsNumeric check stops a minus sign from being put in front of text
                            ' that is not a number.
                            If (Txt_zdy3.Text.Trim.ToString <> "0") And IsNumeric(Txt_zdy3.Text.Trim) = True Then
                                Txt_zdy3.Text = "-" & Txt_zdy3.Text.ToString
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                Else
                End If
                ' Runs after any OK, whether item 28 ended up "1" or not. When it is off, no
                ' 自定义字段对应表 rows are written here, and only the 送货单 columns are rebuilt.
                ChangeColumn("送货单")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the unpaid box on every change to the paid box, but only while item 28 reads "1".
    ''' That setting is read from the database on every keystroke. The subtraction and sign flip are
    ''' the same as in the menu handler above.
    ''' </summary>
    Private Sub Txt_zdy2_TextChanged(sender As Object, e As EventArgs) Handles Txt_zdy2.TextChanged
        Try
            If objdb.ReturnValue("select 项值 from 系统配置 where 编号=28") = "1" Then
                Try
                    If Txt_zdy2.Text.Trim <> "" Then
                        If IsNumeric(Txt_zdy2.Text) = True Then
                            ' Decimal keeps cents exact: paid 0.1 on an amount of 0.3 gives
                            ' exactly -0.2, which the sign step shows as 0.2.
                            Txt_zdy3.Text = CDec(Txt_zdy2.Text) - CDec(txt_je.Text)
                        Else
                            MsgBox("输入不是数字!")
                        End If
                    Else
                        ' Setting Text to "0" raises TextChanged again. The nested call takes the
                        ' numeric branch and leaves the flipped result, for example 500 when the
                        ' amount is 500. The outer call then recomputes -500 here and flips it to
                        ' 500 again, so the final text is the same.
                        Txt_zdy2.Text = 0
                        If IsNumeric(Txt_zdy2.Text) = True Then
                            Txt_zdy3.Text = Txt_zdy2.Text - txt_je.Text
                        End If
                    End If
                    If Txt_zdy3.Text.Trim.ToString.Contains("-") = True Then
                        Txt_zdy3.Text = Txt_zdy3.Text.ToString.Replace("-", "")
                    Else
                        If (Txt_zdy3.Text.Trim.ToString <> "0") And IsNumeric(Txt_zdy3.Text.Trim) = True Then
                            Txt_zdy3.Text = "-" & Txt_zdy3.Text.ToString
                        End If
                    End If
                Catch ex As Exception
                End Try

            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same dialog pattern for item 29. Here the dialog sits outside the Try, and the three refresh
    ''' calls run only after OK.
    ''' </summary>
    Private Sub 设置规格系数的运算ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置规格系数的运算ToolStripMenuItem.Click
        Dim FrmConfig As New Frm_systemconfig
        FrmConfig.objint = "29"
        If FrmConfig.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                If objdb.ReturnValue("select 项值 from 系统配置 where 编号=29") = "1" Then
                    ' With item 29 on, the 重量 field is shown under the label 系数 in both the
                    ' delivery detail grid and the product table.
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='系数',是否显示='1' where 表名='送货单明细' and 字段名='重量'")
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='系数',是否显示='1' where 表名='商品资料' and 字段名='重量'")

                Else
                    ' With item 29 off, the 重量 label comes back. The field is hidden in the detail
                    ' grid but stays visible in 商品资料.
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0' where 表名='送货单明细' and 字段名='重量'")
                    objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='1' where 表名='商品资料' and 字段名='重量'")

                End If
                ' The detail grids and the product list are refreshed, because 送货单明细 and 商品资料 rows
                ' were changed.
                ChangeColumn3("送货单明细")
                ChangeColumn5("送货单明细", DataGridView5)
                ChangeproductFilde()

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This writes the default labels, visibility, order and widths into 自定义字段对应表, one row per
    ''' update. An exception stops the remaining statements and its message is shown; the updates
    ''' already sent are not undone here.
    ''' </summary>
    Private Sub 系统默认ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统默认ToolStripMenuItem.Click
        Try

            ' Header labels match the field names except 单据日期, shown as 开单日期, and 付款人名称, shown as
            ' 客户名称.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")
            ' 复核人, 出纳 and 会计 are hidden in this preset. All other header fields except 自定义1 to 5
            ' are shown.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='0' where 表名='送货单' and 字段名='复核人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            ' Resetting 自定义2 and 自定义3 to their own names, hidden, replaces the 已付金额 and 未付金额
            ' labels that option 28 writes. Item 28 itself is not among the config items reset
            ' below.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='业务员',是否显示='1' where 表名='送货单' and 字段名='业务员'")




            ' For each detail column, 字段顺序 sets the position and 宽度 the width. The visible columns
            ' in order are 货号 0, 品名 2, 规格 3, 单位 7, 数量 9, 单价 10, 金额 12 and 备注 22. 品名 therefore
            ' comes before 规格, even though it is written after it.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='3',宽度='120' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='2',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            ' Matches the detail row that option 29 writes when it is off, and item 29 itself is
            ' set to "0" further down.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='0',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='金额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='13',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='14',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='15',宽度='80' where 表名='送货单明细' and 字段名='其它费用'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='0',字段顺序='18',宽度='80' where 表名='送货单明细' and 字段名='总金额'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='120' where 表名='送货单明细' and 字段名='备注'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")

            ' 备注5 to 备注10 reuse order values 22 to 26, which 备注 and 备注1 to 4 already hold. All of
            ' these columns are hidden.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注5',是否显示='0',字段顺序='22',宽度='120' where 表名='送货单明细' and 字段名='备注5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注6',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注6'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注7',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注7'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注8',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注8'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注9',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注9'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注10',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注10'")

            ' The grids are rebuilt only after every row above has been written, so each rebuild
            ' reads the complete preset.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")

            ' Items 16, 25, 26, 29 and 32 are set to "0". The number is joined into the SQL text,
            ' which gives "where 编号=16".
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' Runs after the config resets, so item 29 already reads "0" here. No 商品资料 row is
            ' written in this preset.
            ChangeproductFilde()
        Catch ex As Exception
            ' Only the first failure is reported. Rows written before it stay written, and the
            ' refresh calls after it do not run.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Second preset, in the same steps as the system default but with tax-invoice style labels.
    ''' Several fields are given new labels: 经手人 as 开票人, 业务员 as 含税标, 条码 as 税控码, 重量 as 政策标, 颜色 as
    ''' 零税率标, 批次 as 政策说明, 让利 as 扣除额. 复核人, 税率, 税额 and 总金额 are shown.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            ' Unlike the system default, 送货日期 and 送货方式 are hidden here.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='0' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开票人',是否显示='1' where 表名='送货单' and 字段名='经手人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='0' where 表名='送货单' and 字段名='送货方式'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")
            ' The 业务员 field is shown under the label 含税标, and Com_ywy is given matching choices
            ' just below.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='含税标',是否显示='1' where 表名='送货单' and 字段名='业务员'")

            ' Items are appended to whatever the combo already holds, once each.
            If Not Com_ywy.Items.Contains("含税") Then Com_ywy.Items.Add("含税") '添加
            If Not Com_ywy.Items.Contains("不含税") Then Com_ywy.Items.Add("不含税") '添加
            ' Sets the displayed choice to 不含税 each time this preset is applied.
            Com_ywy.Text = "不含税"
            ' The visible detail columns in order are 货号 0, 税控码 1, 品名 2, 规格 3, 单位 4, 数量 6, 单价 9,
            ' 金额 11, 税率 14, 税额 15, 扣除额 16, 总金额 17, 政策标 18, 零税率标 19, 政策说明 20 and 备注 32.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='100' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税控码',是否显示='1',字段顺序='1',宽度='140' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='3',宽度='100' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='2',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            ' 重量, 颜色 and 批次 are shown under new labels at orders 18 to 20, after 总金额.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='政策标',是否显示='1',字段顺序='18',宽度='100' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='零税率标',是否显示='1',字段顺序='19',宽度='100' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='政策说明',是否显示='1',字段顺序='20',宽度='100' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='金额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='13',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='其它费用'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='1',字段顺序='14',宽度='80' where 表名='送货单明细' and 字段名='税率'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='1',字段顺序='15',宽度='80' where 表名='送货单明细' and 字段名='税额'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='1',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='总金额'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            ' 扣除额 shares order 16 with 其它费用, which is hidden in this preset.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='扣除额',是否显示='1',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='让利'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")


            ' Order 32 puts 备注 after every other column written here.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='32',宽度='80' where 表名='送货单明细' and 字段名='备注'")


            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")

            ' 备注1 and 备注2 are written a second time. Because the updates run in sequence, these
            ' later values win: order 5 and 6, width 112, still hidden.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='5',宽度='112' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='6',宽度='112' where 表名='送货单明细' and 字段名='备注2'")



            ' 备注5 to 备注10 are not written in this preset, so they keep whatever values were there
            ' before. The grids are then rebuilt as in the system default.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' Resets the same five config items as the system default, before ChangeproductFilde
            ' runs.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ChangeproductFilde()

        Catch ex As Exception
            ' As in the system default, rows written before a failure are kept, and only the
            ' message is shown.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
