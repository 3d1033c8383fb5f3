Imports System.Globalization
Imports System.Threading
Imports PrintWin

''' <summary>Access SQL taken from the forms, run through databaseOle over SQLite.</summary>
Public Class AccessSqlTests

    <Fact>
    Public Sub TopAndParenthesisedUnion()
        Using t As New TestDb
            Dim db = t.Db()
            db.mycmd("insert into 客户资料 (单位名称) values ('甲'), ('乙'), ('丙')")
            ' Frm_sjrinfo.RecordEditor
            Assert.Equal("3", db.ReturnValue("select top 1 客户编号 FROM 客户资料 order by 客户编号 desc"))
            Assert.Equal("2", db.ReturnValue("select top 1 max(客户编号) FROM 客户资料 Where 客户编号< " & 3))
            ' Frm_sksj.ProductLookup: the two newest lines of this payer and of the others
            db.mycmd("insert into 商品清单 (货号) values ('A1')")
            db.mycmd("insert into 收款收据 (付款人名称) values ('P'), ('P'), ('P'), ('Q')")
            db.mycmd("insert into 收据明细 (单据编号, 货号, 单价) values (1, 'A1', 1), (2, 'A1', 2), (3, 'A1', 3), (4, 'A1', 4)")
            Dim sql = "(SELECT TOP 2 收据明细.编号,收款收据.单据日期,   收款收据.付款人名称,  收据明细.单价"
            sql = sql & " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号"
            sql = sql & "  WHERE 收款收据.付款人名称='P' and 收据明细.货号 ='A1'"
            sql = sql & " ORDER BY  收据明细.编号 DESC)"
            sql = sql & "   UNION "
            sql = sql & " (SELECT TOP  2 收据明细.编号,收款收据.单据日期,  收款收据.付款人名称,   收据明细.单价"
            sql = sql & " FROM (商品清单 INNER JOIN 收据明细 ON 商品清单.货号 = 收据明细.货号) INNER JOIN 收款收据 ON 收据明细.单据编号 = 收款收据.编号"
            sql = sql & " WHERE 收款收据.付款人名称<>'P'  and 收据明细.货号 ='A1'"
            sql = sql & " ORDER BY  收据明细.编号 DESC)"
            sql = sql & " ORDER BY  收据明细.编号 DESC,收款收据.付款人名称 "
            Assert.Equal("4,3,2", String.Join(",", db.myds(sql).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("编号"))))
        End Using
    End Sub

    <Fact>
    Public Sub DateLiteralsMatchDatesWrittenAsText()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("zh-CN")
        Try
            Using t As New TestDb
                Dim db = t.Db()
                Dim d As New Date(2026, 3, 5, 14, 30, 0)
                ' written as Frm_sksj.BillSave writes 单据日期: DateTimePicker.Value.ToString
                For Each day In {d.AddMonths(-1), d, d.AddDays(1), d.AddDays(10)}
                    db.mycmd("insert into 收款收据 (单据日期, 付款人名称) values ('" & day.ToString & "', 'A')")
                Next
                ' Frm_shysqk: one day, a range, today by year()/month()/day()
                Dim q = " SELECT *  FROM 应收款明细表 where 客户名称 like '%A%'"
                Assert.Single(db.myds(q & " and   format(单据日期,'yyyy-mm-dd')=#" & d.ToShortDateString() & "#").Tables(0).Rows)
                Assert.Equal(2, db.myds(q & " and 单据日期 >=#" & d.AddMonths(-1).ToShortDateString() & "# and 单据日期<=#" & d.AddDays(1).ToShortDateString() & "#").Tables(0).Rows.Count)
                Assert.Single(db.myds(q & " and year(单据日期) =" & d.Year & " and month(单据日期) =" & d.Month & " and day(单据日期) =" & d.Day).Tables(0).Rows)
                Assert.Equal(d, CDate(db.ReturnValue("select 单据日期 from 应收款明细表 where 编号=2")))
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub PositionalParametersWithLogo()
        Using t As New TestDb
            Dim db = t.Db()
            ' Frm_Company.updateDate: ? bound by position whatever their names, then :logo
            Dim con = db.myconnect()
            con.Open()
            Dim cmd As Object = Activator.CreateInstance(con.GetType().Assembly.GetType("System.Data.OleDb.OleDbCommand"), "update 企业资料 set 公司名称=?,户名=?, 购买日期=? ,logo=:logo", con)
            cmd.Parameters.AddWithValue("@公司名称", "新公司")
            cmd.Parameters.AddWithValue("@户名", "李四")
            cmd.Parameters.AddWithValue("@购买日期", New Date(2026, 3, 5).ToShortDateString)
            cmd.Parameters.AddWithValue(":logo", New Byte() {1, 2, 3})
            cmd.ExecuteNonQuery()
            con.Close()
            Dim row = db.myds("select 公司名称, 户名, 购买日期, logo from 企业资料").Tables(0).Rows(0)
            Assert.Equal({"新公司", "李四", "2026-03-05 00:00:00"}, {row(0), row(1), row(2)})
            Assert.Equal(New Byte() {1, 2, 3}, row(3))
        End Using
    End Sub

    <Fact>
    Public Sub CCurAndCStr()
        Using t As New TestDb
            Dim db = t.Db()
            db.mycmd("insert into 商品清单 (货号, 期初库存, 库存数量, 进货价) values ('A1', 10, 4, 2.5)")
            ' Frm_kccc
            Dim row = db.myds("SELECT 商品清单.货号, CCur(期初库存 - 库存数量) AS 销售数量, CCur(商品清单.进货价*库存数量) AS 库存金额 FROM 商品清单  ").Tables(0).Rows(0)
            Assert.Equal({6.0, 10.0}, {CDbl(row("销售数量")), CDbl(row("库存金额"))})
            ' Frm_print_kdd joins on CStr of both sides
            db.mycmd("insert into 寄件人 (单位名称) values ('寄')")
            db.mycmd("insert into 客户资料 (单位名称) values ('收')")
            db.mycmd("insert into 快递单主表 (寄件人编号, 收件人编号) values ('1', 1)")
            Assert.Equal("寄", db.ReturnValue("SELECT 寄件人.单位名称 FROM ((快递单主表 INNER JOIN  寄件人 ON CStr(快递单主表.寄件人编号) = CStr(寄件人.用户编号)) INNER JOIN  客户资料 ON CStr(快递单主表.收件人编号) = CStr(客户资料.客户编号)) where 快递单主表.快递单编号=1"))
        End Using
    End Sub

    <Fact>
    Public Sub PlusJoinsTextColumns()
        Using t As New TestDb
            Dim db = t.Db()
            db.mycmd("insert into 客户资料 (单位名称, 省份, 县市, 区镇, 地址) values ('甲公司', '广东省', '深圳市', '南山区', '科技园1号'), ('乙公司', '广东省', '广州市', '', '天河路2号')")
            ' Frm_sksj.BillCommands: the customer pop-up's address
            Dim rows = db.myds("SELECT 客户编码, 单位名称, 姓名, 手机, 电话, 省份 + 县市 + 区镇 + 地址 AS 地址 FROM 客户资料 where 单位名称 like '%公司%' order by 客户编号").Tables(0).Rows
            Assert.Equal({"广东省深圳市南山区科技园1号", "广东省广州市天河路2号"}, {rows(0)("地址"), rows(1)("地址")})
        End Using
    End Sub
End Class
