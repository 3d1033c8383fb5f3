' Saves the product being edited on this form to the 商品清单 table, either as a new row or as an
' update of the row whose 编号 is objbill, with objAddkd choosing which. The picture in PictureBox1
' reaches the database as bytes. It is written to a file under upPic, read back, and bound as the
' 图像 parameter. OpenFileDialog1_FileOk is where a chosen image file is put into that picture box.
' After a save, DataGridView5 is reloaded from the table, and an update also rebuilds the
' drop-down lists from the stored values. ToolStripButton7_Click can first export a layout, then
' loads a chosen .xls file into DataGridView1 in place of DataGridView5.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.Drawing
Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending control: name,
    ''' unit, sale price 1, then an existing 货号 (only when adding). Single quotes in 货号 are doubled
    ''' before it is embedded in the lookup query, so A'1 becomes 'A''1' and stays one literal. An
    ''' update is not stopped by an existing 货号, so it may keep its own.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ToolStripButton28.Click
        Dim strZp As String
        Dim imgBytes() As Byte = Nothing
        Dim picPath As String

        If txt_pm.Text.Trim = "" Then
            MsgBox("品名没有填写！")
            txt_pm.Focus()
        ElseIf Com_单位.Text.Trim = "" Then
            MsgBox("单位没有填写！")
            Com_单位.Focus()
        ElseIf txt_zdsj.Text.Trim = "" Then
            MsgBox("销售价1没有填写！")
            txt_zdsj.Focus()
        ElseIf objdbole.ReturnValueIsBeing("SELECT 货号  FROM 商品清单 where 货号='" & txt_hh.Text.Trim.Replace("'", "''") & "'") And objAddkd Then
            MsgBox("该货号已存在，不能再保存！")
            txt_hh.Focus()
        Else
            ' The 是否赠品 flag is stored as the text "1" when the box is checked and "0" otherwise.
            strZp = "0"
            If Chk_shzp.Checked Then
                strZp = "1"
            Else
                strZp = CStr(0)
            End If

            Try
                ' The file name comes from the current time as a file time, so each save writes a
                ' new file in upPic. Any failure is swallowed and leaves imgBytes as Nothing: no
                ' image in PictureBox1, a missing upPic folder, or an unreadable file.
                picPath = Path.Combine(Application.StartupPath, "upPic", Now.ToFileTime.ToString & ".bmp")
                PictureBox1.Image.Save(picPath)
                Dim fs As New FileStream(picPath, FileMode.Open)
                ' The upper bound is length minus one, so a 1,000-byte file gives indexes 0 to
                ' 999, which the single Read call fills.
                imgBytes = New Byte(CInt(fs.Length - 1)) {}
                fs.Read(imgBytes, 0, CInt(fs.Length))
                fs.Close()
            Catch ex As Exception

            End Try

            If objAddkd Then
                Try
                    ' There are 40 columns and 40 placeholders: 29 "?", then :logo for 图像, then 10
                    ' more. OleDbCommand binds parameters by position, so the AddWithValue calls
                    ' below must follow this column order exactly. Adding or moving a column means
                    ' changing the list, the placeholders and the calls together.
                    Dim strSql As String = "INSERT INTO 商品清单"
                    strSql += " (期初库存,销售价, 含税售价,税率,折扣,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次, "
                    strSql += "  许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价, 自定义1, 自定义2, 自定义3, "
                    strSql += "  自定义4, 自定义5, 图像, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量, "
                    strSql += "  款号, 是否赠品, 品牌)"
                    strSql += "    VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,"
                    strSql += " ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,"
                    strSql += ":logo,?,?,?,?,?,?,?,?,?,?  )"

                    Dim connStr As String = objdbole.objstr
                    Using conn As New OleDbConnection(connStr)
                    conn.Open()
                    ' With no format arguments String.Format returns the text unchanged, provided
                    ' the SQL contains no braces; a brace would make it throw.
                    Dim sqlText As String = String.Format(strSql)
                    Dim cmd As New OleDbCommand(sqlText, conn)
                    ' Every value is passed as the raw text of its control, and conversion to the
                    ' column types is left to the provider. Text that does not fit a numeric
                    ' column fails the whole statement, which lands in the catch below.
                    cmd.Parameters.AddWithValue("?", Txt_qckc.Text)
                    cmd.Parameters.AddWithValue("?", Txt_ssj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_hssj.Text)
                    cmd.Parameters.AddWithValue("?", Com_sl.Text)
                    cmd.Parameters.AddWithValue("?", com_zk.Text)
                    cmd.Parameters.AddWithValue("?", txt_hh.Text)
                    cmd.Parameters.AddWithValue("?", txt_tm.Text)
                    cmd.Parameters.AddWithValue("?", txt_pybm.Text)
                    cmd.Parameters.AddWithValue("?", txt_pm.Text)
                    cmd.Parameters.AddWithValue("?", Com_规格.Text)
                    cmd.Parameters.AddWithValue("?", Com_单位.Text)
                    cmd.Parameters.AddWithValue("?", Com_产地.Text)
                    cmd.Parameters.AddWithValue("?", Com_类别.Text)
                    cmd.Parameters.AddWithValue("?", Com_颜色.Text)
                    cmd.Parameters.AddWithValue("?", txt_cc.Text)
                    cmd.Parameters.AddWithValue("?", txt_zl.Text)
                    cmd.Parameters.AddWithValue("?", txt_bzq.Text)
                    cmd.Parameters.AddWithValue("?", txt_pc.Text)
                    cmd.Parameters.AddWithValue("?", txt_xkz.Text)
                    cmd.Parameters.AddWithValue("?", txt_zxbz.Text)
                    cmd.Parameters.AddWithValue("?", txt_jhj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdsj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zgsj.Text)
                    cmd.Parameters.AddWithValue("?", txt_hyj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy1.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy2.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy3.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy4.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy5.Text)
                    ' imgBytes is Nothing whenever the picture could not be saved and read back
                    ' above.
                    If IsNothing(imgBytes) Then
                        cmd.Parameters.AddWithValue(":logo", 10)
                    Else
                        cmd.Parameters.AddWithValue(":logo", imgBytes)
                    End If
                    cmd.Parameters.AddWithValue("?", txt_bz.Text)
                    ' The shelf date goes in as text converted from the DateTimePicker value, so
                    ' its form follows the current culture's date format.
                    cmd.Parameters.AddWithValue("?", CStr(dtp_shsj.Value))
                    cmd.Parameters.AddWithValue("?", Txt_dj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_cf.Text)
                    cmd.Parameters.AddWithValue("?", Txt_sccj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kcwz.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kcsl.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kh.Text)
                    cmd.Parameters.AddWithValue("?", strZp)
                    cmd.Parameters.AddWithValue("?", txt_pp.Text)
                    ' The connection is opened for this one statement, and the Using block closes
                    ' it even when ExecuteNonQuery throws.
                    cmd.ExecuteNonQuery()
                    End Using
                    MsgBox("保存成功！")

                    ' The grid is reloaded in descending 货号 order, and the label shows its row
                    ' count minus one. A failure during this refresh reaches the same catch and
                    ' shows an error message, even though the row is already saved.
                    Dim strQuery As String = "SELECT *  FROM 商品清单 order by 货号 desc"
                    DataGridView5.DataSource = objdbole.myds(strQuery).Tables(0).DefaultView
                    ToolStripLabel8.Text = CStr(DataGridView5.RowCount - 1)
                    ToolStripButton16_Click(sender, e)
                Catch ex As Exception
                    MsgBox(ex.Message.ToString)
                    Exit Sub
                End Try
            Else
                Try
                    ' This has the same column and parameter layout as the insert: 40 values in
                    ' the same order, with :logo 30th. The row is chosen by objbill, which is
                    ' concatenated into the WHERE clause as-is rather than bound, so it must read
                    ' as a valid 编号 value.
                    Dim strSql As String = "update 商品清单 set 期初库存=?,销售价=?, 含税售价=?,税率=?,折扣=?,货号=?, 条码=?, 拼音编码=? , 品名=?, 规格=?, 单位=?, 产地=? , 类别=? , 颜色=?, 尺寸=?, 重量=?, 保质期=?, 批次=?, 许可证=? ,执行标准=? ,进货价=? ,最低售价=? ,最高售价=? ,会员价=? ,自定义1=? ,自定义2=? ,自定义3=? ,自定义4=? ,自定义5=?"
                    strSql = strSql & " ,图像=:logo, 备注=?, 上货时间=? , 等级=? , 成份=?, 生产厂家=?, 库存位置=?, 库存数量=?,款号=?, 是否赠品=?, 品牌=?   where 编号=" & objbill & ""

                    Dim connStr As String = objdbole.objstr
                    Using conn As New OleDbConnection(connStr)
                    conn.Open()
                    ' As in the insert, this passes the SQL through unchanged as long as it
                    ' contains no braces.
                    Dim sqlText As String = String.Format(strSql)
                    Dim cmd As New OleDbCommand(sqlText, conn)
                    cmd.Parameters.AddWithValue("?", Txt_qckc.Text)
                    cmd.Parameters.AddWithValue("?", Txt_ssj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_hssj.Text)
                    cmd.Parameters.AddWithValue("?", Com_sl.Text)
                    cmd.Parameters.AddWithValue("?", com_zk.Text)
                    cmd.Parameters.AddWithValue("?", txt_hh.Text)
                    cmd.Parameters.AddWithValue("?", txt_tm.Text)
                    cmd.Parameters.AddWithValue("?", txt_pybm.Text)
                    cmd.Parameters.AddWithValue("?", txt_pm.Text)
                    cmd.Parameters.AddWithValue("?", Com_规格.Text)
                    cmd.Parameters.AddWithValue("?", Com_单位.Text)
                    cmd.Parameters.AddWithValue("?", Com_产地.Text)
                    cmd.Parameters.AddWithValue("?", Com_类别.Text)
                    cmd.Parameters.AddWithValue("?", Com_颜色.Text)
                    cmd.Parameters.AddWithValue("?", txt_cc.Text)
                    cmd.Parameters.AddWithValue("?", txt_zl.Text)
                    cmd.Parameters.AddWithValue("?", txt_bzq.Text)
                    cmd.Parameters.AddWithValue("?", txt_pc.Text)
                    cmd.Parameters.AddWithValue("?", txt_xkz.Text)
                    cmd.Parameters.AddWithValue("?", txt_zxbz.Text)
                    cmd.Parameters.AddWithValue("?", txt_jhj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdsj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zgsj.Text)
                    cmd.Parameters.AddWithValue("?", txt_hyj.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy1.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy2.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy3.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy4.Text)
                    cmd.Parameters.AddWithValue("?", txt_zdy5.Text)
                    ' As in the insert, the number 10 is stored in 图像 when imgBytes is
                    ' Nothing.
                    cmd.Parameters.AddWithValue(":logo", If(imgBytes Is Nothing, CObj(10), CObj(imgBytes)))
                    cmd.Parameters.AddWithValue("?", txt_bz.Text)
                    cmd.Parameters.AddWithValue("?", CStr(dtp_shsj.Value))
                    cmd.Parameters.AddWithValue("?", Txt_dj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_cf.Text)
                    cmd.Parameters.AddWithValue("?", Txt_sccj.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kcwz.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kcsl.Text)
                    cmd.Parameters.AddWithValue("?", Txt_kh.Text)
                    cmd.Parameters.AddWithValue("?", strZp)
                    cmd.Parameters.AddWithValue("?", txt_pp.Text)
                    cmd.ExecuteNonQuery()
                    End Using
                    ' Reaching this line means the update ran. Errors in the grid reload below
                    ' still show a message, although the row is already changed.
                    MsgBox("更新成功！")

                    Dim strQuery As String = "SELECT *  FROM 商品清单 order by 货号 desc"
                    DataGridView5.DataSource = objdbole.myds(strQuery).Tables(0).DefaultView
                    ToolStripLabel8.Text = CStr(DataGridView5.RowCount - 1)
                    objdbole.gpsrow(DataGridView5, "编号", objbill)
                    Try
                        ' Each list is rebuilt from the table so values entered in this save show
                        ' up as choices. Each query groups by the field and keys it by MAX(编号),
                        ' giving one entry per distinct value. For example, rows 3 and 7 both with
                        ' 规格 "L" give one entry keyed 7. Failures here are ignored, so a list
                        ' problem does not turn a successful update into an error.
                        objdbole.CreatDrp(Com_规格, "select MAX(编号) AS 编号,规格 from 商品清单 group by 规格", "规格", "编号")
                        objdbole.CreatDrp(Com_类别, "select  MAX(编号) AS 编号,类别 from 商品清单 group by 类别", "类别", "编号")
                        objdbole.CreatDrp(Com_产地, "select  MAX(编号) AS 编号,产地 from 商品清单 group by 产地", "产地", "编号")
                        objdbole.CreatDrp(Com_单位, "select MAX(编号) AS 编号,单位 from 商品清单 group by 单位", "单位", "编号")
                        objdbole.CreatDrp(Com_颜色, "select  MAX(编号) AS 编号,颜色 from 商品清单 group by 颜色", "颜色", "编号")
                        objdbole.CreatDrp(txt_cc, "select  MAX(编号) AS 编号,尺寸 from 商品清单 group by 尺寸", "尺寸", "编号")
                        objdbole.CreatDrp(txt_bzq, "select  MAX(编号) AS 编号,保质期 from 商品清单 group by 保质期", "保质期", "编号")
                        objdbole.CreatDrp(txt_pm, "select  MAX(编号) AS 编号,品名 from 商品清单 group by 品名", "品名", "编号")
                        objdbole.CreatDrp(txt_pp, "select MAX(编号) AS 编号,品牌 from 商品清单 group by 品牌", "品牌", "编号")
                        objdbole.CreatDrp(Txt_dj, "select  MAX(编号) AS 编号,等级 from 商品清单 group by 等级", "等级", "编号")
                        objdbole.CreatDrp(txt_zl, "select  MAX(编号) AS 编号,重量 from 商品清单 group by 重量", "重量", "编号")
                        objdbole.CreatDrp(txt_pc, "select  MAX(编号) AS 编号,批次 from 商品清单 group by 批次", "批次", "编号")
                        objdbole.CreatDrp(Txt_sccj, "select MAX(编号) AS 编号,生产厂家 from 商品清单 group by 生产厂家", "生产厂家", "编号")
                        objdbole.CreatDrp(txt_xkz, "select  MAX(编号) AS 编号,许可证 from 商品清单 group by 许可证", "许可证", "编号")
                        objdbole.CreatDrp(txt_zxbz, "select  MAX(编号) AS 编号,执行标准 from 商品清单 group by 执行标准", "执行标准", "编号")
                        objdbole.CreatDrp(Txt_kh, "select  MAX(编号) AS 编号,款号 from 商品清单 group by 款号", "款号", "编号")
                        objdbole.CreatDrp(Txt_kcwz, "select MAX(编号) AS 编号,库存位置 from 商品清单 group by 库存位置", "库存位置", "编号")
                        objdbole.CreatDrp(Txt_cf, "select  MAX(编号) AS 编号,成份 from 商品清单 group by 成份", "成份", "编号")
                        objdbole.CreatDrp(txt_zdy1, "select  MAX(编号) AS 编号,自定义1 from 商品清单 group by 自定义1", "自定义1", "编号")
                        objdbole.CreatDrp(txt_zdy2, "select  MAX(编号) AS 编号,自定义2 from 商品清单 group by 自定义2", "自定义2", "编号")
                        objdbole.CreatDrp(txt_zdy3, "select  MAX(编号) AS 编号,自定义3 from 商品清单 group by 自定义3", "自定义3", "编号")
                        objdbole.CreatDrp(txt_zdy4, "select  MAX(编号) AS 编号,自定义4 from 商品清单 group by 自定义4", "自定义4", "编号")
                        objdbole.CreatDrp(txt_zdy5, "select  MAX(编号) AS 编号,自定义5 from 商品清单 group by 自定义5", "自定义5", "编号")
                        objdbole.CreatDrp(txt_bz, "select  MAX(编号) AS 编号,备注 from 商品清单 group by 备注", "备注", "编号")
                    Catch ex As Exception

                    End Try
                Catch ex As Exception
                    MsgBox(ex.Message.ToString)
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The image set here is what Button2_Click later saves and reads back as the 图像 bytes. If the
    ''' file is locked or is not an image, the error is shown and the picture box keeps its previous
    ''' image. A Bitmap built from a path keeps that file open while the image is in use.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Dim file As New FileStream(OpenFileDialog1.FileName.ToString, FileMode.Open)
            Dim imgReturn() As Byte = New Byte((file.Length - 1)) {}
            file.Read(imgReturn, 0, file.Length)
            file.Close()
            PictureBox1.Image = New Bitmap(OpenFileDialog1.FileName.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click in the product grid is forwarded to ToolStripButton13's click handler with
    ''' the same sender and arguments.
    ''' </summary>
    Private Sub DataGridView5_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView5.DoubleClick
        ToolStripButton13_Click(sender, e)
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Dim dtfrom As New DataTable
        Dim dtto As New DataTable
        Dim filepath As String
        filepath = ""
        Try
            ' On Yes, the 图像 and 编号 columns are hidden while ToolStripButton6_Click runs and shown
            ' again afterwards. If that call throws, the empty catch skips the re-show and leaves
            ' both columns hidden. Either answer goes on to the import below.
            If MessageBox.Show("是否要导出一个格式模板？请一定要按照格式填写，按 否 将选择文件导入数据。", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                DataGridView5.Columns("图像").Visible = False
                DataGridView5.Columns("编号").Visible = False
                ToolStripButton6_Click(sender, e)
                DataGridView5.Columns("图像").Visible = True
                DataGridView5.Columns("编号").Visible = True
            End If
        Catch ex As Exception

        End Try

        ' The grids are swapped before a file is chosen. Cancelling the dialog returns with
        ' DataGridView1 still shown and DataGridView5 hidden.
        DataGridView1.Visible = True
        DataGridView5.Visible = False
        dtfrom = New DataTable
        dtto = New DataTable
        filepath = ""
        Try


            Dim conn As OleDb.OleDbConnection = New OleDb.OleDbConnection
            Dim path As String = ""
            Dim open As OpenFileDialog = New OpenFileDialog()
            open.Title = "打开"
            open.Filter = ".xls|*.xls"
            open.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            If open.ShowDialog() = DialogResult.OK Then
                path = open.FileName
            End If
            ' An empty path means the dialog was cancelled or closed without a choice.
            If path = "" Then
                Return
            Else
                filepath = path
            End If
            ' The parsed file is only displayed in DataGridView1; nothing is written to 商品清单 here.
            ' A parse failure shows its message and leaves the grid as it was.
            DataGridView1.DataSource = objdbole.CSVToDataTable(filepath)
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            Exit Sub
        End Try


    End Sub
End Class
