Imports System.IO

''' <summary>The print screens, rendering through the templates (report\*.frx beside the exe).</summary>
Public Class PrintTests

    Private Shared ReadOnly Dir As String = Path.GetDirectoryName(GetType(Global.PrintWin.Frm_reports).Assembly.Location)

    <Fact>
    Public Sub ReportsDesignsAndShowsTheTemplateOfReportPatch()
        Global.PrintWin.DataStr.reportPatch = Path.Combine(Dir, "report", "收款收据.frx")
        Dim windows As New List(Of String)
        Using m As New Modal, f As New Global.PrintWin.Frm_reports
            m.OnDialog = Sub(d)
                             windows.Add(d.Text & ":" & d.Controls(0).Text)
                             d.Close()
                         End Sub
            f.Show()
            Assert.Contains("<DataBand Name=""Data1"" DataSource=""收款收据"">", f.DesignerControl1.Text)
            f.Hide()
        End Using
        Assert.Equal(1, windows.Count)
        Assert.StartsWith("预览:收款收据", windows(0))
    End Sub

    <Fact>
    Public Sub ProductListShowsTheProductsAndSavesOffsetsAndDefault()
        Using t As New TestDb, m As New Modal
            Dim db = t.Db()
            db.mycmd("insert into 商品清单 (货号, 品名, 规格, 单位) values ('A01', '铅笔', 'HB', '支')")
            db.mycmd("insert into 商品清单模板 (模板名称, 模板路径, 往下偏移, 往右偏移) values ('小标签', '\report\商品清单.frx', 3, 4)")
            Using f As New Global.PrintWin.Frm_printProduct
                f.objcmdstr = "SELECT *  from 商品清单"
                f.Show()
                Assert.Contains("A01 铅笔 HB 支", f.PreviewControl1.Text)
                Assert.DoesNotContain("SELECT", f.PreviewControl1.Text)
                f.TextBox21.Text = "5"
                f.Button2.PerformClick()
                Assert.Equal("5", t.Value("select 往下偏移 from 商品清单模板 where 模板名称='商品清单'"))
                f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact("小标签")
                Assert.Equal("4", f.TextBox22.Text)
                f.Button3.PerformClick()
                Assert.Equal("小标签", t.Value("select 模板名称 from 商品清单模板 where 是否默认='1'"))
                f.Hide()
            End Using
            Assert.Equal({"设置成功！"}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingTemplateFileIsReported()
        Using t As New TestDb, m As New Modal
            t.Db().mycmd("update 商品清单模板 set 模板路径='\report\无此模板.frx'")
            Using f As New Global.PrintWin.Frm_printProduct
                f.objcmdstr = "SELECT *  from 商品清单"
                f.Show()
                Assert.Equal("", f.PreviewControl1.Text)
                f.Hide()
            End Using
            Assert.Single(m.Messages)
            Assert.Contains("FileNotFoundException", m.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub WaybillsShowWithTheirTemplateAndSaveOffsets()
        Using t As New TestDb, m As New Modal
            Dim db = t.Db()
            db.mycmd("insert into 寄件人 (用户编号, 姓名, 电话) values (7, '李寄', '0571-1')")
            db.mycmd("insert into 客户资料 (客户编号, 单位名称) values (9, '收件公司')")
            db.mycmd("insert into 快递单主表 (快递单编号, 运单号, 寄件人编号, 收件人编号, 快递单模板编号, 姓名, 地址) values (1, 'SF001', 7, 9, '快递单', '王收', '中山路1号')")
            db.mycmd("insert into 快递单主表 (快递单编号, 运单号, 寄件人编号, 收件人编号, 快递单模板编号, 姓名) values (2, 'SF002', 7, 9, '快递单', '赵收')")
            Global.PrintWin.DataStr.快递单编号 = "1"
            Using f As New Global.PrintWin.Frm_print_kdd
                f.Show()
                Assert.Equal({"上一张", "下一张", "确定", "打印"}, {f.Button5.Text, f.Button6.Text, f.Button7.Text, f.Button8.Text})
                Assert.Contains("运单号:SF001 寄件人:李寄", f.PreviewControl1.Text)
                Assert.DoesNotContain("SF002", f.PreviewControl1.Text)
                f.TextBox22.Text = "8"
                f.Button2.PerformClick()
                Assert.Equal("8", t.Value("select 往右偏移 from 快递模板 where 模板名称='快递单'"))
                Assert.Equal("8", f.TextBox22.Text)
                f.Button6.PerformClick()
                Assert.Contains("运单号:SF002", f.PreviewControl1.Text)
                f.Button7.PerformClick()
                Assert.Equal("2", f.objbill)
            End Using
            Global.PrintWin.DataStr.快递单编号 = "1;2;"
            Using f As New Global.PrintWin.Frm_print_kdd
                f.Show()
                Assert.Contains("SF001", f.PreviewControl1.Text)
                Assert.Contains("SF002", f.PreviewControl1.Text)
                f.Hide()
            End Using
            Assert.Empty(m.Messages)
        End Using
    End Sub

    Private Shared Sub TwoReceipts(db As Global.PrintWin.databaseOle)
        db.mycmd("insert into 收款收据模板 (模板名称, 模板路径) values ('二联', '\report\收款收据.frx')")
        db.mycmd("insert into 收款收据 (编号, 模板名称, 单据号码, 付款人名称, 金额) values (1, '二联', 'SK001', '张三', 30)")
        db.mycmd("insert into 收款收据 (编号, 单据号码, 付款人名称) values (2, 'SK002', '李四')")
        db.mycmd("insert into 收据明细 (单据编号, 货号, 数量, 单价, 金额) values (1, 'A01', 3, 10, 30)")
    End Sub

    <Fact>
    Public Sub ReceiptsPrintWithTheirOwnTemplateAndReturnTheBill()
        Using t As New TestDb, m As New Modal
            TwoReceipts(t.Db())
            Global.PrintWin.DataStr.收款收据单号 = "1;"
            Dim template As String = Nothing, shown As String = Nothing
            m.OnDialog = Sub(d)
                             Dim p = CType(d, Global.PrintWin.Frm_printsksj)
                             template = p.ComboBox1.Text
                             shown = p.PreviewControl1.Text
                             p.Button7.PerformClick()
                         End Sub
            Using f As New Global.PrintWin.Frm_printsksj
                Assert.Equal(DialogResult.OK, f.ShowDialog())
                Assert.Equal("1", f.objbill)
            End Using
            Assert.Equal("二联", template)
            Assert.DoesNotContain("Data Source", shown)
            Assert.Contains("单号:SK001 日期: 付款人:张三 金额:30", shown)
            Assert.Contains("A01  3 x 10 = 30", shown)
            Assert.DoesNotContain("SK002", shown)
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptListFromTheHomePageShowsEveryReceipt()
        Using t As New TestDb
            TwoReceipts(t.Db())
            Global.PrintWin.DataStr.收款收据单号 = Nothing
            Dim obj As New Global.PrintWin.Frm_PrintSKSJqd
            Global.PrintWin.Frm_PrintSKSJqd.isfromsksjqd = True
            obj.Show()
            Assert.Contains("SK001", obj.PreviewControl1.Text)
            Assert.Contains("SK002", obj.PreviewControl1.Text)
            obj.Close()
            Global.PrintWin.Frm_PrintSKSJqd.isfromsksjqd = False
        End Using
    End Sub

    <Fact>
    Public Sub StockListPrintsTheQueryOfFrm_kccc()
        Using t As New TestDb
            t.Db().mycmd("insert into 商品清单 (货号, 品名, 规格, 单位, 类别, 期初库存, 库存数量) values ('B02', '橡皮', '大', '块', '文具', 10, 4)")
            Using f As New Global.PrintWin.Frm_printKccc
                f.objcmdstr = "SELECT 商品清单.货号, 商品清单.品名, 商品清单.规格, 商品清单.类别, 商品清单.单位, CCur(库存数量) as 结余数量 FROM 商品清单  "
                f.Show()
                Assert.Equal("库存打印", f.Text)
                Assert.Contains("B02 橡皮 大 块 文具", f.PreviewControl1.Text)
                f.Hide()
            End Using
        End Using
    End Sub
End Class
