' Edits customer receipts (收款单): a header, plus detail lines that each pay against one outbound
' order number (出库单号). Load must run first, because it creates objdb and objdt and fills the combo
' boxes. The query button loads an existing receipt through 选择收款单, fills objdt from the stored
' detail joined to the receivable records, and sets IsAddModify. The save handler then rejects
' duplicate order numbers and validates with CheckData. It builds an UPDATE or INSERT batch and
' passes it to objdb.backTrans2, and on success clears the grid and returns to new-receipt mode.
Imports System.Data
Imports System.Data.SqlClient
Imports System
Partial Public Class 收款单
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Detail rows behind DataGridView1, addressed by index everywhere: 0 出库单号, 1 生成应收日期, 2 应收金额, 3
    ''' 已收金额, 4 未收金额, 5 收款金额, 6 摘要.
    ''' </summary>
    Dim objdt As DataTable
    ''' <summary>
    ''' Reader shared by Load and the query handler; each use closes it before the next myrd call.
    ''' </summary>
    Dim objrd As SqlDataReader
    Dim objdb As database
    ''' <summary>
    ''' Total of column 5 (收款金额) over the grid rows, shown in ToolStripLabel1 and used to work out
    ''' the discount labels.
    ''' </summary>
    Dim sum As Decimal


    ''' <summary>
    ''' True once an existing receipt is loaded; save then updates TempModifyNum and replaces its
    ''' details instead of inserting a new number. A successful save resets it to False.
    ''' </summary>
    Private IsAddModify As Boolean
    ''' <summary>
    ''' Number of the receipt being edited, used as the key of the UPDATE and DELETE in save and
    ''' cleared after a successful save.
    ''' </summary>
    Private TempModifyNum As String

    ''' <summary>
    ''' Txt_providerNum holds the customer number, which CheckData requires and save writes to 客户编号.
    ''' </summary>
    Friend WithEvents Txt_providerNum As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_provider As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' ToolStripButton3 runs save; the query handler enables or disables it, together with 4, 7, 11
    ''' and 12, from the loaded receipt's audit flag.
    ''' </summary>
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Lab_alertMsg As System.Windows.Forms.Label
    Friend WithEvents Txt_实收金额 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_折扣 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_金额 As System.Windows.Forms.TextBox
    Friend WithEvents com_bank As System.Windows.Forms.ComboBox
    Friend WithEvents Com_mode As System.Windows.Forms.ComboBox
    Friend WithEvents Com_type As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_meno As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Filled in Load with the current user name and saved as 经手人编号.
    ''' </summary>
    Friend WithEvents Tool_handler As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Com_Payer As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton


    ''' <summary>
    ''' 数据验证
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckData() As Boolean
        ' Moves focus off the grid first so that an edit in progress ends before the values are
        ' checked.
        Me.Txt_meno.Focus()
        ' Checks run in a fixed order, and the first failure shows its single message and returns
        ' False. The amount is only checked for being non-blank.
        If Me.Txt_金额.Text.Trim() <> "" Then
            If Me.Com_mode.SelectedItem IsNot Nothing Then
                If Me.Com_type.SelectedItem IsNot Nothing Then
                    If Me.Com_Payer.SelectedItem IsNot Nothing Then
                        If Me.DateTimePicker1.Value.ToString IsNot Nothing Then
                            If Me.Txt_providerNum.Text.Trim <> "" Then
                                ' An advance receipt (预收款) needs no detail lines, so validation
                                ' ends here.
                                If (Me.Com_type.SelectedItem.ToString.Trim = "预收款") Then
                                    Return True
                                ElseIf Me.DataGridView1.Rows.Count > 1 Then
                                    Dim bFlag As Boolean = True
                                    For index1 As Integer = 0 To Me.DataGridView1.Rows.Count - 2
                                        ' A row passes only when both 出库单号 (column 0) and 收款金额
                                        ' (column 5) are neither Nothing nor DBNull; And evaluates
                                        ' all four tests without short-circuiting.
                                        If Me.DataGridView1.Rows(index1).Cells(0).Value IsNot Nothing And Me.DataGridView1.Rows(index1).Cells(5).Value IsNot Nothing And Not IsDBNull(Me.DataGridView1.Rows(index1).Cells(0).Value) And Not IsDBNull(Me.DataGridView1.Rows(index1).Cells(5).Value) Then
                                        Else
                                            ' Only the first incomplete row is painted red before
                                            ' the loop stops, and the colour is not reset by later
                                            ' passes.
                                            Me.DataGridView1.Rows(index1).DefaultCellStyle.BackColor = Color.Red
                                            MsgBox("明细没有录入或录入不完整！")
                                            bFlag = False
                                            Exit For
                                        End If
                                    Next
                                    Return bFlag
                                Else
                                    MsgBox("明细没有录入或录入不完整！")
                                    Return False
                                End If
                            Else
                                MsgBox("客户编号不能为空！")
                                Return False
                            End If
                        Else
                            MsgBox("日期不能为空！")
                            Return False
                        End If
                    Else
                        MsgBox("收款人没有选择！")
                        Return False
                    End If
                Else
                    MsgBox("收款类型没有选择！")
                    Return False
                End If
            Else
                MsgBox("结算方式没有选择！")
                Return False
            End If
        Else
            MsgBox("金额没有输入！")
            Return False
        End If

    End Function

    Private Sub Txt_providerNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_providerNum.TextChanged

    End Sub

    ''' <summary>
    ''' 判断是否有明细存在出库单号相同的，出库单一张单据不能录入同一张出库单两次
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EstimateSame() As Boolean
        ' Compares every pair of rows on column 0 and returns True at the first equal pair with
        ' different indexes. For rows A, B, A, the pair (0, 2) matches. Pairs where either value
        ' is DBNull are skipped.
        For index1 As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            For index2 As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                If Not IsDBNull(Me.DataGridView1.Rows(index1).Cells(0).Value) And Not IsDBNull(Me.DataGridView1.Rows(index2).Cells(0).Value) Then
                    If (Me.DataGridView1.Rows(index1).Cells(0).Value = Me.DataGridView1.Rows(index2).Cells(0).Value) And (index1 <> index2) Then
                        Return True
                    End If
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' SQL 字符串转义
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SqlText(ByVal value As Object) As String
        ' Nothing and DBNull both become an empty string, so a missing value is saved as ''.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        ' Doubling each single quote keeps the text inside its quoted SQL literal, so O'Neil
        ' becomes O''Neil.
        Return value.ToString().Replace("'", "''")
    End Function


    ''' <summary>
    ''' 查询 按钮
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        ' objarray returns the chosen receipt's fields by position: 0 number, 1 customer number, 2
        ' customer name, 3 date, and so on up to 14, the audit flag.
        Dim selectSaleNum As New 选择收款单
        If (selectSaleNum.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Me.Lab_alertMsg.Text = "当前修改的单据编号为: " & selectSaleNum.objarray(0)
            Me.TempModifyNum = selectSaleNum.objarray(0)
            Me.Txt_providerNum.Text = selectSaleNum.objarray(1)
            Me.Txt_provider.Text = selectSaleNum.objarray(2)
            Me.DateTimePicker1.Value = selectSaleNum.objarray(3)
            Me.Txt_金额.Text = selectSaleNum.objarray(4)
            Me.Txt_折扣.Text = selectSaleNum.objarray(5)
            Me.Txt_实收金额.Text = selectSaleNum.objarray(6)
            Me.com_bank.SelectedItem = selectSaleNum.objarray(7)
            Me.Com_type.SelectedItem = selectSaleNum.objarray(8)
            Me.Com_mode.SelectedItem = selectSaleNum.objarray(9)
            Me.Tool_handler.Text = selectSaleNum.objarray(10)
            Me.Com_Payer.SelectedItem = selectSaleNum.objarray(11)

            Me.CheckBox1.Checked = selectSaleNum.objarray(12)
            Me.Txt_meno.Text = selectSaleNum.objarray(13)

            ' The audit flag is compared as the text "True". An audited receipt can only be
            ' un-audited or printed; otherwise save, delete and audit are enabled and the other
            ' two are disabled.
            If selectSaleNum.objarray(14).ToString.Trim = "True" Then
                Me.Lab_alertMsg.Text += "  已审核，无法修改！"
                Me.ToolStripButton3.Enabled = False '保存
                Me.ToolStripButton4.Enabled = False '删除
                Me.ToolStripButton7.Enabled = False '审核
                Me.ToolStripButton11.Enabled = True '取消审核
                Me.ToolStripButton12.Enabled = True '打印
            Else
                Me.ToolStripButton3.Enabled = True '保存
                Me.ToolStripButton4.Enabled = True '删除
                Me.ToolStripButton7.Enabled = True '审核
                Me.ToolStripButton11.Enabled = False '取消审核
                Me.ToolStripButton12.Enabled = False '打印
            End If

            ' Switches save into edit mode for TempModifyNum.
            Me.IsAddModify = True
            ''增加生成应收日期的显示
            Dim sqlstr As String
            ' Joins the detail to its header by receipt number and to the receivable detail by
            ' order number, limited to the same customer. This adds the receivable date, the
            ' tax-inclusive total and the amount already received.
            sqlstr = " SELECT 收款单明细表.编号, 收款单明细表.收款单号, 收款单明细表.出库单号, "
            sqlstr += " 收款单明细表.收款金额, 收款单明细表.摘要, 应收款明细表.生成应收日期, 应收款明细表.税价合计, 应收款明细表.已收金额"
            sqlstr += " FROM 收款单明细表 INNER JOIN"
            sqlstr += "  收款单主表 ON 收款单明细表.收款单号 = 收款单主表.编号 INNER JOIN"
            sqlstr += "  应收款明细表 ON 收款单明细表.出库单号 = 应收款明细表.出库单号"
            sqlstr += " WHERE (收款单明细表.收款单号 = '" + SqlText(selectSaleNum.objarray(0).ToString.Trim) + "') AND (应收款明细表.客户编号 = '" + SqlText(selectSaleNum.objarray(1).ToString.Trim) + "')"
            Me.objrd = Me.objdb.myrd(sqlstr)
            Me.DataGridView1.DataSource = Nothing
            Me.objdt.Clear()
            While Me.objrd.Read
                Dim row As DataRow
                row = Me.objdt.NewRow
                ' Reader columns map as 2→0, 5→1, 6→2, 7→3, 3→5 and 4→6, while column 4 is
                ' computed below.
                row(0) = Me.objrd.GetValue(2)
                row(1) = Me.objrd.GetValue(5)
                row(2) = Me.objrd.GetValue(6)
                row(3) = Me.objrd.GetValue(7)
                row(5) = Me.objrd.GetValue(3)
                row(6) = Me.objrd.GetValue(4)

                Dim decSum, decTotal, decShouk As Decimal
                ' 未收金额 is the total minus the amount already received: a total of 1000 with 300
                ' received gives 700.
                decTotal = CDec(Me.objrd.GetValue(6))
                decShouk = CDec(Me.objrd.GetValue(7))
                decSum = decTotal - decShouk
                row(4) = decSum
                Me.objdt.Rows.Add(row)
            End While
            Me.objrd.Close()
            Me.DataGridView1.DataSource = Me.objdt
            Me.DataGridView1.Refresh()
            ' Only 收款金额 and 摘要 stay editable; the order and receivable columns come from the
            ' database.
            Me.DataGridView1.Columns(0).ReadOnly = True
            Me.DataGridView1.Columns(1).ReadOnly = True
            Me.DataGridView1.Columns(2).ReadOnly = True
            Me.DataGridView1.Columns(3).ReadOnly = True
            Me.DataGridView1.Columns(4).ReadOnly = True
            Me.DataGridView1.Columns(4).DefaultCellStyle.ForeColor = Color.Green
            Me.DataGridView1.Columns(5).DefaultCellStyle.ForeColor = Color.Blue

            ' The total is rebuilt from all grid rows, skipping DBNull cells.
            Me.sum = 0
            For index As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                If Not IsDBNull(Me.DataGridView1.Rows(index).Cells(5).Value) Then
                    Me.sum += Me.DataGridView1.Rows(index).Cells(5).Value
                End If
            Next
            Me.ToolStripLabel1.Text = Me.sum.ToString
            ' 折扣 is used as a percentage of sum. With sum 500, 折扣 10 and 实收金额 450, the discount is
            ' 50, so ToolStripLabel5 shows 400 and ToolStripLabel7 shows 50. Both need numeric
            ' text in these boxes.
            Me.ToolStripLabel5.Text = CDec(Me.Txt_实收金额.Text) - CDec(Convert.ToDouble(Me.sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
            Me.ToolStripLabel7.Text = CDec(Convert.ToDouble(Me.sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
        End If
    End Sub

    ''' <summary>
    ''' 保存
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        ' Duplicate order numbers are rejected before CheckData runs, so no validation message
        ' appears in that case.
        If (EstimateSame() = True) Then
            MsgBox("一张单不能存在相同单号！")
            Exit Sub
        End If

        If Me.CheckData() Then
            Dim num As String  ''收款单号
            Dim objarr As New ArrayList
            Dim strSql As String
            Dim intCol As Integer
            Dim rd As SqlDataReader

            Dim strTempcheck As String
            strTempcheck = ""
            ' 按单收款 is stored as 1 or 0.
            If Me.CheckBox1.Checked Then
                strTempcheck = "1"
            Else
                strTempcheck = "0"
            End If

            If Me.IsAddModify Then ''修改
                num = Me.TempModifyNum

                ' Rewrites every header field and resets 是否审核 to '0'. The date is concatenated
                ' using DateTime's default text for the current culture.
                strSql = "UPDATE 收款单主表"
                strSql += " SET 客户编号 ='" & SqlText(Me.Txt_providerNum.Text.Trim()) & "', 金额 ='" & _
                SqlText(Me.Txt_金额.Text.Trim()) & "', 整单折扣 ='" & SqlText(Me.Txt_折扣.Text.Trim()) & "', 实收金额 ='" & _
                SqlText(Me.Txt_实收金额.Text.Trim()) & "', 单据日期 ='" & Me.DateTimePicker1.Value & "', 备注 ='" & _
                SqlText(Me.Txt_meno.Text) & "', 收款银行编号 ='" & SqlText(Me.com_bank.SelectedItem) & "', "

                strSql += "收款类型 ='" & SqlText(Me.Com_type.SelectedItem) & _
                "', 收款方式 ='" & SqlText(Me.Com_mode.SelectedItem) & _
                "', 经手人编号 ='" & SqlText(Me.Tool_handler.Text) & _
                "', 收款人编号 ='" & SqlText(Me.Com_Payer.SelectedItem) & "', 按单收款 ='" & _
                strTempcheck & "', 是否审核 ='0' where 编号='" & num & "'"

                objarr.Add(strSql)
                ' In edit mode the old detail rows are deleted in the same batch, and the loop
                ' below reinserts every complete grid row.
                objarr.Add("delete from 收款单明细表 where 收款单号='" & num & "'")
            Else '' 新增
                ' The new number strips the prefix, casts the rest to INT and adds one to the
                ' maximum. If 收款单-7 is the highest, the result is 收款单-8; with no rows MAX is NULL,
                ' giving 收款单-1. Every stored 编号 must cast to INT once the prefix is removed.
                rd = objdb.myrd("SELECT MAX(CAST(REPLACE(编号, '收款单-', '') AS INT)) + 1 AS Expr1 FROM 收款单主表")
                If rd.Read Then
                    If IsDBNull(rd.GetValue(0)) Then
                        num = "收款单-" + "1"
                    Else
                        num = "收款单-" + rd.GetValue(0).ToString  ''如果新增的话，则生成新的单号
                    End If
                End If
                rd.Close()


                ' 按单收款 is sent unquoted as 1 or 0, and 是否审核 starts as '0'.
                strSql = "INSERT INTO 收款单主表(编号,客户编号, 金额, 整单折扣, 实收金额, 单据日期, 备注, 收款银行编号, 收款类型, 收款方式, 经手人编号, 收款人编号, 按单收款, 是否审核)VALUES"
                strSql += "('" & num & "','" & SqlText(Me.Txt_providerNum.Text.Trim()) & "' ,'" & _
                SqlText(Me.Txt_金额.Text.Trim()) & "'  ,'" & SqlText(Me.Txt_折扣.Text.Trim()) & "'  , '" & _
                SqlText(Me.Txt_实收金额.Text.Trim()) & "' , '" & Me.DateTimePicker1.Value & "' ,'" & _
                SqlText(Me.Txt_meno.Text.Trim()) & "'  , '" & SqlText(Me.com_bank.SelectedItem) & "' ,'" & SqlText(Me.Com_type.SelectedItem) & "'  ,'" & _
                SqlText(Me.Com_mode.SelectedItem) & "'  ,'" & SqlText(Me.Tool_handler.Text) & "'  , '" & SqlText(Me.Com_Payer.SelectedItem) & "' , " & strTempcheck & ",'0' )"

                objarr.Add(strSql)
            End If

            ' Scans every row including the last; rows lacking an order number or amount are left
            ' out of the batch without a message.
            For intCol = 0 To Me.DataGridView1.Rows.Count - 1
                If Me.DataGridView1.Rows(intCol).Cells(0).Value IsNot Nothing And Me.DataGridView1.Rows(intCol).Cells(5).Value IsNot Nothing And Not IsDBNull(Me.DataGridView1.Rows(intCol).Cells(0).Value) And Not IsDBNull(Me.DataGridView1.Rows(intCol).Cells(5).Value) Then
                    objarr.Add("INSERT INTO 收款单明细表(收款单号, 出库单号, 收款金额, 摘要)VALUES ('" + num + "','" + SqlText(Me.DataGridView1.Rows(intCol).Cells(0).Value.ToString.Trim) + "','" + SqlText(Me.DataGridView1.Rows(intCol).Cells(5).Value.ToString.Trim) + "','" + SqlText(Me.DataGridView1.Rows(intCol).Cells(6).Value.ToString.Trim) + "')")
                Else
                    '给明细增行时，空行处保存时提示错误
                End If
            Next

            ' backTrans2 receives the header statement first, then the delete in edit mode, then
            ' the detail inserts, and its Boolean result picks the branch.
            If Me.objdb.backTrans2(objarr) Then
                MsgBox("保存收款单成功！")

                ' After success only the detail rows are cleared and the header boxes keep their
                ' text. With sum 0, ToolStripLabel5 equals 实收金额 and ToolStripLabel7 shows 0.
                Me.objdt.Rows.Clear() ''清除 DataGridView1的数据
                Me.sum = 0
                Me.ToolStripLabel1.Text = Me.sum.ToString ''清除 底部实时统计中记录总计的数据
                Me.ToolStripLabel5.Text = CDec(Me.Txt_实收金额.Text) - CDec(Convert.ToDouble(Me.sum) * CDbl(Me.Txt_折扣.Text) * 0.01) '如果存在折扣的话
                Me.ToolStripLabel7.Text = CDec(Convert.ToDouble(Me.sum) * CDbl(Me.Txt_折扣.Text) * 0.01)
                Me.DataGridView1.DataSource = Me.objdt
                Me.DataGridView1.Refresh()

                Me.Lab_alertMsg.Text = ""
                ' Back in new mode, so the next save inserts a freshly numbered receipt.
                Me.IsAddModify = False
                Me.TempModifyNum = ""

            Else
                MsgBox("出错，保存收款单失败！")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Makes the database and the detail table (出库单号, 生成应收日期, 应收金额, 已收金额, 未收金额, 收款金额, 摘要),
    ''' (bound to the grid by the code that fills it), fills the choices (银行, 收款类型, 结算方式, 收款人 from 系统用户) and opens DataStr.TranNum when one is set.
    ''' </summary>
    Private Sub 收款单_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Created before anything else, because every other handler uses objdb and objdt.
        objdb = New database
        objdt = New DataTable
        ' Columns added by name only get the String type, so amounts are held as text; the summing
        ' code relies on VB converting that text back to numbers.
        For Each c In {"出库单号", "生成应收日期", "应收金额", "已收金额", "未收金额", "收款金额", "摘要"}
            objdt.Columns.Add(c)
        Next
        ' Both lookups share one loop, and the query text decides whether results go to com_bank
        ' or Com_Payer.
        For Each t In {"select 银行名称 from 银行", "select 用户名 from 系统用户"}
            objrd = objdb.myrd(t)
            While objrd.Read()
                If t.Contains("银行") Then com_bank.Items.Add(objrd.GetValue(0).ToString) Else Com_Payer.Items.Add(objrd.GetValue(0).ToString)
            End While
            objrd.Close()
        Next
        ' Fixed choice lists; choosing 预收款 lets CheckData accept a receipt with no detail lines.
        Com_type.Items.AddRange({"应收款", "预收款"})
        Com_mode.Items.AddRange({"现金", "转帐", "支票", "汇款"})
        Tool_handler.Text = DataStr.username
        ispostback = True ' Txt_金额_TextChanged skips one change, the designer's initial text; this designer gives none
        If DataStr.TranNum <> "" Then Tran()
    End Sub

End Class
