' Builds a customer receipt (收款单): it spreads an entered amount over a customer's open
' receivables, loads a saved receipt back for editing, and saves the header and its detail rows as
' one batch of SQL statements. CheckBox1_CheckedChanged and Tran both fill the shared objdt table
' behind DataGridView1. Tran also sets IsAddModify and TempModifyNum, so ToolStripButton7 then
' updates that receipt instead of inserting one under a new number. Every fill and the save
' recompute sum and the ToolStripLabel1/5/7 totals the same way, from grid column 5.
Imports System.Data.SqlClient
Partial Public Class 收款单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel1 and Lab_payState carry the receivable total from LinkLabel1_LinkClicked into Txt_金额
    ''' through Panel1_Paint.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lab_payState As System.Windows.Forms.Label


    ''' <summary>
    ''' The handler needs a customer number, a customer name and a nonzero amount. Unchecking the
    ''' box leaves the table and totals as they are, because only the Checked branch rebuilds them.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.Txt_providerNum.Text.Trim <> "" And Me.Txt_provider.Text.Trim <> "" Then
            If Me.Txt_金额.Text.Trim <> "" AndAlso CDbl(Me.Txt_金额.Text.Trim) <> 0 Then
                If Me.CheckBox1.Checked Then
                    objdt.Rows.Clear()
                    Dim sumamount As Decimal = 0
                    Dim _sql As String = ""
                    _sql = "  SELECT 应收款明细表.编号, 应收款明细表.生成应收日期, 应收款明细表.出库单号, "
                    _sql = _sql & "  应收款明细表.客户编号, 客户清单.名称, 应收款明细表.税价合计, "
                    _sql = _sql & " 应收款明细表.备注, 应收款明细表.已收金额, 应收款明细表.是否收清, "
                    _sql = _sql & "  应收款明细表.收款单号 FROM 应收款明细表 INNER JOIN"
                    _sql = _sql & " 客户清单 ON 应收款明细表.客户编号 = 客户清单.客户编号"
                    ' Only rows with 是否收清='0' for the current customer are read, and they are
                    ' allocated in the order the reader returns them.
                    objrd = objdb.myrd(_sql & " where 应收款明细表.是否收清='0'and 应收款明细表.客户编号='" & SqlText(Me.Txt_providerNum.Text.Trim) & "'")
                    Dim drow As DataRow
                    Dim temp As Decimal
                    While objrd.Read()
                        drow = objdt.NewRow()
                        ' Grid columns are: 0 出库单号, 1 生成应收日期, 2 税价合计, 3 已收金额, 4 outstanding (税价合计
                        ' minus 已收金额), and 5 the part of this receipt applied to that row.
                        drow(0) = objrd.GetValue(2)
                        drow(1) = objrd.GetValue(1)
                        drow(2) = objrd.GetValue(5)
                        drow(3) = objrd.GetValue(7)                    '//已收款
                        Dim x As Decimal = CDec(objrd.GetValue(5))
                        Dim y As Decimal = CDec(objrd.GetValue(7))
                        temp = x - y
                        drow(4) = temp
                        sumamount = sumamount + temp
                        ' Worked example: amount 100 and outstanding 30, 50, 40. The running sums
                        ' are 30 and 80, so those rows get their full outstanding. At the third
                        ' row the sum is 120 > 100, so it gets 100 - (120 - 40) = 20 and the loop
                        ' stops. When the sum hits the amount exactly, the loop stops after adding
                        ' that row.
                        If sumamount <= CDec(Me.Txt_金额.Text.Trim) Then
                            drow(5) = drow(4)
                            objdt.Rows.Add(drow)
                            If sumamount = CDec(Me.Txt_金额.Text.Trim) Then   '//正好刚好扣除，则返回
                                Exit While '//跳出循环
                            End If

                        Else
                            If sumamount > CDec(Me.Txt_金额.Text.Trim) Then  '//大于，则将该条出库单应收部分中扣除一部分 
                                ' The text of Txt_金额 goes straight into arithmetic with the
                                ' running sum, so this line relies on Visual Basic's implicit
                                ' conversion.
                                drow(5) = Me.Txt_金额.Text.Trim - (sumamount - drow(4))
                                objdt.Rows.Add(drow)
                                Exit While
                            End If 'End，大于的情况
                        End If ' End，当前欠款合计小于总的收款金额
                    End While
                    Me.DataGridView1.DataSource = objdt
                    DataGridView1.Refresh()
                    ' Columns 0 to 4 come from the database or are derived from it, so they are
                    ' locked. Only the allocation in column 5 and the columns after it stay
                    ' editable.
                    DataGridView1.Columns(0).ReadOnly = True
                    DataGridView1.Columns(1).ReadOnly = True
                    DataGridView1.Columns(2).ReadOnly = True
                    DataGridView1.Columns(3).ReadOnly = True
                    DataGridView1.Columns(4).ReadOnly = True

                    DataGridView1.Columns(4).DefaultCellStyle.ForeColor = Color.Green
                    DataGridView1.Columns(5).DefaultCellStyle.ForeColor = Color.Blue
                    ' sum totals column 5 across all grid rows and skips DBNull cells. It is the
                    ' amount the detail rows actually apply.
                    sum = 0
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1
                        If Not IsDBNull(DataGridView1.Rows(i).Cells(5).Value) Then
                            sum = sum + (DataGridView1.Rows(i).Cells(5).Value)
                        End If
                    Next
                    Me.ToolStripLabel1.Text = sum.ToString
                    ' ToolStripLabel7 is sum × 折扣 × 0.01, and ToolStripLabel5 is 实收金额 minus that.
                    ' Example: sum 200, 折扣 95 and 实收金额 250 give 190 and 60.
                    Me.ToolStripLabel5.Text = CDec(Me.Txt_实收金额.Text) - CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
                    Me.ToolStripLabel7.Text = CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
                End If ' End,checkbox选择了
            Else
                MsgBox("金额没有输入！")
            End If 'End,判断总金额是不是没有输入
        Else
            Me.CheckBox1.Checked = False
            MsgBox("没有选择客户！")
        End If

    End Sub
    ''' <summary>
    ''' Only the first 来往金额 row for the customer is used. If no row exists, the panel stays hidden
    ''' and nothing changes.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Me.Txt_providerNum.Text.Trim <> "" Then
            objrd = objdb.myrd("select 来往金额 FROM 应收款汇总  where 客户编号='" & SqlText(Me.Txt_providerNum.Text.Trim) & "'")
            If objrd.Read() Then
                Panel1.Visible = True
                Me.Lab_payState.Text = "应收金额：" & objrd.GetValue(0).ToString
            End If

        End If
    End Sub
    ''' <summary>
    ''' When Panel1 paints, it hides itself again and copies the shown amount, with the "应收金额："
    ''' prefix removed, into Txt_金额. So a click on the link ends up filling the amount field.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Paint
        Panel1.Visible = False
        Me.Txt_金额.Text = Me.Lab_payState.Text.ToString.Replace("应收金额：", "")
    End Sub
    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The steps run in this order: duplicate-name check, CheckData, build the header and detail
    ''' statements, run them together, then reset the grid and edit state only on success.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        '' 测试是否有相同品名的行
        If EstimateSame() Then
            MsgBox("一张单不能存在相同商品名！")
            Exit Sub
        End If
        '' END

        If CheckData() = False Then
            Exit Sub
        End If
        Dim arrList As New ArrayList
        Dim ischeck As String = ""
        ' ischeck is saved as 按单收款 and records whether the receipt was allocated against
        ' individual receivables.
        If Me.CheckBox1.Checked Then
            ischeck = "1"
        Else
            ischeck = "0"
        End If
        Dim num As String
        ' On the edit path, the header keeps its number TempModifyNum and 是否审核 goes back to '0'.
        ' The old detail rows are deleted so the grid's rows can be inserted again in their place.
        If IsAddModify Then
            num = TempModifyNum   '编号
            Dim sql As String = "UPDATE 收款单主表"
            sql += " SET 客户编号 ='" & SqlText(Me.Txt_providerNum.Text.Trim) & "', 金额 ='" & SqlText(Me.Txt_金额.Text.Trim) & "', 整单折扣 ='" & SqlText(Me.Txt_折扣.Text.Trim) & "', 实收金额 ='" & SqlText(Me.Txt_实收金额.Text.Trim) & "', 单据日期 ='" & Me.DateTimePicker1.Value & "', 备注 ='" & SqlText(Me.Txt_meno.Text) & "', 收款银行编号 ='" & SqlText(Me.com_bank.SelectedItem) & "', "
            sql += "收款类型 ='" & SqlText(Me.Com_type.SelectedItem) & "', 收款方式 ='" & SqlText(Me.Com_mode.SelectedItem) & "', 经手人编号 ='" & SqlText(Me.Tool_handler.Text) & "', 收款人编号 ='" & SqlText(Me.Com_Payer.SelectedItem) & "', 按单收款 ='" & ischeck & "', 是否审核 ='0' where 编号='" & SqlText(num) & "'"
            arrList.Add(sql) ' 添加主表修改语句
            arrList.Add("delete from 收款单明细表 where 收款单号='" & SqlText(num) & "'") '添加明细表数据删除语句

        Else    ' add 
            '动态拼接编号
            Dim rdid As SqlDataReader = objdb.myrd("SELECT MAX(CAST(REPLACE(编号, '收款单-', '') AS INT)) + 1 AS Expr1 FROM 收款单主表")
            ' A new number takes the largest numeric suffix after '收款单-' and adds 1. For example,
            ' 收款单-41 leads to 收款单-42. An empty table returns NULL and gives 收款单-1.
            If rdid.Read() Then
                If IsDBNull(rdid.GetValue(0)) Then
                    num = "收款单-" & 1                 '编号
                Else
                    num = "收款单-" & rdid.GetValue(0).ToString
                End If
            End If
            rdid.Close()
            '动态拼接编号
            Dim sql As String = "INSERT INTO 收款单主表(编号,客户编号, 金额, 整单折扣, 实收金额, 单据日期, 备注, 收款银行编号, 收款类型, 收款方式, 经手人编号, 收款人编号, 按单收款, 是否审核)VALUES"
            sql += "('" & SqlText(num) & "','" & SqlText(Me.Txt_providerNum.Text.Trim) & "' ,'" & SqlText(Me.Txt_金额.Text.Trim) & "'  ,'" & SqlText(Me.Txt_折扣.Text.Trim) & "'  , '" & SqlText(Me.Txt_实收金额.Text.Trim) & "' , '" & Me.DateTimePicker1.Value & "' ,'" & SqlText(Me.Txt_meno.Text.Trim) & "'  , '" & SqlText(Me.com_bank.SelectedItem.ToString) & "' ,'" & SqlText(Me.Com_type.SelectedItem) & "'  ,'" & SqlText(Me.Com_mode.SelectedItem) & "'  ,'" & SqlText(Me.Tool_handler.Text) & "'  , '" & SqlText(Me.Com_Payer.SelectedItem) & "' , " & ischeck & ",'0' )"
            arrList.Add(sql)
        End If '//修改还是添加

        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            '//对于空白行，将获取不到操作号，可依此判别
            If DataGridView1.Rows(i).Cells(0).Value IsNot Nothing And DataGridView1.Rows(i).Cells(5).Value IsNot Nothing And IsDBNull(DataGridView1.Rows(i).Cells(0).Value) = False And IsDBNull(DataGridView1.Rows(i).Cells(5).Value) = False Then
                ' Each detail row stores the receipt number, the 出库单号 from column 0, the allocated
                ' amount from column 5 and the 摘要 from column 6.
                arrList.Add("INSERT INTO 收款单明细表(收款单号, 出库单号, 收款金额, 摘要)VALUES ('" & SqlText(num) & "','" & SqlText(DataGridView1.Rows(i).Cells(0).Value.ToString.Trim) & "','" & SqlText(DataGridView1.Rows(i).Cells(5).Value.ToString.Trim) & "','" & SqlText(DataGridView1.Rows(i).Cells(6).Value.ToString.Trim) & "')")
            End If
        Next

        If IsAddModify Then   '//修改

        Else    '//新增

        End If
        ' All statements in arrList go to objdb.backTrans2 in one call. Its Boolean result alone
        ' decides between the success and failure message.
        If objdb.backTrans2(arrList) Then
            MsgBox("保存收款单成功！")
            DataStr.销售收款单单号 = num '//用于其他窗体获取单据
            Try

            Catch ex As Exception

            End Try

            ' After a save, the grid is emptied and sum is 0, so ToolStripLabel7 shows 0 and
            ' ToolStripLabel5 shows 实收金额. Clearing IsAddModify and TempModifyNum makes the next
            ' save insert a new receipt. The header fields are not cleared.
            objdt.Rows.Clear()
            sum = 0
            ToolStripLabel1.Text = sum.ToString
            Me.ToolStripLabel5.Text = CDec(Me.Txt_实收金额.Text) - CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
            Me.ToolStripLabel7.Text = CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
            Me.DataGridView1.DataSource = objdt
            DataGridView1.Refresh()
            Lab_alertMsg.Text = ""
            IsAddModify = False
            TempModifyNum = ""
        Else
            MsgBox("出错，保存收款单失败！")
        End If


    End Sub
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The form only closes here; unsaved grid changes are not checked.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        Me.Close()
    End Sub
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' 调转到此界面
    ''' </summary>
    Private Sub Tran()
        ' Tran loads the receipt named by DataStr.TranNum for editing. The caller must set that
        ' value first, and it is cleared at the end.
        Lab_alertMsg.Text = "当前的单据编号为: " & DataStr.TranNum
        TempModifyNum = DataStr.TranNum '//保存当前编号
        Dim _sql As String
        _sql = "   SELECT 收款单主表.编号, 收款单主表.客户编号, 客户清单.名称, 收款单主表.单据日期, "
        _sql = _sql & "  收款单主表.金额, 收款单主表.整单折扣, 收款单主表.实收金额, "
        _sql = _sql & "   收款单主表.收款银行编号, 收款单主表.收款类型, 收款单主表.收款方式, "
        _sql = _sql & "   收款单主表.经手人编号, 收款单主表.收款人编号, 收款单主表.按单收款, "
        _sql = _sql & "   收款单主表.是否审核,收款单主表.审核人,收款单主表.备注"
        _sql = _sql & " FROM 收款单主表 INNER JOIN"
        _sql = _sql & " 客户清单 ON 收款单主表.客户编号 = 客户清单.客户编号"
        ' Only the first matching header row is used, because the loop exits after one pass.
        objrd = objdb.myrd(_sql & " WHERE (收款单主表.编号 = '" & SqlText(DataStr.TranNum) & "')")
        While objrd.Read()
            Me.Txt_providerNum.Text = objrd.GetValue(1) '//客户编号
            Me.Txt_provider.Text = objrd.GetValue(2)    '//客户名称
            Me.DateTimePicker1.Value = objrd.GetValue(3)   '//单据日期
            Me.Txt_金额.Text = objrd.GetValue(4)
            Me.Txt_折扣.Text = objrd.GetValue(5)
            Me.Txt_实收金额.Text = objrd.GetValue(6)
            Me.com_bank.SelectedItem = objrd.GetValue(7)
            Me.Com_type.SelectedItem = objrd.GetValue(8)
            Me.Com_mode.SelectedItem = objrd.GetValue(9)
            Me.Tool_handler.Text = objrd.GetValue(10)
            Me.Com_Payer.SelectedItem = objrd.GetValue(11)
            ' An audited receipt (是否审核 read back as "True") disables ToolStripButton3, 4 and 7,
            ' including save. Otherwise all three are enabled again.
            If objrd.GetValue(13).ToString.Trim = "True" Then
                Me.Lab_alertMsg.Text = Me.Lab_alertMsg.Text + "  已审核，无法修改！"
                Me.ToolStripButton3.Enabled = False
                Me.ToolStripButton4.Enabled = False
                Me.ToolStripButton7.Enabled = False
            Else
                Me.ToolStripButton3.Enabled = True
                Me.ToolStripButton4.Enabled = True
                Me.ToolStripButton7.Enabled = True

            End If
            Me.Txt_meno.Text = objrd.GetValue(15)
            ' This assignment can raise CheckBox1_CheckedChanged, which may rebuild objdt with a
            ' fresh allocation. objdt.Clear below throws that away and loads the saved detail rows
            ' instead.
            Me.CheckBox1.Checked = objrd.GetValue(12)
            Exit While
        End While
        ' From here on, ToolStripButton7 updates this receipt instead of creating a new one.
        IsAddModify = True

        '//获取明细表数据
        Dim _sqlx As String = " SELECT 收款单明细表.编号, 收款单明细表.收款单号, 收款单明细表.出库单号, "
        _sqlx = _sqlx & " 收款单明细表.收款金额, 收款单明细表.摘要, 应收款明细表.生成应收日期, 应收款明细表.税价合计, 应收款明细表.已收金额"
        _sqlx = _sqlx & " FROM 收款单明细表 INNER JOIN"
        _sqlx = _sqlx & "  收款单主表 ON 收款单明细表.收款单号 = 收款单主表.编号 INNER JOIN"
        _sqlx = _sqlx & "  应收款明细表 ON 收款单明细表.出库单号 = 应收款明细表.出库单号"
        ' Detail rows are joined to 应收款明细表 by 出库单号 and limited to the customer just loaded.
        _sqlx = _sqlx & " WHERE (收款单明细表.收款单号 = '" & SqlText(DataStr.TranNum) & "') AND (应收款明细表.客户编号 = '" & SqlText(Me.Txt_providerNum.Text.Trim) & "')"
        objrd = objdb.myrd(_sqlx)
        objdt.Clear()
        While objrd.Read()
            Dim drow As DataRow
            drow = objdt.NewRow()
            drow(0) = objrd.GetValue(2)
            drow(1) = objrd.GetValue(5)     '//生成应收日期
            drow(2) = objrd.GetValue(6)     '//应收金额
            drow(3) = objrd.GetValue(7)     '//已收金额
            ' Column 5 shows the saved 收款金额, not a fresh allocation. Column 4 is recalculated from
            ' the current 税价合计 and 已收金额, so it can differ from the values at the time of saving.
            drow(5) = objrd.GetValue(3)     '//收款金额
            drow(6) = objrd.GetValue(4)     '//摘要
            Dim x As Decimal = CDec(objrd.GetValue(6))
            Dim y As Decimal = CDec(objrd.GetValue(7))
            Dim z As Decimal
            z = x - y
            drow(4) = z                    ' 未收金额
            objdt.Rows.Add(drow)

            Me.DataGridView1.DataSource = objdt
            Me.DataGridView1.Refresh()
        End While
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(2).ReadOnly = True
        DataGridView1.Columns(3).ReadOnly = True
        DataGridView1.Columns(4).ReadOnly = True

        DataGridView1.Columns(4).DefaultCellStyle.ForeColor = Color.Green
        DataGridView1.Columns(5).DefaultCellStyle.ForeColor = Color.Blue
        ' The totals are computed the same way as in CheckBox1_CheckedChanged, here from the
        ' reloaded allocations.
        sum = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not IsDBNull(DataGridView1.Rows(i).Cells(5).Value) Then
                sum = sum + (DataGridView1.Rows(i).Cells(5).Value)
            End If
        Next
        Me.ToolStripLabel1.Text = sum.ToString
        Me.ToolStripLabel5.Text = CDec(Me.Txt_实收金额.Text) - CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
        Me.ToolStripLabel7.Text = CDec(Convert.ToDouble(sum) * CDbl(Me.Txt_折扣.Text) * 0.01)

        DataStr.TranNum = ""   '//将全局变量赋值为空
    End Sub
End Class
