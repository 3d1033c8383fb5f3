' Edits customer records in the 客户资料 table from a form of text boxes and combo boxes. A mapping
' table decides each input's caption and whether it is shown. The save path checks the record,
' then inserts or updates it. Other actions regenerate pinyin codes for selected grid rows, export
' the current query to a spreadsheet, and step first, previous, next or last by 客户编号. The code
' shares form state: SELECT4 holds the grid's query, objbill holds the 客户编号 being edited and
' objAddkd chooses add or update. After every successful write the grid is reloaded from SELECT4
' and ChangeColumn reapplies the column settings.
Imports System.Data.OleDb
Imports System.Diagnostics
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class Frm_sjrinfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a single-quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil and is written as 'O''Neil'. Numeric keys such as objbill are
    ''' concatenated without it, so they must already be plain numbers.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Reads each row of 自定义字段对应表 for the given table. Column 0 picks a label/input pair, column 1
    ''' becomes the label caption, and column 2 sets the visibility of both controls. A field name
    ''' that matches no case is ignored, and a field with no row keeps its current caption and
    ''' visibility. The function declares no return type and returns nothing.
    ''' </summary>
    Function ChangeColumn2(ByVal Table As String)
        ' The reader is opened outside the Try, so a failure inside myrd itself is not handled
        ' here and leaves nothing to close.
        Dim dr As OleDbDataReader = objDBOLE.myrd("select 字段名,转换后列名,是否显示 from 自定义字段对应表 where 表名='" & SqlText(Table) & "'")
        Try
            Do While dr.Read
                Select Case dr("字段名")
                    Case "客户编码"
                        Label27.Text = dr.GetValue(1)
                        ' Column 2 is assigned straight to Visible and relies on Visual Basic's
                        ' implicit conversion to Boolean; a value that cannot convert throws and
                        ' lands in the Catch.
                        Label27.Visible = dr.GetValue(2)
                        Txt_khbm.Visible = dr.GetValue(2)
                    Case "单位名称"
                        Label21.Text = dr.GetValue(1)
                        Label21.Visible = dr.GetValue(2)
                        T_s_dwmc.Visible = dr.GetValue(2)
                    Case "税号"
                        Label22.Text = dr.GetValue(1)
                        Label22.Visible = dr.GetValue(2)
                        Txt_sh.Visible = dr.GetValue(2)
                    Case "类别"
                        Label24.Text = dr.GetValue(1)
                        Label24.Visible = dr.GetValue(2)
                        Com_lb.Visible = dr.GetValue(2)
                    Case "客户等级"
                        Label26.Text = dr.GetValue(1)
                        Label26.Visible = dr.GetValue(2)
                        Com_khdj.Visible = dr.GetValue(2)
                    Case "折扣"
                        Label25.Text = dr.GetValue(1)
                        Label25.Visible = dr.GetValue(2)
                        Com_zk.Visible = dr.GetValue(2)
                    Case "姓名"
                        Label20.Text = dr.GetValue(1)
                        Label20.Visible = dr.GetValue(2)
                        T_s_name.Visible = dr.GetValue(2)
                    Case "省份"
                        Label19.Text = dr.GetValue(1)
                        Label19.Visible = dr.GetValue(2)
                        T_s_sh.Visible = dr.GetValue(2)
                    Case "县市"
                        Label18.Text = dr.GetValue(1)
                        Label18.Visible = dr.GetValue(2)
                        T_s_xs.Visible = dr.GetValue(2)
                    Case "区镇"
                        Label14.Text = dr.GetValue(1)
                        Label14.Visible = dr.GetValue(2)
                        T_s_qz.Visible = dr.GetValue(2)
                    Case "地址"
                        Label15.Text = dr.GetValue(1)
                        Label15.Visible = dr.GetValue(2)
                        T_s_address.Visible = dr.GetValue(2)
                    Case "手机"
                        Label17.Text = dr.GetValue(1)
                        Label17.Visible = dr.GetValue(2)
                        T_s_mobile.Visible = dr.GetValue(2)
                    Case "电话"
                        Label16.Text = dr.GetValue(1)
                        Label16.Visible = dr.GetValue(2)
                        T_s_phone.Visible = dr.GetValue(2)
                    Case "邮编"
                        Label12.Text = dr.GetValue(1)
                        Label12.Visible = dr.GetValue(2)
                        T_s_zip.Visible = dr.GetValue(2)
                    Case "国家"
                        Label13.Text = dr.GetValue(1)
                        Label13.Visible = dr.GetValue(2)
                        T_s_gj.Visible = dr.GetValue(2)
                    Case "旺旺ID"
                        Label5.Text = dr.GetValue(1)
                        Label5.Visible = dr.GetValue(2)
                        Txt_ww.Visible = dr.GetValue(2)
                    Case "电子邮件"
                        Label3.Text = dr.GetValue(1)
                        Label3.Visible = dr.GetValue(2)
                        Txt_mail.Visible = dr.GetValue(2)
                    Case "支付宝"
                        Label2.Text = dr.GetValue(1)
                        Label2.Visible = dr.GetValue(2)
                        Txt_zfb.Visible = dr.GetValue(2)
                    Case "qq"
                        Label1.Text = dr.GetValue(1)
                        Label1.Visible = dr.GetValue(2)
                        Txt_qq.Visible = dr.GetValue(2)
                    Case "拼音编码"
                        Label6.Text = dr.GetValue(1)
                        Label6.Visible = dr.GetValue(2)
                        Txt_pybm.Visible = dr.GetValue(2)
                    Case "备注"
                        Label23.Text = dr.GetValue(1)
                        Label23.Visible = dr.GetValue(2)
                        Txt_bz.Visible = dr.GetValue(2)
                    Case "自定义1"
                        Label10.Text = dr.GetValue(1)
                        Label10.Visible = dr.GetValue(2)
                        Txt_zdy1.Visible = dr.GetValue(2)
                        ' The first custom field also shows or hides PictureBox5, which opens the
                        ' custom-field editor, so hiding 自定义1 hides that button as well.
                        PictureBox5.Visible = dr.GetValue(2)
                    Case "自定义2"
                        Label9.Text = dr.GetValue(1)
                        Label9.Visible = dr.GetValue(2)
                        Txt_zdy2.Visible = dr.GetValue(2)
                    Case "自定义3"
                        Label8.Text = dr.GetValue(1)
                        Label8.Visible = dr.GetValue(2)
                        Txt_zdy3.Visible = dr.GetValue(2)
                    Case "自定义4"
                        Label11.Text = dr.GetValue(1)
                        Label11.Visible = dr.GetValue(2)
                        Txt_zdy4.Visible = dr.GetValue(2)
                    Case "自定义5"
                        Label7.Text = dr.GetValue(1)
                        Label7.Visible = dr.GetValue(2)
                        Txt_zdy5.Visible = dr.GetValue(2)
                End Select
            Loop
        Catch ex As Exception
            ' A failure stops the loop at the failing row, but captions and visibility already set
            ' by earlier rows stay applied.
            ErrorInfo.objex = ex
            ErrorInfo.ShowDialog()
        Finally
            ' Closes the reader whether the loop finished or failed, so the connection is not left
            ' with an open reader.
            dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Opens the custom-field editor for 客户资料 on the customer grid. Only when it returns OK are the
    ''' form captions (ChangeColumn2) and the grid columns (ChangeColumn) both re-read, so the
    ''' mapping edits show at once.
    ''' </summary>
    Private Sub PictureBox5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Dim dr As New Frm_zdy
        dr.tableStr = "客户资料"
        dr.dgv = DataGridView5
        If dr.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ChangeColumn2("客户资料")
            ChangeColumn("客户资料", DataGridView5)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes 拼音编码 from 单位名称 for every selected grid row after a Yes/No prompt; button value 4
    ''' is Yes/No.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        If (MsgBox("是否要更新拼音编码！", 4, "数据更新") = MsgBoxResult.Yes) Then
            Try
                ' The inner Catch reports ordinary failures; the outer Catch is reached only if
                ' that handler itself throws.
                Try
                    Dim mysql As New ArrayList
                    ' Walks the selection from last to first and queues one UPDATE per row. The
                    ' key comes from column 0 of each row and is concatenated unquoted, so that
                    ' column must hold the numeric 客户编号.
                    For i = DataGridView5.SelectedRows.Count - 1 To 0 Step -1
                        mysql.Add("update 客户资料 set 拼音编码='" & SqlText(databaseOle.PinYinGet(DataGridView5.SelectedRows(i).Cells("单位名称").Value.ToString)) & "' where 客户编号=" & DataGridView5.Item(0, DataGridView5.SelectedRows(i).Index).Value.ToString & "")
                    Next
                    ' All queued statements go to backTrans2 in one call, and its Boolean result
                    ' decides which message is shown.
                    If objDBOLE.backTrans2(mysql) = True Then
                        MsgBox("更新成功！")
                        '重新刷新数据
                        SELECT4 = "SELECT *  FROM 客户资料 order by 客户编号 desc"
                        DataGridView5.DataSource = objDBOLE.myds(SELECT4).Tables(0).DefaultView
                        ' Subtracts one from RowCount, which counts the blank new-row line when
                        ' the grid allows adding rows; for example, 10 records plus that line
                        ' shows 10.
                        ToolStripLabel8.Text = DataGridView5.RowCount - 1
                        ChangeColumn("客户资料", DataGridView5)
                    Else
                        MsgBox("更新失败！")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "错误提示！")
                End Try
            Catch ex As Exception
                MsgBox("更新出错，请检查数据！" & vbCr & ex.ToString)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ' Uses one fixed file name in the temp folder, so each export replaces the last one.
        Dim fileUrl As String = IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls")
        Try
            ' A failed delete is ignored, e.g. when the old file is still open; the export then
            ' fails and its message is shown instead.
            File.Delete(fileUrl)
        Catch ex As Exception
        End Try
        Try
            Dim ds As New DataSet
            ' Re-runs SELECT4, so the file matches the grid's current query as it stands in the
            ' database, not unsaved grid edits.
            ExprotXLS.ExportDataTableToExcel(objDBOLE.myds(SELECT4).Tables(0), fileUrl, "URL")
            ' Opens the file with whatever program is associated with .xls on this machine.
            System.Diagnostics.Process.Start(fileUrl)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Save button. When DataGridView1 is visible the click is handed to ToolStripButton8_Click.
    ''' Otherwise 客户编码 and 单位名称 must be non-blank after trimming, and objAddkd chooses between
    ''' insert and update.
    ''' </summary>
    Protected Overridable Sub ToolStripButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton28.Click
        Dim rdStr As String
        Dim rdStr1 As String
        If DataGridView1.Visible = False Then
            If Txt_khbm.Text.Trim = "" Then
                MsgBox("填写不完整,请检查客户编码！")
                Txt_khbm.Focus()
                Exit Sub
            End If
            If T_s_dwmc.Text.Trim = "" Then
                MsgBox("填写不完整,请检查单位名称！")
                T_s_dwmc.Focus()
                Exit Sub
            End If
            Dim str1 As String '是否拼音标记
            str1 = "0"
            If CheckBox1.Checked Then str1 = "1"
            If objAddkd = True Then
                ' In add mode both the trimmed code and the trimmed name must be unused by every
                ' existing record, so two separate lookups run before anything is written.
                If objDBOLE.ReturnValueIsBeing("SELECT *  FROM 客户资料 where 客户编码='" & SqlText(Txt_khbm.Text.Trim) & "'") Then
                    MsgBox("客户编码已存在,请检查客户编码！")
                    Txt_khbm.Focus()
                    Exit Sub
                End If

                If objDBOLE.ReturnValueIsBeing("SELECT *  FROM 客户资料 where 单位名称='" & SqlText(T_s_dwmc.Text.Trim()) & "'") Then
                    MsgBox("单位名称已存在,请检查单位名称！")
                    T_s_dwmc.Focus()
                    Exit Sub
                End If
                ' Values follow the column list position by position, so a new field has to be
                ' added to both lists at the same place. 客户编号 is not in the list, and blank inputs
                ' are stored as empty strings.
                rdStr = "INSERT INTO 客户资料(客户编码,单位名称, 姓名, 省份, 县市, 区镇, 地址, 手机, 电话, 邮编, 国家,旺旺ID,电子邮件,支付宝,qq,拼音编码,税号,类别,客户等级,折扣,备注, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5)VALUES ('" & SqlText(Txt_khbm.Text.Trim()) & "', '" & SqlText(T_s_dwmc.Text.Trim()) & "', '" & SqlText(T_s_name.Text.Trim()) & "','" & SqlText(T_s_sh.Text.Trim) & "', '" & SqlText(T_s_xs.Text.Trim) & "', " & "'" & SqlText(T_s_qz.Text.Trim) & "', '" & SqlText(T_s_address.Text.Trim()) & "', '" & SqlText(T_s_mobile.Text.Trim()) & "', " & "'" & SqlText(T_s_phone.Text.Trim()) & "', '" & SqlText(T_s_zip.Text.Trim()) & "', '" & SqlText(T_s_gj.Text.Trim()) & "', '" & SqlText(Txt_ww.Text.Trim()) & "', '" & SqlText(Txt_mail.Text.Trim()) & "', '" & SqlText(Txt_zfb.Text.Trim()) & "', '" & SqlText(Txt_qq.Text.Trim()) & "','" & SqlText(Txt_pybm.Text.Trim()) & "','" & SqlText(Txt_sh.Text.Trim()) & "','" & SqlText(Com_lb.Text.Trim()) & "','" & SqlText(Com_khdj.Text.Trim()) & "','" & SqlText(Com_zk.Text.Trim()) & "','" & SqlText(Txt_bz.Text.Trim()) & "', '" & SqlText(Txt_zdy1.Text.Trim()) & "', '" & SqlText(Txt_zdy2.Text.Trim()) & "', '" & SqlText(Txt_zdy3.Text.Trim()) & "', '" & SqlText(Txt_zdy4.Text.Trim()) & "', '" & SqlText(Txt_zdy5.Text.Trim()) & "')"

                ' mycmd's Boolean result decides the message; a failure exits before the tree
                ' rebuild below.
                If objDBOLE.mycmd(rdStr) Then
                    MsgBox("保存成功！")
                    SELECT4 = "SELECT *  FROM 客户资料 order by 客户编号 desc"
                    DataGridView5.DataSource = objDBOLE.myds(SELECT4).Tables(0).DefaultView
                    ToolStripLabel8.Text = DataGridView5.RowCount - 1
                    GetNum()
                    ChangeColumn("客户资料", DataGridView5)
                Else
                    MsgBox("保存失败 ！")
                    Exit Sub
                End If
            Else
                ' The update is keyed on the record held in objbill, so it can change 客户编码 and
                ' 单位名称 themselves. As in the add branch, a changed code or name may not already be
                ' used by another record; records that already share one can still be edited.
                If Txt_khbm.Text.Trim <> objDBOLE.ReturnValue("select 客户编码 from 客户资料 where 客户编号=" & objbill) AndAlso objDBOLE.ReturnValueIsBeing("SELECT *  FROM 客户资料 where 客户编码='" & SqlText(Txt_khbm.Text.Trim) & "' and 客户编号<>" & objbill) Then
                    MsgBox("客户编码已存在,请检查客户编码！")
                    Txt_khbm.Focus()
                    Exit Sub
                End If
                If T_s_dwmc.Text.Trim <> objDBOLE.ReturnValue("select 单位名称 from 客户资料 where 客户编号=" & objbill) AndAlso objDBOLE.ReturnValueIsBeing("SELECT *  FROM 客户资料 where 单位名称='" & SqlText(T_s_dwmc.Text.Trim()) & "' and 客户编号<>" & objbill) Then
                    MsgBox("单位名称已存在,请检查单位名称！")
                    T_s_dwmc.Focus()
                    Exit Sub
                End If
                ' Rewrites every field from the form for the row keyed by objbill. objbill is
                ' concatenated unquoted and must be a numeric 客户编号.
                rdStr1 = "update  客户资料 set 客户编码='" & SqlText(Txt_khbm.Text.Trim()) & "',税号='" & SqlText(Txt_sh.Text.Trim) & "',类别='" & SqlText(Com_lb.Text.Trim) & "',客户等级='" & SqlText(Com_khdj.Text.Trim) & "',折扣='" & SqlText(Com_zk.Text.Trim) & "',备注='" & SqlText(Txt_bz.Text.Trim) & "', 自定义1='" & SqlText(Txt_zdy1.Text.Trim) & "', 自定义2='" & SqlText(Txt_zdy2.Text.Trim) & "', 自定义3='" & SqlText(Txt_zdy3.Text.Trim) & "', 自定义4='" & SqlText(Txt_zdy4.Text.Trim) & "', 自定义5='" & SqlText(Txt_zdy5.Text.Trim) & "' ,拼音编码='" & SqlText(Txt_pybm.Text.Trim) & "',单位名称='" & SqlText(T_s_dwmc.Text.Trim()) & "', 姓名='" & SqlText(T_s_name.Text.Trim()) & "', 省份='" & SqlText(T_s_sh.Text.Trim) & "', 县市='" & SqlText(T_s_xs.Text.Trim) & "', 区镇='" & SqlText(T_s_qz.Text.Trim) & "', 地址='" & SqlText(T_s_address.Text.Trim()) & "', 手机='" & SqlText(T_s_mobile.Text.Trim()) & "', 电话='" & SqlText(T_s_phone.Text.Trim()) & "', 邮编= '" & SqlText(T_s_zip.Text.Trim()) & "', 国家='" & SqlText(T_s_gj.Text.Trim()) & "',旺旺ID='" & SqlText(Txt_ww.Text.Trim()) & "' ,qq='" & SqlText(Txt_qq.Text.Trim()) & "',电子邮件='" & SqlText(Txt_mail.Text.Trim()) & "',支付宝='" & SqlText(Txt_zfb.Text.Trim()) & "'  where 客户编号=" & objbill
                If objDBOLE.mycmd(rdStr1) Then
                    MsgBox("更新成功！")
                    SELECT4 = "SELECT *  FROM 客户资料 order by 客户编号 desc"
                    DataGridView5.DataSource = objDBOLE.myds(SELECT4).Tables(0).DefaultView
                    ToolStripLabel8.Text = DataGridView5.RowCount - 1

                    ' After the reload, gpsrow is given the grid, the key column and objbill so
                    ' the grid returns to the updated record.
                    objDBOLE.gpsrow(DataGridView5, "客户编号", objbill)
                    ChangeColumn("客户资料", DataGridView5)
                Else
                    MsgBox("更新失败 ！")
                    Exit Sub
                End If

            End If
            ' Reached only after a successful insert or update, because both failure branches exit
            ' first. It rebuilds the tree and reapplies the grid columns.
            CreateTree()
            ChangeColumn("客户资料", DataGridView5)
        Else
            ' In grid mode the same button runs the other save handler with the original sender
            ' and arguments.
            ToolStripButton8_Click(sender, e)
        End If
    End Sub

    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton29.Click
        Dim str As String

        ' The first record is the smallest 客户编号; these navigation lookups go through objDB rather
        ' than objDBOLE. An empty result means no record, so nothing loads and the button stays
        ' enabled.
        str = objDB.ReturnValue("select top 1 客户编号 FROM 客户资料 order by 客户编号 ")
        If str <> "" Then
            Readbill(str)
            ToolStripButton29.Enabled = False
        End If
    End Sub

    Private Sub ToolStripButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton30.Click
        '前一条
        If objbill <> "" Then
            ' Previous means the largest 客户编号 below the current one, e.g. current 15 with rows 10,
            ' 12 and 20 loads 12.
            Readbill(objDB.ReturnValue("select top 1 max(客户编号) FROM 客户资料 Where 客户编号< " & objbill))
        End If
        ' In add mode this jumps to the newest record. If objbill is also set, both loads run and
        ' this one is shown last.
        If objAddkd = True Then
            Readbill(objDB.ReturnValue("select top 1 客户编号 FROM 客户资料 order by 客户编号 desc"))
        End If

    End Sub

    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        '后一条
        If objbill <> "" Then
            ' Next means the smallest 客户编号 above the current one, e.g. current 12 with rows 10, 15
            ' and 20 loads 15.
            Readbill(objDB.ReturnValue("select top 1 min(客户编号) FROM 客户资料 Where 客户编号>" & objbill))
        End If
        ' Same add-mode fallback as the previous button: it loads the newest record and wins if
        ' objbill was also set.
        If objAddkd = True Then
            Readbill(objDB.ReturnValue("select top 1 客户编号 FROM 客户资料 order by 客户编号 desc"))
        End If

    End Sub

    Private Sub ToolStripButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton32.Click
        Dim str As String
        ' The last record is the largest 客户编号. The button is disabled only when a record was found
        ' and loaded.
        str = objDB.ReturnValue("select top 1 客户编号 FROM 客户资料 order by 客户编号 desc")
        If str <> "" Then
            Readbill(str)
            ToolStripButton32.Enabled = False
        End If
    End Sub
End Class
