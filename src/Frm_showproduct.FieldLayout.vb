' Shows and edits product details, and lets the user change which fields appear and what they are
' called, using the mapping table 自定义字段对应表. ChangeColumn(table) reads each field's caption and
' show flag and applies them to the labels and inputs of the detail panel. The toolbar handlers
' write to that same table, by saving the grid's column order and widths or hiding a column, and
' then call the overload of ChangeColumn that takes the grid so the new settings are read back.
' Other handlers regenerate pinyin codes for selected products and open the print form. All of
' them share the data helper objdbole and the grid DataGridView5.
Imports System.Data.OleDb
Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the captions and visibility stored for Table to the detail controls, row by row,
    ''' using column 1 (转换后列名) as label text and column 2 (是否显示) as the Visible flag for both the
    ''' label and its input. Fields with no row in the table keep whatever text and visibility they
    ''' already had. A field named more than once is set by each of its rows in turn, so the last
    ''' row read wins.
    ''' </summary>
    Function ChangeColumn(ByVal Table As String)
        Dim objread As OleDbDataReader
        ' Single quotes in Table are doubled, so a name like Bob's becomes 'Bob''s' and stays one
        ' SQL string literal. The reader is opened before the Try, so a failure here reaches the
        ' caller rather than ErrorInfo.
        objread = objdbole.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='" & Table.Replace("'", "''") & "'")
        Try
            While (objread.Read)
                ' The field names checked below are all distinct, so a row can match at most one
                ' block; rows with any other field name are read and ignored.
                If objread("字段名") = "自定义1" Then
                    自定义1Label.Text = objread.GetValue(1)
                    自定义1Label.Visible = objread.GetValue(2)
                    txt_zdy1.Visible = objread.GetValue(2)
                    ' The first custom field also decides whether GroupBox3, which holds the
                    ' custom fields, is shown.
                    GroupBox3.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "自定义2" Then
                    自定义2Label.Text = objread.GetValue(1)
                    自定义2Label.Visible = objread.GetValue(2)
                    txt_zdy2.Visible = objread.GetValue(2)

                End If
                If objread("字段名") = "自定义3" Then
                    自定义3Label.Text = objread.GetValue(1)
                    自定义3Label.Visible = objread.GetValue(2)
                    txt_zdy3.Visible = objread.GetValue(2)

                End If
                If objread("字段名") = "自定义4" Then
                    自定义4Label.Text = objread.GetValue(1)
                    自定义4Label.Visible = objread.GetValue(2)
                    txt_zdy4.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "自定义5" Then
                    自定义5Label.Text = objread.GetValue(1)
                    自定义5Label.Visible = objread.GetValue(2)
                    txt_zdy5.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "规格" Then
                    Lab_规格.Text = objread.GetValue(1)
                    Lab_规格.Visible = objread.GetValue(2)
                    Com_规格.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "成份" Then
                    Lab_成份.Text = objread.GetValue(1)
                    Lab_成份.Visible = objread.GetValue(2)
                    Txt_cf.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "库存位置" Then
                    Lab_库存位置.Text = objread.GetValue(1)
                    Lab_库存位置.Visible = objread.GetValue(2)
                    Txt_kcwz.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "类别" Then
                    Lab_类别.Text = objread.GetValue(1)
                    Lab_类别.Visible = objread.GetValue(2)
                    Com_类别.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "款号" Then
                    Lab_款号.Text = objread.GetValue(1)
                    Lab_款号.Visible = objread.GetValue(2)
                    Txt_kh.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "执行标准" Then
                    Lab_执行标准.Text = objread.GetValue(1)
                    Lab_执行标准.Visible = objread.GetValue(2)
                    txt_zxbz.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "许可证" Then
                    Lab_许可证.Text = objread.GetValue(1)
                    Lab_许可证.Visible = objread.GetValue(2)
                    txt_xkz.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "批次" Then
                    Lab_批次.Text = objread.GetValue(1)
                    Lab_批次.Visible = objread.GetValue(2)
                    txt_pc.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "生产厂家" Then
                    lab_生产厂家.Text = objread.GetValue(1)
                    lab_生产厂家.Visible = objread.GetValue(2)
                    Txt_sccj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "保质期" Then
                    Lab_保质期.Text = objread.GetValue(1)
                    Lab_保质期.Visible = objread.GetValue(2)
                    txt_bzq.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "等级" Then
                    Lab_等级.Text = objread.GetValue(1)
                    Lab_等级.Visible = objread.GetValue(2)
                    Txt_dj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "产地" Then
                    Lab_产地.Text = objread.GetValue(1)
                    Lab_产地.Visible = objread.GetValue(2)
                    Com_产地.Visible = objread.GetValue(2)
                End If


                If objread("字段名") = "重量" Then
                    Lab_重量.Text = objread.GetValue(1)
                    Lab_重量.Visible = objread.GetValue(2)
                    txt_zl.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "尺寸" Then
                    Lab_尺寸.Text = objread.GetValue(1)
                    Lab_尺寸.Visible = objread.GetValue(2)
                    txt_cc.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "颜色" Then
                    Lab_颜色.Text = objread.GetValue(1)
                    Lab_颜色.Visible = objread.GetValue(2)
                    Com_颜色.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "条码" Then
                    Lab_条码.Text = objread.GetValue(1)
                    Lab_条码.Visible = objread.GetValue(2)
                    txt_tm.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "品牌" Then
                    Lab_品牌.Text = objread.GetValue(1)
                    Lab_品牌.Visible = objread.GetValue(2)
                    txt_pp.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "品名" Then
                    ' From here on the captions go to generically named labels (Label4, Label1,
                    ' …), so each pairing of field name to label is fixed only by these blocks.
                    Label4.Text = objread.GetValue(1)
                    Label4.Visible = objread.GetValue(2)
                    txt_pm.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "货号" Then
                    Label1.Text = objread.GetValue(1)
                    Label1.Visible = objread.GetValue(2)
                    txt_hh.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "拼音编码" Then
                    Label7.Text = objread.GetValue(1)
                    Label7.Visible = objread.GetValue(2)
                    txt_pybm.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "单位" Then
                    Label8.Text = objread.GetValue(1)
                    Label8.Visible = objread.GetValue(2)
                    Com_单位.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "销售价" Then
                    Label9.Text = objread.GetValue(1)
                    Label9.Visible = objread.GetValue(2)
                    Txt_ssj.Visible = objread.GetValue(2)
                    ' The sale price setting also shows or hides GroupBox2 along with its own
                    ' label and box.
                    GroupBox2.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "最低售价" Then
                    Label11.Text = objread.GetValue(1)
                    Label11.Visible = objread.GetValue(2)
                    txt_zdsj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "最高售价" Then
                    Label15.Text = objread.GetValue(1)
                    Label15.Visible = objread.GetValue(2)
                    txt_zgsj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "进货价" Then
                    Label16.Text = objread.GetValue(1)
                    Label16.Visible = objread.GetValue(2)
                    txt_jhj.Visible = objread.GetValue(2)
                    ' Hiding the purchase price also hides PictureBox2, the button that opens the
                    ' system settings dialog.
                    PictureBox2.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "含税售价" Then
                    Label17.Text = objread.GetValue(1)
                    Label17.Visible = objread.GetValue(2)
                    Txt_hssj.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "会员价" Then
                    Label14.Text = objread.GetValue(1)
                    Label14.Visible = objread.GetValue(2)
                    txt_hyj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "折扣" Then
                    Label12.Text = objread.GetValue(1)
                    Label12.Visible = objread.GetValue(2)
                    com_zk.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "税率" Then
                    Label13.Text = objread.GetValue(1)
                    Label13.Visible = objread.GetValue(2)
                    Com_sl.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "期初库存" Then
                    Label18.Text = objread.GetValue(1)
                    Label18.Visible = objread.GetValue(2)
                    Txt_qckc.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "备注" Then
                    Label2.Text = objread.GetValue(1)
                    Label2.Visible = objread.GetValue(2)
                    txt_bz.Visible = objread.GetValue(2)
                End If

                If objread("字段名") = "库存数量" Then
                    Label3.Text = objread.GetValue(1)
                    Label3.Visible = objread.GetValue(2)
                    Txt_kcsl.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "上货时间" Then
                    Label6.Text = objread.GetValue(1)
                    Label6.Visible = objread.GetValue(2)
                    dtp_shsj.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "是否赠品" Then
                    ' The gift checkbox has no separate label here, so only its visibility is
                    ' taken from the row and the caption column is not used.
                    Chk_shzp.Visible = objread.GetValue(2)
                End If
                If objread("字段名") = "图像" Then
                    LinkLabel1.Visible = objread.GetValue(2)
                    ' The image row shows or hides both the picture and the link label beside it.
                    PictureBox1.Visible = objread.GetValue(2)
                End If

            End While
        Catch ex As Exception
            ' Rows already applied before an error keep their new state, and the rest of the rows
            ' are skipped.
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' Closing in Finally releases the reader whether the loop ends normally or through the
            ' error dialog.
            objread.Close()

        End Try

    End Function
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "商品资料"
        objfrm.dgv = Me.DataGridView5
        Dim reslut As System.Windows.Forms.DialogResult = objfrm.ShowDialog(Me)
        If reslut = Windows.Forms.DialogResult.OK Then
            ChangeColumn("商品资料")
            ChangeColumn("商品资料", Me.DataGridView5)

        Else
        End If
    End Sub
    ''' <summary>
    ''' Opens the system settings dialog with objint set to "2". Nothing on this form is reloaded
    ''' afterwards, whichever result the dialog returns.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        Dim objfrm As New Frm_systemconfig
        objfrm.objint = "2"
        Dim reslut As System.Windows.Forms.DialogResult = objfrm.ShowDialog(Me)
        If reslut = Windows.Forms.DialogResult.OK Then
        Else
        End If

    End Sub

    Private Sub Lab_保质期_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_保质期.Click

    End Sub

    ''' <summary>
    ''' Hands a query to the print form through Frm_printProduct.objcmdstr before showing it, so the
    ''' value must be set before Show.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        '打印东西
        Try
            ' A cell holding DBNull is not Nothing, so it takes this branch and its ToString gives
            ' an empty key (货号=''). Only a Nothing value prints the whole 商品清单 list. If no row is
            ' current, CurrentRow is Nothing and the error dialog in the Catch is shown instead.
            If Me.DataGridView5.CurrentRow.Cells("货号").Value IsNot Nothing Then
                Frm_printProduct.objcmdstr = "SELECT *  from 商品清单 where 货号='" + Me.DataGridView5.CurrentRow.Cells("货号").Value.ToString.Replace("'", "''") + "'"
            Else
                Frm_printProduct.objcmdstr = "SELECT *  from 商品清单"
            End If
            Frm_printProduct.Show()
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        End Try

    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' Confirms before rewriting the pinyin code of every selected product.
        If MsgBox("是否要更新拼音编码！", MsgBoxStyle.YesNo, "数据更新") = MsgBoxResult.Yes Then
            Try
                Try

                    Dim arr As New ArrayList

                    ' Builds one UPDATE per selected row, walking the selection from last to
                    ' first. Each statement stores PinYinGet of that row's 品名, with quotes
                    ' doubled. The row is matched by the value in grid column index 1, not by a
                    ' named column, so that column must stay the product number.
                    For i As Integer = Me.DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                        arr.Add("update 商品清单 set 拼音编码='" + databaseOle.PinYinGet(Me.DataGridView5.SelectedRows(i).Cells("品名").Value.ToString).Replace("'", "''") + "' where 货号='" + Me.DataGridView5.Item(1, Me.DataGridView5.SelectedRows(i).Index).Value.ToString.Replace("'", "''") + "'")
                    Next
                    ' The whole list goes to backTrans2 in one call, and its Boolean result alone
                    ' picks the message. With nothing selected the list is empty and the outcome
                    ' rests on backTrans2.
                    If Me.objdbole.backTrans2(arr) Then
                        MsgBox("更新成功！")
                        Dim productstr As String = "SELECT *  FROM 商品清单 order by 货号 desc"
                        ' After success the grid is rebound to a fresh query, sorted by 货号
                        ' descending, so the new codes show without reopening the form.
                        Me.DataGridView5.DataSource = objdbole.myds(productstr).Tables(0).DefaultView
                        ' The count label shows RowCount minus one, e.g. a grid reporting 21 rows
                        ' shows 20.
                        Me.ToolStripLabel8.Text = Me.DataGridView5.RowCount - 1
                    Else
                        MsgBox("更新失败！")
                    End If
                Catch ex As Exception
                    ' The inner handler catches errors from building and running the batch. The
                    ' outer Catch below only sees what escapes this handler.
                    MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")
                End Try

            Catch ex As Exception
                MsgBox("更新出错，请检查数据！" & vbCr & ex.ToString)
            Finally

            End Try
        End If
    End Sub

    Private Sub Txt_qckc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_qckc.Leave

    End Sub

    ''' <summary>
    ''' Opens the custom-field dialog for 商品资料 on this grid. Only an OK result re-reads the layout,
    ''' through the overload that also takes the grid.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Dim objfrm As New Frm_zdy
        objfrm.tableStr = "商品资料"
        objfrm.dgv = Me.DataGridView5
        Dim reslut As System.Windows.Forms.DialogResult = objfrm.ShowDialog(Me)
        If reslut = Windows.Forms.DialogResult.OK Then
            ChangeColumn("商品资料", Me.DataGridView5)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid's current on-screen column order and widths into the mapping table, one
    ''' UPDATE per column, matched by column Name and 表名='商品资料'.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        Try
            Dim arr As New ArrayList
            Dim i As Integer
            For i = 0 To Me.DataGridView5.Columns.Count - 1
                ' Numbers are written as quoted text. For example, a column 品名 dragged to display
                ' position 3 with width 120 gives 字段顺序='3',宽度='120' where 字段名='品名'.
                arr.Add("update 自定义字段对应表 set 字段顺序='" & Me.DataGridView5.Columns(i).DisplayIndex & "',宽度='" & Me.DataGridView5.Columns(i).Width.ToString & "'  where 字段名='" & Me.DataGridView5.Columns(i).Name & "' and 表名='商品资料'")
            Next
            ' The success message appears only when backTrans2 reports success.
            If objdbole.backTrans2(arr) Then
                MessageBox.Show("设置成功!")
            Else
                MessageBox.Show("设置失败!")
            End If
            ' The layout is re-read from the table whether or not saving worked, so the grid shows
            ' what is actually stored.
            ChangeColumn("商品资料", Me.DataGridView5)
        Catch ex As Exception
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a column header hides that column for good by setting its 是否显示 to '0' under
    ''' 商品资料, using the column's Name as the field name.
    ''' </summary>
    Private Sub DataGridView5_ColumnHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.ColumnHeaderMouseDoubleClick
        Dim objcmdstr As String = "update  自定义字段对应表 set 是否显示='0'   where  表名='商品资料' and 字段名='" + Me.DataGridView5.Columns(e.ColumnIndex).Name.ToString + "'"
        ' The grid is refreshed only when mycmd returns True; otherwise the column stays visible
        ' on screen.
        If objdbole.mycmd(objcmdstr) Then
            ChangeColumn("商品资料", Me.DataGridView5)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click

        Me.Close()
    End Sub

End Class
