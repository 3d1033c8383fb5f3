Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    Dim isshow As Boolean

    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click
        txt_je_Click(sender, e)
    End Sub
    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt_je_Click(sender, e)
    End Sub
    Private Sub txt_fkrmc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fkrmc.DoubleClick
        txt_fkrmc.Text = ""
        txt_address.Text = ""
        Txt_phone.Text = ""
        Txt_lxr.Text = ""
    End Sub
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click

        Panel2.Visible = False
    End Sub
    Private Sub DataGridView3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        Try
            If Not DataGridView3.CurrentRow.Cells("单价").Value Is Nothing Then
                DataGridView5.CurrentRow.Cells("单价").Value = DataGridView3.CurrentRow.Cells("单价").Value.ToString
                Panel2.Visible = False
                Try
                    cellTranData()
                Catch ex As Exception
                    MsgBox("出错了！")
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView5.KeyUp
        Select Case e.KeyCode.ToString()
            Case "Return"

            Case "F1"
                txt_sfje_DoubleClick(sender, e)
                Button7_Click(sender, e)
            Case "F2"
                AddnewBill()
            Case Else

        End Select

    End Sub
    Private Sub DataGridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        Select Case e.KeyCode.ToString()
            Case "F1"
                txt_sfje_DoubleClick(sender, e)
                Button7_Click(sender, e)
            Case "F2"
                AddnewBill()
            Case Else

        End Select
    End Sub
    Private Sub DataGridView5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView5.DoubleClick

    End Sub
    Private Sub DataGridView5_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub
    Private Sub DataGridView5_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub DataGridView1_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub DataGridView2_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView2.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView2.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub DataGridView2_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView2.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub DataGridView3_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView3.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView3.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub DataGridView3_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView3.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub ToolStripButton50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton50.Click
        Dim frm As New Frm_KDimport
        frm.ShowDialog()
    End Sub

#Region "系统设置"

    Private Sub 塑料制品ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 塑料制品ToolStripMenuItem2.Click
        Try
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

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='0' where 表名='送货单' and 字段名='复核人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")
            '明细
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='120' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='件数',是否显示='1',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='装箱数',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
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
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='23',宽度='120' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='体积',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注5',是否显示='0',字段顺序='22',宽度='120' where 表名='送货单明细' and 字段名='备注5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注6',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注6'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注7',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注7'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注8',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注8'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注9',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注9'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注10',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注10'")


            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ChangeproductFilde()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub 单栏收据_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单栏收据.Click
        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='0' where 表名='送货单' and 字段名='送货日期'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='0' where 表名='送货单' and 字段名='复核人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='0' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='0' where 表名='送货单' and 字段名='送货方式'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='业务员',是否显示='0' where 表名='送货单' and 字段名='业务员'")

            ChangeColumn("送货单")

            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 34 & "")
            TranFrom()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub Com_show_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Com_show_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Com_show_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Public Sub selectPm(ByVal bh As String)
        Try
            If bh <> "" Then
                isshow = False
                selectint = bh
                ListBox1.Visible = False
                Dim sql As String = "1"
                sql = objdb.ReturnValue("select 项值 from 系统配置 where 编号=11")
                If sql = "1" Then
                    additem(False)
                    ToolStripButton2.Visible = False
                    If searcher <> "" Then
                        Try
                        Catch ex As Exception

                        End Try
                    End If
                Else

                End If
                searcher = ""
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            If ListBox1.Items.Count > 0 Then
                If DataGridView5.CurrentCell.ColumnIndex = 1 Then
                    If Not ListBox1.FocusedItem.Name.ToString = Nothing Then
                        selectPm(objdb.ReturnValue("select top 1 货号 from 商品清单 where 编号=" & ListBox1.FocusedItem.Name.ToString))
                        If (DataGridView5.RowCount - 1) = DataGridView5.CurrentCell.RowIndex Then
                            DataGridView5.CurrentCell = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("数量")
                            DataGridView5.BeginEdit(True)
                            SendKeys.Send("1")
                        Else
                            DataGridView5.CurrentCell = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("数量")
                            DataGridView5.BeginEdit(True)
                            SendKeys.Send("1")
                        End If

                    End If
                Else
                    DataGridView5.CurrentCell.Value = ListBox1.FocusedItem.Text
                    DataGridView5.BeginEdit(True)
                End If

                ListBox1.Visible = False
            End If
        Catch ex As Exception
            ListBox1.Visible = False
        End Try
    End Sub
    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        Dim key As Keys = e.KeyCode
        If key.ToString = "Return" Then
            ListBox1.Visible = True
            Try
                If ListBox1.Items.Count > 0 Then
                    If DataGridView5.CurrentCell.ColumnIndex = 1 Then
                        If Not ListBox1.FocusedItem.Name.ToString = Nothing Then
                            selectPm(objdb.ReturnValue("select top 1 货号 from 商品清单 where 编号=" & ListBox1.FocusedItem.Name.ToString))
                            If (DataGridView5.RowCount - 1) = DataGridView5.CurrentCell.RowIndex Then
                                DataGridView5.CurrentCell = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("数量")
                                DataGridView5.BeginEdit(True)
                                SendKeys.Send("1")
                            Else
                                DataGridView5.CurrentCell = DataGridView5.Rows(DataGridView5.CurrentCell.RowIndex).Cells("数量")
                                DataGridView5.BeginEdit(True)
                                SendKeys.Send("1")
                            End If
                        End If
                    Else
                        DataGridView5.CurrentCell.Value = ListBox1.FocusedItem.Text
                    End If
                    ListBox1.Visible = False
                End If
            Catch ex As Exception
                ListBox1.Visible = False
            End Try
            ListBox1.Visible = False
            e.SuppressKeyPress = False
        Else
        End If
    End Sub
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub ToolStripButton40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton40.Click
        If Not txt_fkrmc.Text.Trim() = "" Then
            Dim tform As New Frm_fp
            tform.gfdw = txt_fkrmc.Text.Trim()
            tform.dv = DataGridView5
            tform.Show()
        Else
            MessageBox.Show("客户名称或付款人不能为空！")
        End If

    End Sub
End Class
