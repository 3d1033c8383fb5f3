' Handles a product-entry form that searches the product table as the user types, prices the
' chosen item, computes its line figures and appends the line to DataGridView5. It can also insert
' a new product when the typed name is not in the table, and it previews template images while the
' user browses Com_mb. The field selectint carries the chosen product code: jxrow and the add
' button read it, and the add button clears it after appending. jxrow fills in the price and
' discount and then calls jxrow2, which recomputes every derived amount. The text-change handlers
' also call jxrow2.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tst_sl1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_dj As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_je As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_jgdj As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_jgje As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_qthy As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_sl As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_se As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_zje As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Tst_zk As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_zkje As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_bz1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_bz2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_bz3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_bz4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_dw As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tst_gg As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsl_bz As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tst_bz As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents 货号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 品名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 税率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 折扣 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 颜色 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 批次 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 重量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Shared database helper that supplies the readers, datasets, scalar lookups and connection
    ''' string used throughout the form.
    ''' </summary>
    Private objdb As New databaseOle
    ''' <summary>
    ''' Product code (货号) of the current selection; blank means nothing is chosen, and it is reset
    ''' to "" after each line is added.
    ''' </summary>
    Dim selectint As String '选择变量
    ''' <summary>
    ''' Gates the template preview; while False, highlighting items in Com_mb loads nothing.
    ''' </summary>
    Dim objpic4show As Boolean
    ''' <summary>
    ''' Owner-draws each Com_mb item; drawing the highlighted item in white also triggers the
    ''' preview load for that item's text.
    ''' </summary>
    Private Sub Com_mb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Com_mb.DrawItem
        Dim wcom As ComboBox = TryCast(sender, ComboBox)
        ' Index is negative when there is no item to paint, so returning avoids reading Items(-1).
        If e.Index < 0 Then Return
        Dim strText As String = wcom.Items(e.Index).ToString()
        Dim thisBrush As Brush = Brushes.Black

        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            ' Runs on every repaint of the highlighted item, so each one issues a database query.
            Com_mb_SelectedOverValueChanged(strText)
            thisBrush = Brushes.White
        End If
        e.DrawBackground()
        e.Graphics.DrawString(strText, wcom.Font, thisBrush, e.Bounds.X, e.Bounds.Y)
        e.DrawFocusRectangle()
    End Sub

    Private Sub Com_mb_SelectedOverValueChanged(ByVal text As String)


        If objpic4show Then
            If (text.Trim <> "") Then
                Me.PictureBox4.Visible = True
                Me.PictureBox4.Visible = True

                ' Quotes are doubled so the template name stays inside the SQL string literal.
                Dim ord As OleDbDataReader = objdb.myrd("select 图象 from 收款收据模板 where 模板名称='" & Replace(text.Trim, "'", "''") & "'")
                ' If several templates share a name, the last image read is the one left
                ' displayed.
                While ord.Read
                    Try
                        ' For a null column the empty string cannot become a Byte array, so the
                        ' catch below leaves the previous image showing.
                        Dim img As Byte() = IIf(IsDBNull(ord("图象")), "", ord("图象"))
                        Dim mstream As New MemoryStream(img)


                        Me.PictureBox4.Image = Image.FromStream(mstream)


                    Catch ex As Exception

                    End Try
                End While
                ord.Close()
            Else
                ' Blank item text hides the preview instead of querying.
                Me.PictureBox4.Visible = False
            End If
        End If
    End Sub
    Private Sub 票据张数TextBox_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs a substring search on every keystroke across code, barcode, pinyin code and name; for
    ''' example "ab" becomes like '%ab%' in all four columns.
    ''' </summary>
    Private Sub ToolStripComboBox4_TextChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox4.TextChanged
        Try

            Dim mysql As String = "select * from 商品清单 where 货号 like '%" & Replace(Me.ToolStripComboBox4.Text.ToString, "'", "''") & "%' or 条码 like '%" & Replace(Me.ToolStripComboBox4.Text.ToString, "'", "''") & "%' or 拼音编码 like '%" & Replace(Me.ToolStripComboBox4.Text.ToString, "'", "''") & "%' or 品名 like '%" & Replace(Me.ToolStripComboBox4.Text.ToString, "'", "''") & "%'"

            Me.DataGridView2.DataSource = objdb.myds(mysql).Tables(0).DefaultView
            ' Shown first, then corrected by the row count below.
            Panel1.Visible = True
            If Me.DataGridView2.RowCount > 1 Then
                Panel1.Visible = True
            Else
                ' With no more than one grid row, the result panel closes and the remark box and
                ' add button appear so a new product can be entered.
                Panel1.Visible = False
                Me.ToolStripButton2.Visible = True
                Me.Tsl_bz.Visible = True
                Me.Tst_bz.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the product whose code is in selectint, picks its price according to the setting read
    ''' from 系统配置, fills in price, amount and discount, and then recalculates through jxrow2.
    ''' </summary>
    Public Sub jxrow()
        Try
            Dim sql As String = "select * from 商品清单 where 货号 = '" & Replace(selectint, "'", "''") & "'"
            Using ord As OleDbDataReader = objdb.myrd(sql)
            Dim tempsj As String
            If ord.Read Then
                tempsj = ord("销售价")

                ' Setting 编号=2 chooses the price column: 1 sale, 2 minimum, 3 maximum, 4 member, 5
                ' tax-inclusive, 6 purchase; any other value keeps 销售价. Example: "4" with 会员价 12.5
                ' and quantity 2 gives price 12.5 and amount 25.
                Dim ret As String = objdb.ReturnValue("select 项值 from 系统配置 where 编号=2")
                If ret = "1" Then tempsj = ord("销售价")
                If ret = "2" Then tempsj = ord("最低售价")
                If ret = "3" Then tempsj = ord("最高售价")
                If ret = "4" Then tempsj = ord("会员价")
                If ret = "5" Then tempsj = ord("含税价")

                '进货价格
                If ret = "6" Then tempsj = ord("进货价")

                ' A null or non-numeric price throws here, and the catch leaves the boxes partly
                ' updated.
                Me.Tst_dj.Text = CDec(tempsj)
                Me.Tst_je.Text = (CDec(tempsj) * CDec(Me.Tst_sl1.Text))
                Me.Tst_zk.Text = CDec(ord("折扣"))


                Call jxrow2()
            End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the line in a fixed order, with tax rate and discount as percentages. Example:
    ''' price 10, quantity 3, processing price 2, other 4, rate 13, discount 90 gives amount 30,
    ''' processing amount 6, tax (30+6+4)*13/100 = 5.2, total 45.2, discounted 40.68.
    ''' </summary>
    Public Sub jxrow2()
        Try
            ' Any non-numeric box throws at its step, and the fields after it keep their old
            ' values.
            Me.Tst_je.Text = (CDec(Me.Tst_dj.Text) * CDec(Me.Tst_sl1.Text))
            Me.Tst_jgje.Text = CDec(Me.Tst_jgdj.Text) * CDec(Me.Tst_sl1.Text)
            Me.Tst_se.Text = (((CDec(Me.Tst_je.Text) + CDec(Me.Tst_jgje.Text)) + CDec(Me.Tst_qthy.Text)) * CDec(Me.Tst_sl.Text)) / 100
            Me.Tst_zje.Text = CDec(Me.Tst_je.Text) + CDec(Me.Tst_jgje.Text) + CDec(Me.Tst_qthy.Text) + CDec(Me.Tst_se.Text)
            ' Computed in Double rather than Decimal, unlike the steps above.
            Me.Tst_zkje.Text = CDbl(Me.Tst_zje.Text) * CDbl(Me.Tst_zk.Text) / 100
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox8_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripTextBox2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripTextBox2_TextChanged(sender As Object, e As EventArgs)

        ' IsNumeric rejects an empty box, so clearing the quantity shows the message rather than
        ' recalculating.
        If IsNumeric(Tst_sl1.Text) And Tst_sl1.Text.Trim <> "" Then
            Call jxrow2()
        Else
            MsgBox("输入不是数字 !")
        End If
    End Sub

    Private Sub ToolStripTextBox3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripTextBox3_TextChanged(sender As Object, e As EventArgs)

        ' Same validation as for quantity, applied to the unit price before recalculating.
        If IsNumeric(Me.Tst_dj.Text) And Tst_dj.Text.Trim <> "" Then
            Call jxrow2()
        Else
            MsgBox("输入不是数字 !")
        End If
    End Sub

    Private Sub ToolStripTextBox5_TextChanged(sender As Object, e As EventArgs)
        ' Recalculates without validation and relies on jxrow2 absorbing any conversion error.
        Call jxrow2()
    End Sub
    '写数据到表
    Public Function InsertMXbill(objstr2 As String) As Boolean
        ' Inserts a product row whose code is objstr2. The name and pinyin come from the search
        ' text, and the picture in PictureBox2 is stored as the image column. Returns False on any
        ' failure so the caller skips adding the line.
        Try
            Dim selectstr As String
            Dim buffer() As Byte
            Try
                Dim fileName As String
                ' The picture is saved to a bmp under upPic, named by the current file time, and
                ' then read back as bytes; if there is no image or the save fails, buffer stays
                ' Nothing.
                fileName = IO.Path.Combine(Application.StartupPath, "upPic", Now.ToFileTime().ToString() & ".bmp")
                Me.PictureBox2.Image.Save(fileName)
                Dim fileStream As FileStream
                fileStream = New FileStream(fileName, FileMode.Open)
                ' ReDim takes an upper bound, hence Length - 1 for a buffer of Length bytes.
                ReDim buffer(fileStream.Length - 1)
                fileStream.Read(buffer, 0, fileStream.Length)
                fileStream.Close()

            Catch ex As Exception

            End Try
            Dim objstr1 As String
            objstr1 = objstr2
            Dim objpy3 As String = databaseOle.PinYinGet(Me.ToolStripComboBox4.Text) '获取拼音
            Dim objpm3 As String = Me.ToolStripComboBox4.Text.Trim
            selectstr = "INSERT INTO 商品清单"
            selectstr += " (销售价, 含税售价,税率,折扣,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次, "
            selectstr += "  许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价, 自定义1, 自定义2, 自定义3, "
            selectstr += "  自定义4, 自定义5, 图像, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量, "
            selectstr += "  款号, 是否赠品, 品牌)"
            ' Tst_dj fills 销售价 and 含税售价 here and 进货价, 最低售价, 最高售价 and 会员价 on the next line. Tst_sl
            ' goes to 税率, Tst_zk to 折扣, and 条码 is left blank.
            selectstr += "    VALUES('" + Me.Tst_dj.Text + "','" + Me.Tst_dj.Text + "','" & Me.Tst_sl.Text & "' ,'" & Replace(Me.Tst_zk.Text, "'", "''") & "','" & Replace(objstr1.ToString, "'", "''") & "','' ,'" + Replace(objpy3, "'", "''") + "' ,'" + Replace(objpm3, "'", "''") + "' ,'" + Replace(Me.Tst_gg.Text.Trim, "'", "''") + "' ,'" + Replace(Me.Tst_dw.Text, "'", "''") + "' ,'' ,'' ,"
            selectstr += " '' ,'' ,'' ,'' ,'' ,'' ,'' ,'" + Me.Tst_dj.Text + "' ,'" + Me.Tst_dj.Text + "' ,'" + Me.Tst_dj.Text + "' ,'" + Me.Tst_dj.Text + "' ,'' ,'' ,'' ,'' ,'' ,"
            ' The single parameter added below binds to this image placeholder by position. After
            ' the remark and today's short date come six blanks, '0' for 是否赠品 and a blank 品牌.
            selectstr += ":logo,'" + Replace(Me.Tst_bz.Text, "'", "''") + "' ,'" + Now.ToShortDateString + "' ,'' ,'' ,'' ,'' ,'' ,'' ,'0' ,''  )"

            ' A dedicated connection is opened for the insert and disposed with its command.
            Dim objstr As String = objdb.objstr
            Using conn As New OleDbConnection(objstr)
            conn.Open()
            Using cmd As New OleDbCommand(selectstr, conn)

            ' Without picture bytes, the number 10 is bound to the image column instead.
            If IsNothing(buffer) Then
                cmd.Parameters.AddWithValue(":logo", 10)
            Else
                cmd.Parameters.AddWithValue(":logo", buffer)
            End If
            cmd.ExecuteNonQuery()
            End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds the current input as a grid line. Every numeric box must convert to Decimal or the
    ''' outer catch ends the click silently. Descriptive fields come from the product found by
    ''' selectint. When no product is found, the typed name can be added as a new product first.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim dj As Decimal = 0
            Dim je As Decimal = 0
            Dim jgdj As Decimal = 0
            Dim jgje As Decimal = 0
            Dim qthj As Decimal = 0
            Dim sl As Decimal = 0
            Dim se As Decimal = 0
            Dim zje As Decimal = 0
            Dim zk As Decimal = 0
            Dim zkje As Decimal = 0
            Dim xcrq As String
            Dim pm As String
            Dim gg As String
            Dim dw As String
            Dim dm As String
            Dim ys As String
            Dim ph As String
            Dim bzq As String
            ' The default 1 is immediately replaced by the box value.
            Dim sl1 As Decimal = 1
            sl1 = CDec(Tst_sl1.Text)
            dj = CDec(Tst_dj.Text)
            je = CDec(Tst_je.Text)
            zk = CDec(Tst_zk.Text)
            zkje = CDec(Tst_zkje.Text)
            xcrq = Tst_bz.Text
            gg = Tst_gg.Text
            jgje = CDec(Tst_jgje.Text)
            jgdj = CDec(Tst_jgdj.Text)
            qthj = CDec(Tst_qthy.Text)
            sl = CDec(Tst_sl.Text)
            se = CDec(Tst_se.Text)
            zje = CDec(Tst_zje.Text)
            Try
                ' Looks up the selected code to copy its name, unit, barcode, colour, batch and
                ' weight; null columns become "".
                Using ord As OleDbDataReader = objdb.myrd("select * from 商品清单 where 货号 = '" & Replace(Me.selectint, "'", "''") & "'")
                If ord.Read Then
                    pm = IIf(IsDBNull(ord("品名")), "", ord("品名"))
                    dw = IIf(IsDBNull(ord("单位")), "", ord("单位"))
                    dm = IIf(IsDBNull(ord("条码")), "", ord("条码"))
                    ys = IIf(IsDBNull(ord("颜色")), "", ord("颜色"))
                    ph = IIf(IsDBNull(ord("批次")), "", ord("批次"))
                    bzq = IIf(IsDBNull(ord("重量")), "", ord("重量"))
                Else
                    Me.ToolStripComboBox4.Focus()
                    ' The offer to create a product applies only when the search text is non-blank
                    ' and no product already has that exact name; otherwise the user is told to
                    ' pick from the list.
                    If ((Me.ToolStripComboBox4.Text.Trim <> "") And (Not objdb.ReturnValueIsBeing("SELECT 品名  FROM 商品清单 where 品名='" & Replace(Me.ToolStripComboBox4.Text.Trim, "'", "''") & "'"))) Then
                        If MessageBox.Show("此商品不存在商品基础资料中，你是否增加呢?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            ' Unit, price and tax rate must be present, and price and rate must be
                            ' numeric, before GetNum's code is used for the insert.
                            If Tst_dw.Text.Trim = "" Then MsgBox("单位没有填写！增加失败") : Exit Sub
                            If Me.Tst_dj.Text.Trim = "" Or Not IsNumeric(Me.Tst_dj.Text.Trim) Then MsgBox("单价没有填写！增加失败") : Exit Sub
                            If Me.Tst_sl.Text.Trim = "" Or Not IsNumeric(Me.Tst_sl.Text.Trim) Then MsgBox("税率没有填写！增加失败") : Exit Sub
                            Dim r As String = GetNum()
                            If InsertMXbill(r) Then
                                Panel1.Visible = False
                                Dim hhnum As String = r
                                If hhnum <> "" Then
                                    ' The new row is re-read by the code returned from GetNum, so
                                    ' the line uses the values as stored.
                                    Using ord2 As OleDbDataReader = objdb.myrd("select * from 商品清单 where 货号 = '" & Replace(hhnum, "'", "''") & "'")
                                    If ord2.Read Then
                                        pm = IIf(IsDBNull(ord2("品名")), "", ord2("品名"))
                                        dw = IIf(IsDBNull(ord2("单位")), "", ord2("单位"))
                                        dm = IIf(IsDBNull(ord2("条码")), "", ord2("条码"))
                                        ys = IIf(IsDBNull(ord2("颜色")), "", ord2("颜色"))
                                        ph = IIf(IsDBNull(ord2("批次")), "", ord2("批次"))
                                        bzq = IIf(IsDBNull(ord2("重量")), "", ord2("重量"))
                                        Me.Panel1.Visible = False

                                        ' Twenty-five values in the grid's column order. Spec
                                        ' comes from Tst_gg, not the table, remarks come from
                                        ' Tst_bz and Tst_bz1 to Tst_bz4, and the last value is
                                        ' "0".
                                        Me.DataGridView5.Rows.Add(hhnum, pm, gg, dw, sl1, dj, je, jgdj, jgje, qthj, sl, se, zje, zk, zkje, xcrq, Me.Tst_bz1.Text, Me.Tst_bz2.Text, Me.Tst_bz3.Text, Me.Tst_bz4.Text, dm, ys, ph, bzq, "0")
                                        selectint = ""
                                        ' The label shows Rows.Count less one.
                                        Me.ToolStripLabel8.Text = Me.DataGridView5.Rows.Count - 1
                                        rowcount()

                                        ResetValues()
                                    End If
                                    End Using
                                End If
                            End If
                        End If
                        ' Ends the creation path whether or not the insert succeeded, so the
                        ' common tail below never adds a second line.
                        Exit Sub
                    Else
                        MsgBox("请选择商品！")
                        Me.Panel1.Visible = False
                        Exit Sub
                    End If
                End If
                End Using
            Catch ex As Exception

            End Try


            ' Reached only when the lookup found the code or threw; a blank selection offers to
            ' open the product form instead.
            If selectint.Trim = "" Then

                If MessageBox.Show("没有选择商品或不存在此商品,是否要增加商品吗!", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' Opened modeless; focus returns to the search box and no line is added.
                    Dim frmself = New Frm_showproduct()
                    frmself.Show()

                End If
                Me.ToolStripComboBox4.Focus()
                Exit Sub
            Else
                Me.Panel1.Visible = False
            End If

            ' Same column layout as the creation path, with selectint as the code.
            Me.DataGridView5.Rows.Add(selectint, pm, gg, dw, sl1, dj, je, jgdj, jgje, qthj, sl, se, zje, zk, zkje, xcrq, Me.Tst_bz1.Text, Me.Tst_bz2.Text, Me.Tst_bz3.Text, Me.Tst_bz4.Text, dm, ys, ph, bzq, "0")
            selectint = ""
            Me.ToolStripLabel8.Text = Me.DataGridView5.Rows.Count - 1

            rowcount()
            ResetValues()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the input defaults: quantity 1, discount 100, everything else 0.
    ''' </summary>
    Sub ResetValues() 'reset value default values
        Try
            Me.Tst_sl1.Text = CDec(1)
            Me.Tst_dj.Text = CDec(0)
            Me.Tst_je.Text = CDec(0)
            Me.Tst_jgdj.Text = CDec(0)
            Me.Tst_jgje.Text = CDec(0)
            Me.Tst_qthy.Text = CDec(0)
            Me.Tst_sl.Text = CDec(0)
            Me.Tst_se.Text = CDec(0)
            Me.Tst_zje.Text = CDec(0)
            ' 100 here makes jxrow2's discounted amount equal the full total (total × 100 / 100).
            Me.Tst_zk.Text = CDec(1) * 100
            Me.Tst_zkje.Text = CDec(0)
        Catch ex As Exception

        End Try
    End Sub
End Class
