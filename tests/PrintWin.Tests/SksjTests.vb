''' <summary>Frm_sksj (收据\送货单): making, saving, reopening and printing bills, and the calculation modes.</summary>
Public Class SksjTests

    Public Sub New()
        Global.PrintWin.DataStr.username = "admin"
    End Sub

    Friend Shared Sub AddProducts(t As TestDb)
        Dim db = t.Db()
        db.mycmd("insert into 商品清单 (货号, 品名, 规格, 单位, 销售价, 折扣, 税率) values ('A01', '铅笔', 'HB', '支', 2.5, 100, 0)")
        db.mycmd("insert into 商品清单 (货号, 品名, 规格, 单位, 销售价, 折扣, 税率) values ('B02', '橡皮', '大', '块', 1.5, 100, 0)")
    End Sub

    ''' <summary>Fills the header the way a user does and picks every product through 选择商品.</summary>
    Friend Shared Sub MakeBill(f As Global.PrintWin.Frm_sksj, m As Modal)
        m.OnDialog = Sub(d)
                         Dim p = CType(d, Global.PrintWin.Frm_selectpro)
                         p.DataGridView5.SelectAll()
                         p.DialogResult = DialogResult.OK
                     End Sub
        f.txt_fkrmc.Text = "张三商店"
        f.Com_fklx.Text = "现金"
        f.Com_jsr.Text = "admin"
        f.ToolStripButton36.PerformClick()
    End Sub

    <Fact>
    Public Sub MakeSaveReopenAndPrintABill()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                MakeBill(f, m)
                Assert.Equal("4.0", f.txt_je.Text)
                f.ToolStripButton9.PerformClick()
                Assert.Equal("张三商店", t.Value("select 付款人名称 from 收款收据"))
                Assert.Equal("2", t.Value("select count(*) from 收据明细 where 单据编号=1"))
                f.txt_fkrmc.Text = ""
                f.DataGridView5.Rows.Clear()
                m.OnDialog = Sub(d)
                                 Dim s = CType(d, Global.PrintWin.Frm_selectSKbill)
                                 s.DataGridView5.CurrentCell = s.DataGridView5.Rows(0).Cells(0)
                                 s.ToolStripButton1.PerformClick()
                             End Sub
                f.ToolStripButton6.PerformClick()
                Assert.Equal("张三商店", f.txt_fkrmc.Text)
                Assert.Equal({"A01", "B02"}, f.DataGridView5.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("货号").Value.ToString).OrderBy(Function(x) x))
                f.ToolStripButton26.PerformClick()
                f.ToolStripButton10.PerformClick()
                Dim p = Application.OpenForms.OfType(Of Global.PrintWin.Frm_printsksj).Single
                Assert.Contains("张三商店", p.PreviewControl1.Text)
                Assert.Contains("A01", p.PreviewControl1.Text)
                p.Close()
                f.Hide()
            End Using
            Assert.Equal({"新增成功！", "最后一张了！", "更新成功！"}, m.Messages)
            Assert.NotEqual("", t.Value("select 打印时间 from 收款收据 where 编号=1"))
        End Using
    End Sub

    <Fact>
    Public Sub ABillSavedAfterF2StartsUnpaidLikeTheFirst()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                MakeBill(f, m)
                f.ToolStripButton9.PerformClick()
                GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataGridView5, {New KeyEventArgs(Keys.F2)})
                MakeBill(f, m)
                f.ToolStripButton9.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"新增成功！", "新增成功！"}, m.Messages)
            Assert.Equal("0.0:0|0.0:0", t.Value("select group_concat(已收金额 || ':' || 是否收清, '|') from 应收款明细表"))
        End Using
    End Sub

    ''' <summary>Apostrophes typed into the payer, 备注 and a line's 备注 are saved as typed, by 新增 and by 修改.</summary>
    <Fact>
    Public Sub ABillWithApostrophesSavesAndUpdates()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                MakeBill(f, m)
                f.txt_fkrmc.Text = "O'Neil's"
                f.txt_remark.Text = "it's"
                f.ToolStripButton9.PerformClick()
                m.OnDialog = Sub(d)
                                 Dim s = CType(d, Global.PrintWin.Frm_selectSKbill)
                                 s.DataGridView5.CurrentCell = s.DataGridView5.Rows(0).Cells(0)
                                 s.ToolStripButton1.PerformClick()
                             End Sub
                f.ToolStripButton6.PerformClick()
                f.DataGridView5.Rows(0).Cells("备注").Value = "5'"
                f.txt_remark.Text = "it's paid"
                f.ToolStripButton9.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"新增成功！", "更新成功！"}, m.Messages)
            Assert.Equal("O'Neil's", t.Value("select 单位名称 from 客户资料"))
            Assert.Equal("O'Neil's|it's paid", t.Value("select 付款人名称 || '|' || 备注 from 收款收据"))
            Assert.Equal("5'", t.Value("select group_concat(备注) from 收据明细 where 备注<>''"))
            Assert.Contains("O'Neil's", t.Value("select 操作内容 from 操作日志 where 操作内容 like '修改数据%'"))
        End Using
    End Sub

    ''' <summary>Types text into cell c as the user does (the cell in edit mode, its editing box
    ''' filled); the edit ends when the next cell is entered, as with Tab.</summary>
    Friend Shared Sub Type(c As DataGridViewCell, text As String)
        c.DataGridView.CurrentCell = c
        Application.DoEvents()
        c.DataGridView.BeginEdit(True)
        c.DataGridView.EditingControl.Text = text
    End Sub

    ''' <summary>Opens a bill with product A01 (单价 2.5) on one line, sets cells, then edits column col
    ''' of that line, as the user's typing does; returns the line's values of the columns wanted.</summary>
    Private Shared Function Calc(sql As String, cells As Object(), col As String, ParamArray wanted As String()) As Decimal()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            For Each q In sql.Split(";"c)
                If q <> "" Then t.Db().mycmd(q)
            Next
            Dim f As New Global.PrintWin.Frm_sksj
            f.Show()
            MakeBill(f, m)
            Dim r = f.DataGridView5.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("货号").Value = "A01")
            For i = 0 To cells.Length - 1 Step 2
                r.Cells(cells(i)).Value = cells(i + 1)
            Next
            f.DataGridView5.CurrentCell = r.Cells(col)
            f.DataGridView5.BeginEdit(True)
            f.DataGridView5.EndEdit()
            f.Hide()
            Return wanted.Select(Function(c) CDec(r.Cells(c).Value)).ToArray
        End Using
    End Function

    <Fact>
    Public Sub TypingANewLineThenQuantityThenPriceGivesTheirProduct()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.txt_fkrmc.Text = "张三商店"
                f.Com_fklx.Text = "现金"
                f.Com_jsr.Text = "admin"
                Dim g = f.DataGridView5
                Type(g.Rows(0).Cells("品名"), "钢笔")
                Type(g.Rows(0).Cells("数量"), "200")
                Type(g.Rows(0).Cells("单价"), "3")
                g.CurrentCell = g.Rows(0).Cells("金额")
                Assert.Equal({200D, 600D, 600D}, {"数量", "金额", "折后金额"}.Select(Function(c) CDec(g.Rows(0).Cells(c).Value)))
                f.ToolStripButton9.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"新增成功！"}, m.Messages)
            Assert.Equal("钢笔|600.0|600.0", t.Value("select 商品清单.品名 || '|' || 收据明细.金额 || '|' || 收款收据.金额 from 收据明细 join 商品清单 on 商品清单.货号=收据明细.货号 join 收款收据 on 收款收据.编号=收据明细.单据编号"))
        End Using
    End Sub

    <Fact>
    Public Sub ADecimalQuantityIsTakenOverThePickedOne()
        Using t As New TestDb, m As New Modal
            t.Db().mycmd("insert into 商品清单 (货号, 品名, 销售价, 折扣, 税率) values ('C03', '尺子', 2, 100, 0)")
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                MakeBill(f, m)
                Type(f.DataGridView5.Rows(0).Cells("数量"), "1.5")
                f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells("单价")
                Assert.Equal(3D, CDec(f.DataGridView5.Rows(0).Cells("金额").Value))
                f.ToolStripButton9.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"新增成功！"}, m.Messages)
            Assert.Equal("1.5|3.0", t.Value("select 数量 || '|' || 金额 from 收据明细"))
        End Using
    End Sub

    <Fact>
    Public Sub PlainModeAmountTaxAndDiscount()
        Assert.Equal({10D, 1.3D, 11.3D, 10.17D}, Calc("", {"数量", 4, "税率", 13, "折扣", 90}, "单价", "金额", "税额", "总金额", "折后金额"))
    End Sub

    <Fact>
    Public Sub SquareModeTakesTheAreaOfTheSize()
        Assert.Equal({6D, 30D}, Calc("update 系统配置 set 项值='1' where 编号 in (16,25)", {"数量", 2, "规格", "2*3"}, "规格", "平方数", "金额"))
    End Sub

    <Fact>
    Public Sub CoefficientModeMultipliesTheAreaByTheWeight()
        Assert.Equal({3D, 15D}, Calc("update 系统配置 set 项值='1' where 编号 in (16,25,29)", {"数量", 2, "重量", 0.5, "规格", "2*3"}, "规格", "平方数", "金额"))
    End Sub

    <Fact>
    Public Sub GlassModeWorksOutTheEdgeLengthAndItsCost()
        Assert.Equal({720000D, 7.2D, 36D}, Calc("update 系统配置 set 项值='1' where 编号 in (16,25,29);update 自定义字段对应表 set 转换后列名='平边单价' where 表名='送货单明细' and 字段名='加工单价'",
                     {"数量", 2, "加工单价", 5, "规格", "1200*600"}, "规格", "平方数", "备注1", "加工金额"))
    End Sub

    <Fact>
    Public Sub ClothModeAddsTheRollsUpToTheQuantity()
        Assert.Equal({10D, 25D}, Calc("update 系统配置 set 项值='1' where 编号=32;update 自定义字段对应表 set 是否显示='1' where 表名='送货单明细' and 字段名='重量'", {"备注1", 1, "备注2", 2, "备注3", 3, "备注4", 0, "备注5", 0, "备注6", 0, "备注7", 0, "备注8", 0, "备注9", 0, "备注10", 0, "重量", 4}, "重量", "数量", "金额"))
    End Sub

    <Fact>
    Public Sub The61stReceiptIsRefusedWhileUnregistered()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            For i = 1 To 60
                t.Db().mycmd("insert into 收款收据 (付款人名称) values ('旧客户')")
            Next
            Dim regedit As String = ""
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                MakeBill(f, m)
                m.OnDialog = Sub(d)
                                 regedit = d.Name
                                 AddHandler d.Shown, Sub()
                                                         Dim r = CType(d, Global.PrintWin.Frm_Regedit)
                                                         r.Txt_linkman.Text = "张三"
                                                         r.Txt_mobi.Text = "13000000000"
                                                         r.Txt_address.Text = "示例路1号"
                                                         r.BeginInvoke(New Action(AddressOf r.Close))
                                                     End Sub
                             End Sub
                f.ToolStripButton9.PerformClick()
                f.Hide()
            End Using
            Assert.Equal("试用时间已到！", m.Messages(0))
            Assert.Equal("Frm_Regedit", regedit)
            Assert.Equal("60", t.Value("select count(*) from 收款收据"))
        End Using
    End Sub

    <Fact>
    Public Sub PickingACustomerFillsHisCustomFields()
        Using t As New TestDb, m As New Modal
            t.Db().mycmd("insert into 客户资料 (客户编码, 单位名称, 姓名, 手机, 电话, 地址, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5) values ('K001', '李四商行', '李四', '13900000000', '', '示例路2号', '甲', '乙', '丙', '丁', '戊')")
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.txt_fkrmc.Text = "李四"
                f.DataGridView1.Rows(0).Selected = True
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataGridView1, {EventArgs.Empty})
                Assert.Equal("李四商行", f.txt_fkrmc.Text)
                Assert.Equal({"甲", "乙", "丙", "丁", "戊"}, {f.Txt_zdy1.Text, f.Txt_zdy2.Text, f.Txt_zdy3.Text, f.Txt_zdy4.Text, f.Txt_zdy5.Text})
                f.Hide()
            End Using
            Assert.Empty(m.Messages)
        End Using
    End Sub

    ''' <summary>A bill without 送货日期, 打印时间 and 收款状态 opens through 首张, 查询已开单据 and the bill list.</summary>
    <Fact>
    Public Sub ABillWithoutDeliveryDateOrPrintTimeOpens()
        Using t As New TestDb, m As New Modal
            AddProducts(t)
            t.Db().mycmd("insert into 收款收据 (模板名称, 单据号码, 单据日期, 付款类型, 付款人名称, 联系电话, 联系地址, 备注, 摘要, 会计, 出纳, 收款人, 经手人, 复核人, 记帐人, 金额, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5) values ('', 'D1', '2026-01-05', '现金', '王五', '', '', '', '', '', '', '', '', '', '', 12.5, '', '', '', '', '')")
            t.Db().mycmd("insert into 收据明细 (单据编号, 货号, 数量, 单价, 金额) values (1, 'A01', 5, 2.5, 12.5)")
            Dim shown = Function(f As Global.PrintWin.Frm_sksj) f.txt_fkrmc.Text & "|" & f.DataGridView5.Rows(0).Cells("货号").Value.ToString & "|" & f.Label35.Text & "|" & f.Label33.Text
            Using f As New Global.PrintWin.Frm_sksj
                f.Show()
                f.ToolStripButton24.PerformClick()
                Assert.Equal("王五|A01|未收款|未打印", shown(f))
                f.txt_fkrmc.Text = ""
                f.DataGridView5.Rows.Clear()
                m.OnDialog = Sub(d)
                                 Dim s = CType(d, Global.PrintWin.Frm_selectSKbill)
                                 s.DataGridView5.CurrentCell = s.DataGridView5.Rows(0).Cells(0)
                                 s.ToolStripButton1.PerformClick()
                             End Sub
                f.ToolStripButton6.PerformClick()
                Assert.Equal("王五|A01|未收款|未打印", shown(f))
                f.Hide()
            End Using
            Using f As New Global.PrintWin.Frm_sksj
                f.objtobillnum = "1"
                f.Show()
                Assert.Equal("王五|A01|未收款|未打印", shown(f))
                f.Hide()
            End Using
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub GlassModeKeepsATyped加工金额AndSolvesThePricePerEdgeMetre()
        Assert.Equal({5D, 20D}, Calc("update 系统配置 set 项值='1' where 编号 in (16,25,29);update 自定义字段对应表 set 转换后列名='平边单价' where 表名='送货单明细' and 字段名='加工单价';update 自定义字段对应表 set 是否显示='1' where 表名='送货单明细' and 字段名='加工金额'",
                     {"数量", 2, "平方数", 1, "备注1", 4, "加工金额", 20}, "加工金额", "加工单价", "加工金额"))
    End Sub

    <Fact>
    Public Sub PlainModeAmountTypedBackSolvesTheQuantityAndItsTotalArea()
        Assert.Equal({12D, 24D}, Calc("", {"数量", 1, "平方数", 2, "单价", 25, "金额", 300}, "金额", "数量", "总平方数"))
    End Sub
End Class

''' <summary>Frm_selectSKbill (查询收据\送货单): the filters and deleting bills.</summary>
Public Class SelectSKbillTests

    <Fact>
    Public Sub FiltersByPayerStatusAndPeriodThenDeletes()
        Global.PrintWin.DataStr.username = "admin"
        Using t As New TestDb, m As New Modal("Yes")
            Dim db = t.Db()
            db.mycmd("insert into 收款收据 (付款人名称, 单据日期, 收款状态) values ('张三', '" & Now.ToString & "', '已收')")
            db.mycmd("insert into 收款收据 (付款人名称, 单据日期, 收款状态) values ('张三', '" & Now.ToString & "', '')")
            db.mycmd("insert into 收款收据 (付款人名称, 单据日期, 收款状态) values ('李四', '" & Now.AddYears(-1).ToString & "', '')")
            db.mycmd("insert into 收据明细 (单据编号, 货号) values (3, 'A01')")
            Using f As New Global.PrintWin.Frm_selectSKbill
                f.Show()
                Dim until = Now.AddSeconds(20)
                While (f.TreeView1.Nodes.Count = 0 OrElse f.TreeView1.Nodes(0).Nodes.Count < 2) AndAlso Now < until
                    Application.DoEvents()
                End While
                Dim shown = Function() f.DataGridView5.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("编号").Value.ToString).ToArray
                Assert.Equal({"3", "2", "1"}, shown())
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "张三")
                Assert.Equal({"2", "1"}, shown())
                f.ComboBox4.Text = "已收款"
                Assert.Equal({"1"}, shown())
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
                f.ComboBox4.Text = "全部"
                f.ComboBox3.Text = "上年"
                Assert.Equal({"3"}, shown())
                f.DataGridView5.Rows(0).Selected = True
                f.删除行.PerformClick()
                Assert.Equal(New String() {}, shown())
                f.Hide()
            End Using
            Assert.Equal("2", t.Value("select count(*) from 收款收据"))
            Assert.Equal("0", t.Value("select count(*) from 收据明细"))
            Assert.Equal({"是否删除！", "删除成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AUserWithoutThe删除RightIsRefused删除行()
        Using t As New TestDb, m As New Modal("Yes")
            t.Db().mycmd("insert into 系统用户 (用户名) values ('张三')")
            t.Db().mycmd("insert into 权限清单 (用户, 权限名称) values ('张三', '查询')")
            t.Db().mycmd("insert into 收款收据 (付款人名称) values ('李四')")
            Global.PrintWin.DataStr.username = "张三"
            Using f As New Global.PrintWin.Frm_selectSKbill
                f.Show()
                f.DataGridView5.Rows(0).Selected = True
                f.删除行.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"您没有 删除 的权限！"}, m.Messages)
            Assert.Equal("1", t.Value("select count(*) from 收款收据"))
        End Using
    End Sub

    <Fact>
    Public Sub TheRightClick导出WritesTheListedBills()
        Global.PrintWin.DataStr.username = "admin"
        Using t As New TestDb, m As New Modal
            t.Db().mycmd("insert into 收款收据 (单据号码, 付款人名称) values ('D1', '张三'), ('D2', '李四')")
            Using f As New Global.PrintWin.Frm_selectSKbill
                f.Show()
                Dim before = IO.Directory.GetFiles(IO.Path.GetTempPath(), "PrintWin_*.xls")
                f.导出明细数据.PerformClick()
                Dim shown = IO.Directory.GetFiles(IO.Path.GetTempPath(), "PrintWin_*.xls").Except(before).Single()
                Assert.Equal({"D2", "D1", ""}, t.Db().CSVToDataTable(shown).Rows.Cast(Of DataRow).Select(Function(r) r("单据号码").ToString))
                IO.File.Delete(shown)
                f.Hide()
            End Using
            Assert.Empty(m.Messages)
        End Using
    End Sub
End Class

''' <summary>Frm_KDimport (导入收据\送货单): bills from a spreadsheet.</summary>
Public Class KDimportTests

    <Fact>
    Public Sub ImportsTheBillsOfAnXlsFile()
        Using t As New TestDb, m As New Modal
            Dim xls = IO.Path.Combine(t.Folder, "单据.xls")
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
            Dim sh = wb.CreateSheet("Sheet1")
            Dim rows = {({"单号", "日期", "客户", "金额"}), ({"D001", "2026-01-05", "张三", "12.5"}), ({"D002", "2026-01-06", "李四", "30"})}
            For i = 0 To rows.Length - 1
                Dim r = sh.CreateRow(i)
                For j = 0 To 3
                    r.CreateCell(j).SetCellValue(rows(i)(j))
                Next
            Next
            Using fs = IO.File.Create(xls)
                wb.Write(fs)
            End Using
            Using f As New Global.PrintWin.Frm_KDimport
                f.Show()
                f.Txt_filename.Text = xls
                f.Com_djbh.Text = "[系统自动生成]"
                f.Com_djhm.Text = "[单号]"
                f.Com_date.Text = "[日期]"
                f.Com_fkrmc.Text = "[客户]"
                f.Com_je.Text = "[金额]"
                f.Button4.PerformClick()
                f.ToolStripButton7.PerformClick()
                f.Hide()
            End Using
            Assert.Equal({"追加数据成功!"}, m.Messages)
            Assert.Equal("D001张三12.5|D002李四30", String.Join("|", t.Db().myds("select 单据号码, 付款人名称, 金额 from 收款收据 order by 编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) String.Concat(r.ItemArray))))
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheFileDialogLeavesTheColumnChoices()
        Using t As New TestDb, m As New Modal, f As New Global.PrintWin.Frm_KDimport
            f.Show()
            m.OnDialog = Sub(d) d.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
            f.Button1.PerformClick()
            Assert.Equal("", f.Txt_filename.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumberMode4GivesTenDigitBillNumbers()
        Using t As New TestDb, m As New Modal
            Dim xls = IO.Path.Combine(t.Folder, "单据.xls")
            Dim sheet As New DataTable
            sheet.Columns.Add("客户")
            sheet.Rows.Add("张三")
            sheet.Rows.Add("李四")
            Global.PrintWin.ExprotXLS.ExportDataTableToExcel(sheet, xls, "Sheet1")
            t.Db().mycmd("update 系统配置 set 项值='4' where 编号=1")
            Using f As New Global.PrintWin.Frm_KDimport
                f.Show()
                f.Txt_filename.Text = xls
                f.Com_djbh.Text = "[系统自动生成]"
                f.Com_djhm.Text = "[系统自动生成]"
                f.Com_date.Text = "[当前日期]"
                f.Com_fkrmc.Text = "[客户]"
                f.Button4.PerformClick()
                f.ToolStripButton7.PerformClick()
            End Using
            Assert.Equal({"追加数据成功!"}, m.Messages)
            Assert.Equal("0000000001张三|0000000002李四", String.Join("|", t.Db().myds("select 单据号码, 付款人名称 from 收款收据 order by 编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) String.Concat(r.ItemArray))))
        End Using
    End Sub
End Class
