' Loads one saved receipt into the form and adds products to 商品清单. getBilldata takes the bill
' number left in objtobillnum and fills the header controls from 收款收据. It then fills DataGridView5
' with the bill's lines from 收据明细 joined to 商品清单, and clears objtobillnum once done. setdv5style
' colours the money columns of that grid. The two insert methods build an INSERT into 商品清单 through
' SqlQuote, using either explicit arguments or the grid's current row, and bind PictureBox2's
' image as the 图像 value.
Imports PrintWin.fun
Imports System.IO
Imports System.Data.OleDb

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets objbill from objtobillnum before querying, so the detail query and later code use the
    ''' same trimmed number after objtobillnum is cleared at the end.
    ''' </summary>
    Private Sub getBilldata()
        objAddkd = False
        objbill = objtobillnum.Trim()
        Label15.Text = "当前单据:" & objtobillnum.Trim
        Dim sqlstr2 As String
        Dim objrd As OleDbDataReader
        ' Holds the stored 金额 so txt_je is written again as the last step, after rowcount() and
        ' any control events triggered while filling the form.
        Dim intZT As Decimal = 0


        Const objkey As String = "编号,送货日期, 模板名称, 单据号码, 单据日期, 付款类型, 付款人名称, 联系电话, 联系地址, 备注, 摘要, 会计, 出纳, 收款人, 经手人, 复核人, 记帐人, 金额, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5,联系人,送货方式,应收金额,实收金额,找零金额,业务员,打印时间,收款状态"


        ' The number is placed unquoted in the WHERE clause, so objtobillnum is expected to hold a
        ' numeric 编号.
        objrd = objdb.myrd("SELECT " & objkey & " FROM 收款收据 WHERE (编号 = " & objtobillnum & ")")

        ' If no row matches, the header controls keep their previous contents. If several rows
        ' match, the last one read wins.
        Do While objrd.Read


            Com_mb.Text = objrd("模板名称")
            txt_djhm.Text = objrd("单据号码")
            开单日期DateTimePicker.Value = objrd("单据日期")
            Com_fklx.Text = objrd("付款类型")
            txt_fkrmc.Text = objrd("付款人名称")

            Txt_phone.Text = objrd("联系电话")
            txt_address.Text = objrd("联系地址")


            txt_remark.Text = objrd("备注")

            Com_zy.Text = objrd("摘要")
            Com_kj.Text = objrd("会计")
            Com_cn.Text = objrd("出纳")
            Com_skr.Text = objrd("收款人")
            Com_jsr.Text = objrd("经手人")
            Com_fhr.Text = objrd("复核人")
            Com_jzr.Text = objrd("记帐人")
            intZT = objrd("金额")
            txt_je.Text = objrd("金额")
            Txt_zdy1.Text = objrd("自定义1")
            Txt_zdy2.Text = objrd("自定义2")
            Txt_zdy3.Text = objrd("自定义3")
            Txt_zdy4.Text = objrd("自定义4")
            Txt_zdy5.Text = objrd("自定义5")
            ' From here on, nullable columns map DBNull to an empty string. IIf evaluates both
            ' branches, but reading a DBNull column is harmless; only the chosen value reaches
            ' Text.
            Txt_lxr.Text = IIf(IsDBNull(objrd("联系人")), "", objrd("联系人"))
            Com_shfs.Text = IIf(IsDBNull(objrd("送货方式")), "", objrd("送货方式"))
            Lab_yfje.Text = IIf(IsDBNull(objrd("应收金额")), "", objrd("应收金额"))
            txt_sfje.Text = IIf(IsDBNull(objrd("实收金额")), "", objrd("实收金额"))
            txt_zl.Text = IIf(IsDBNull(objrd("找零金额")), "", objrd("找零金额"))
            ' A null 送货日期 leaves the picker at whatever date it already showed.
            If Not IsDBNull(objrd("送货日期")) Then dtp_shrq.Value = objrd("送货日期")
            Com_ywy.Text = IIf(IsDBNull(objrd("业务员")), "", objrd("业务员"))
            ' OrElse short-circuits, so the empty-string comparison runs only on non-null values.
            ' For example, null or "" gives 未收款, and any other text gives 已收款; 打印时间 follows the
            ' same rule on the next line.
            Label35.Text = IIf(IsDBNull(objrd("收款状态")) OrElse objrd("收款状态") = "", "未收款", "已收款")
            Label33.Text = IIf(IsDBNull(objrd("打印时间")) OrElse objrd("打印时间") = "", "未打印", "已打印")

        Loop
        ' The header reader is closed before objrd is reassigned to the detail query's reader.
        objrd.Close()

        '.附加收据明细数据
        sqlstr2 = ""

        ' The INNER JOIN on 货号 drops any receipt line whose 货号 has no row in 商品清单. Ordering by
        ' 收据明细.编号 keeps lines in the order they were stored.
        sqlstr2 = " SELECT 商品清单.编号, 商品清单.货号, 收据明细.条码, 商品清单.拼音编码, 商品清单.品名, "
        sqlstr2 = sqlstr2 & "  收据明细.规格, 收据明细.单位, 商品清单.产地, 商品清单.类别, 收据明细.颜色,收据明细.让利,"
        sqlstr2 = sqlstr2 & " 商品清单.尺寸, 收据明细.重量, 商品清单.保质期, 收据明细.批次, 商品清单.许可证,"
        sqlstr2 = sqlstr2 & "   商品清单.执行标准, 商品清单.进货价, "
        sqlstr2 = sqlstr2 & " 商品清单.销售价, 商品清单.最低售价,商品清单.最高售价,商品清单.含税售价,商品清单.会员价,  商品清单.自定义1,"
        sqlstr2 = sqlstr2 & "  商品清单.自定义2, 商品清单.自定义3,"
        sqlstr2 = sqlstr2 & " 商品清单.自定义4, 商品清单.自定义5, 商品清单.图像, 收据明细.平方数,收据明细.数量, 收据明细.总平方数,收据明细.单价,"
        sqlstr2 = sqlstr2 & " 收据明细.金额, 收据明细.折扣, 收据明细.折后金额, 收据明细.备注, 收据明细.备注1, 收据明细.备注2, 收据明细.备注3, 收据明细.备注4,收据明细.加工单价, 收据明细.加工金额, 收据明细.税率, 收据明细.税额,收据明细.总金额, 收据明细.其它费用,"
        sqlstr2 = sqlstr2 & "  收据明细.单据编号 , 收据明细.备注5, 收据明细.备注6, 收据明细.备注7, 收据明细.备注8, 收据明细.备注9,收据明细.备注10"
        sqlstr2 = sqlstr2 & " FROM (商品清单 INNER JOIN"
        sqlstr2 = sqlstr2 & "  收据明细 ON 商品清单.货号 = 收据明细.货号)"
        sqlstr2 = sqlstr2 & "   where 单据编号=" & objbill & " order by 收据明细.编号"

        objrd = objdb.myrd(sqlstr2)
        ' Cleared first so lines from a previously loaded bill do not remain.
        DataGridView5.Rows.Clear()
        Do While objrd.Read()
            ' Values are added by position, so these 33 values must stay in the same order as
            ' DataGridView5's columns: 货号 first and 备注10 last. Adding or moving a grid column
            ' means changing this list too.
            DataGridView5.Rows.Add(objrd("货号"), objrd("品名"), objrd("规格"), objrd("单位"), objrd("平方数"), objrd("数量"), objrd("总平方数"), objrd("单价"), objrd("金额"),
                                   objrd("加工单价"), objrd("加工金额"), objrd("其它费用"), objrd("税率"), objrd("税额"), objrd("总金额"), objrd("折扣"), objrd("折后金额"), objrd("备注"), objrd("备注1"), objrd("备注2"), objrd("备注3"), objrd("备注4"),
                                   objrd("条码"), objrd("颜色"), objrd("批次"), objrd("重量"), objrd("让利"), objrd("备注5"), objrd("备注6"), objrd("备注7"), objrd("备注8"), objrd("备注9"), objrd("备注10"))
        Loop
        objrd.Close()
        ' Runs only after every line has been added, so it sees the complete grid.
        rowcount()

        DataGridView1.Visible = False

        txt_remark.Visible = True
        Label26.Visible = True
        Label27.Visible = True
        Label31.Visible = True
        Label7.Visible = True
        ' Clearing objtobillnum means the number is consumed once. A later call needs a new number
        ' assigned first.
        objtobillnum = ""
        txt_je.Text = intZT
    End Sub

    ''' <summary>
    ''' Visits each column and gives it red text if its Name exactly matches one of seven money
    ''' columns. All other columns keep their existing colour, so calling this twice changes nothing
    ''' further.
    ''' </summary>
    Sub setdv5style()

        Dim i As Integer
        Dim j As Integer = DataGridView5.Columns.Count - 1
        For i = 0 To j
            If DataGridView5.Columns(i).Name = "单价" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "金额" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "加工单价" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "加工金额" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "总金额" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "税额" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red
            If DataGridView5.Columns(i).Name = "折后金额" Then DataGridView5.Columns(i).DefaultCellStyle.ForeColor = Color.Red

        Next

    End Sub

    ''' <summary>
    ''' Turns the value into text and doubles each single quote so it can sit inside a quoted SQL
    ''' literal. For example, a'b becomes a''b, and Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlQuote(ByVal value As Object) As String
        Dim text As String = "" & value
        Return text.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts one 商品清单 row from the arguments. objstr2 becomes 货号, and dj fills 销售价, 含税售价, 进货价,
    ''' 最低售价, 最高售价 and 会员价. sl, zk, pm, gg and dw go to 税率, 折扣, 品名, 规格 and 单位, and pz goes to 备注. It
    ''' returns True only if the statement executes; any exception returns False.
    ''' </summary>
    Function InsertTBMXbilltmp(ByVal objstr2 As String, ByVal dj As String, ByVal sl As String, ByVal pm As String, ByVal zk As String, ByVal gg As String, ByVal dw As String, ByVal pz As String) As Boolean
        Dim objCon As OleDbConnection = Nothing
        Try
            Dim MyStream As Stream
            Dim Bytes() As Byte
            Dim filename As String
            Dim ColNames, ColXH As String
            Dim CPM As String

            Try


                ' The file-time stamp gives each saved picture its own name under the upPic folder
                ' beside the executable. The file is left on disk after it is read.
                filename = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "upPic", Now.ToFileTime.ToString() & ".bmp")
                PictureBox2.Image.Save(filename)
                MyStream = New FileStream(filename, FileMode.Open)
                ' Sizes the array to the file length, so a 1000-byte file gives indices 0 to 999.
                ReDim Bytes(CInt(MyStream.Length - 1))
                MyStream.Read(Bytes, 0, CInt(MyStream.Length))
                MyStream.Close()

            Catch ex As Exception
            End Try

            ColXH = objstr2


            ' 拼音编码 is derived from the product name rather than passed in.
            CPM = databaseOle.PinYinGet(pm)

            ColNames = "INSERT INTO 商品清单"
            ColNames = ColNames & " (销售价, 含税售价,税率,折扣,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次, "
            ColNames = ColNames & "  许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价, 自定义1, 自定义2, 自定义3, "
            ColNames = ColNames & "  自定义4, 自定义5, 图像, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量, "
            ColNames = ColNames & "  款号, 是否赠品, 品牌)"

            ColNames = ColNames & "    VALUES('" & SqlQuote(dj) & "','" & SqlQuote(dj) & "','" & SqlQuote(sl) & "' ,'" & SqlQuote(zk) & "','" & SqlQuote(ColXH.ToString) & "','' ,'" & SqlQuote(CPM) & "' ,'" & SqlQuote(pm) & "' ,'" & SqlQuote(gg) & "' ,'" & SqlQuote(dw) & "' ,'' ,'' ,"


            ColNames = ColNames & " '' ,'' ,'' ,'' ,'' ,'' ,'' ,'" & SqlQuote(dj) & "' ,'" & SqlQuote(dj) & "' ,'" & SqlQuote(dj) & "' ,'" & SqlQuote(dj) & "' ,'' ,'' ,'' ,'' ,'' ,"

            ' Now.ToShortDateString stores the insert date in the current culture's short format.
            ColNames = ColNames & ":logo,'" & SqlQuote(pz) & "' ,'" & Now.ToShortDateString & "' ,'' ,'' ,'' ,'' ,'' ,'' ,'' ,'0' ,'' " & " )"

            Dim sqlstr As String
            sqlstr = objdb.objstr


            objCon = New System.Data.OleDb.OleDbConnection(sqlstr)
            objCon.Open()

            Dim commandStr As String
            ' The statement text is used as built, so braces in inserted values are kept as they
            ' are.
            commandStr = ColNames
            ' OleDb binds parameters by position, so the single value added below fills the :logo
            ' slot for the 图像 column.
            Dim cmd As New System.Data.OleDb.OleDbCommand(commandStr, objCon)
            ' Bytes stays Nothing when saving or reading the picture threw, because the inner
            ' Catch swallows the error. In that case 10 is bound instead of image data.
            If IsNothing(Bytes) Then
                cmd.Parameters.AddWithValue(":logo", 10)
            Else
                cmd.Parameters.AddWithValue(":logo", Bytes)
            End If
            cmd.ExecuteNonQuery()

            InsertTBMXbilltmp = True
        Catch ex As Exception

            InsertTBMXbilltmp = False
        Finally
            ' Runs whether the insert succeeded or failed, so the connection opened here is always
            ' closed.
            If objCon IsNot Nothing Then objCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Does the same insert as InsertTBMXbilltmp, but reads price, tax rate, discount, name, spec,
    ''' unit and remark from DataGridView5's current row. If no row is current, the first CurrentRow
    ''' access throws, and the method returns False.
    ''' </summary>
    Function InsertMXbilltmp(ByVal objstr2 As String) As Boolean
        Dim objCon As OleDbConnection = Nothing
        Try
            Dim MyStream As Stream
            Dim Bytes() As Byte
            Dim filename As String
            Dim ColNames, ColXH As String
            Dim CPM As String
            Dim ColDM As String

            Try


                filename = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "upPic", Now.ToFileTime.ToString() & ".bmp")
                PictureBox2.Image.Save(filename)
                MyStream = New FileStream(filename, FileMode.Open)
                ReDim Bytes(CInt(MyStream.Length - 1))
                MyStream.Read(Bytes, 0, CInt(MyStream.Length))
                MyStream.Close()

            Catch ex As Exception

            End Try

            ColXH = objstr2

            ' 拼音编码 and 品名 both come from the current row's 品名 cell.
            CPM = databaseOle.PinYinGet(DataGridView5.CurrentRow.Cells("品名").Value)
            ColDM = DataGridView5.CurrentRow.Cells("品名").Value

            ColNames = "INSERT INTO 商品清单"
            ColNames = ColNames & " (销售价, 含税售价,税率,折扣,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次, "
            ColNames = ColNames & "  许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价, 自定义1, 自定义2, 自定义3, "
            ColNames = ColNames & "  自定义4, 自定义5, 图像, 备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量, "
            ColNames = ColNames & "  款号, 是否赠品, 品牌)"

            ColNames = ColNames & "    VALUES('" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "','" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "','" & SqlQuote(DataGridView5.CurrentRow.Cells("税率").Value) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("折扣").Value) & "','" & SqlQuote(ColXH.ToString) & "','" & "" & "' ,'" & SqlQuote(CPM) & "' ,'" & SqlQuote(ColDM) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("规格").Value) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("单位").Value) & "' ,'" & "" & "' ,'" & "" & "' ,"
            ' The current row's 单价 fills the four price columns here, as well as 销售价 and 含税售价
            ' earlier in the statement.
            ColNames = ColNames & " '' ,'' ,'' ,'' ,'' ,'' ,'' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "' ,'" & SqlQuote(DataGridView5.CurrentRow.Cells("单价").Value) & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,"
            ColNames = ColNames & ":logo,'" & SqlQuote(DataGridView5.CurrentRow.Cells("备注").Value) & "' ,'" & Now.ToShortDateString & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "" & "' ,'" & "0" & "' ,'" & "" & "' " & " )"
            'open connection
            Dim sqlstr As String
            sqlstr = objdb.objstr


            objCon = New System.Data.OleDb.OleDbConnection(sqlstr)
            objCon.Open()

            Dim commandStr As String
            commandStr = ColNames
            'create command object
            Dim cmd As New System.Data.OleDb.OleDbCommand(commandStr, objCon)
            ' As in InsertTBMXbilltmp, a failed picture read binds 10 in place of the image bytes.
            If IsNothing(Bytes) Then
                cmd.Parameters.AddWithValue(":logo", 10)
            Else
                cmd.Parameters.AddWithValue(":logo", Bytes)
            End If


            'execute command object against open connection
            cmd.ExecuteNonQuery()

            ' Reached only when ExecuteNonQuery returns without an exception.
            InsertMXbilltmp = True
        Catch ex As Exception

            InsertMXbilltmp = False
        Finally
            ' Closes the connection on both the success and failure paths.
            If objCon IsNot Nothing Then objCon.Close()
        End Try

    End Function


End Class
