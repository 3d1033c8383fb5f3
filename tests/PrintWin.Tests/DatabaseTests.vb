Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports PrintWin

''' <summary>databaseOle, the data layer every form uses, over the SQLite stand-in.</summary>
Public Class DatabaseTests

    <Fact>
    Public Sub FirstUseMakesTheDatabaseFromTheSchema()
        Using t As New TestDb
            Dim db = t.Db()
            Assert.False(File.Exists(t.File))
            Assert.True(db.mycmd("insert into 系统用户 (用户名) values ('张三')"))
            Assert.Equal("SQLite format 3", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(t.File), 0, 15))
            Assert.False(db.mycmd("insert into 无此表 values (1)"))
        End Using
    End Sub

    <Fact>
    Public Sub QueriesReadWhatWasWritten()
        Using t As New TestDb
            Dim db = t.Db()
            Assert.Equal(1, db.ReturnMaxValue("select max(编号) from 收款收据"))
            Assert.False(db.ReturnValueIsBeing("select * from 收款收据"))
            db.mycmd("insert into 收款收据 (编号, 付款人名称) values (7, '张三')")
            Assert.Equal(8, db.ReturnMaxValue("select max(编号) from 收款收据"))
            Assert.True(db.ReturnValueIsBeing("select * from 收款收据 where 付款人名称='张三'"))
            Assert.Equal("张三", db.ReturnValue("select 付款人名称 from 收款收据"))
            Assert.Equal("张三", db.myds("select * from 收款收据").Tables(0).Rows(0)("付款人名称"))
            Dim rd = db.myrd("select 编号, 付款人名称 from 收款收据")
            Assert.True(rd.Read())
            Assert.Equal("张三", rd("付款人名称"))
            Assert.Equal(7L, rd.GetValue(0))
            rd.Close()
            Dim cb As New ComboBox
            db.CreatDrp(cb, "select 用户名, 用户编号 from 系统用户", "用户名", "用户编号")
            Assert.Equal("admin", cb.Items(0).ToString)
            Assert.Equal(1, CType(cb.Items(0), ComBOBoxItem).ID)
        End Using
    End Sub

    <Fact>
    Public Sub AReaderQueryThatFailsRaisesItsError()
        Using t As New TestDb
            Dim ex = Record.Exception(Function() t.Db().myrd("select * from 无此表"))
            Assert.NotNull(ex)
            Assert.Contains("无此表", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub ReadersReturnNoWhenTheQueryFails()
        Using t As New TestDb
            Dim db = t.Db()
            Assert.False(db.ReturnValueIsBeing("select * from 无此表"))
            Dim sql = "select 名称, 编号 from 无此表"
            Assert.Null(db.CreatDrp(New ComboBox, sql, "名称", "编号"))
            Assert.Null(db.CreatDrp2(New ToolStripComboBox, sql, "名称", "编号"))
            Assert.Null(db.CreatLIST(New ListBox, sql, "名称", "编号"))
            Assert.Null(db.CreatListView(New ListView, sql, "名称", "编号"))
            Assert.Null(db.CreatDrpSelectBlankItem(New ComboBox, sql, "名称", "编号"))
            Assert.Null(db.CreatDrpSelectBlankItemZero(New ComboBox, sql, "名称", "编号"))
        End Using
    End Sub

    <Fact>
    Public Sub BackTrans2CommitsAllOrNothing()
        Using t As New TestDb, m As New Modal
            Dim db = t.Db()
            Assert.True(db.backTrans2(New ArrayList From {"insert into 系统用户 (用户名) values ('甲')", "insert into 系统用户 (用户名) values ('乙')"}))
            Assert.False(db.backTrans2(New ArrayList From {"insert into 系统用户 (用户名) values ('丙')", "insert into 无此表 values (1)"}))
            Assert.Equal("admin,甲,乙", String.Join(",", db.myds("select 用户名 from 系统用户 order by 用户编号").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0))))
            Assert.StartsWith("第 2 行数据报错！insert into 无此表", m.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub CheckPopedomNeedsARightRowExceptForAdmin()
        Dim old = DataStr.username
        Using t As New TestDb, m As New Modal
            Dim db = t.Db()
            Try
                DataStr.username = "admin"
                Assert.True(db.CheckPopedom("admin", "商品资料"))
                DataStr.username = "张三"
                db.mycmd("insert into 权限清单 (用户, 权限名称) values ('张三', '商品资料')")
                Assert.True(db.CheckPopedom("张三", "商品资料"))
                Assert.Empty(m.Messages)
                Assert.False(db.CheckPopedom("李四", "商品资料"))
                Assert.Equal({"您没有 商品资料 的权限！"}, m.Messages)
            Finally
                DataStr.username = old
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CheckPopedomSaysNoWhenTheDatabaseCannotBeRead()
        Dim old = DataStr.username
        Using t As New TestDb, m As New Modal
            Try
                DataStr.username = "张三"
                File.WriteAllText(t.File, "not a database")
                Assert.False(t.Db().CheckPopedom("张三", "商品资料"))
                Assert.Empty(m.Messages)
            Finally
                DataStr.username = old
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TableExportedAsXlsReadsBack()
        Using t As New TestDb
            Dim db = t.Db()
            Dim file = Path.Combine(t.Folder, "users.xls")
            ExprotXLS.ExportDataTableToExcel(db.myds("select 用户编号, 用户名 from 系统用户").Tables(0), file, "Sheet1")
            Dim back = db.CSVToDataTable(file)
            Assert.Equal({"用户编号", "用户名"}, back.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Assert.Equal({"1", "admin"}, back.Rows(0).ItemArray)
        End Using
    End Sub

    <Fact>
    Public Sub GridShownInExcelLeavesOutHiddenColumns()
        Using t As New TestDb
            Dim dgv As New DataGridView With {.AllowUserToAddRows = False}
            dgv.Columns.Add("货号", "货号")
            dgv.Columns.Add("编号", "编号")
            dgv.Columns("编号").Visible = False
            dgv.Rows.Add("A1", "9")
            Dim before = Directory.GetFiles(Path.GetTempPath(), "PrintWin_*.xls")
            t.Db().DatagridViewToExcel(dgv)
            Dim shown = Directory.GetFiles(Path.GetTempPath(), "PrintWin_*.xls").Except(before).Single()
            Dim back = t.Db().CSVToDataTable(shown)
            File.Delete(shown)
            Assert.Equal({"货号"}, back.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Assert.Equal({"A1"}, back.Rows(0).ItemArray)
        End Using
    End Sub

    <Fact>
    Public Sub SqlClientPartsUseTheSameFile()
        Using t As New TestDb
            t.Db().mycmd("update 企业资料 set 公司名称='蓝橙'")
            ' ErrorInfo.Button2's query through database (SqlClient)
            Dim rd = New database().myrd("SELECT top 1 公司名称,电话,地址,授权号,注册码,使用日期 FROM 企业资料")
            Assert.True(rd.Read())
            Assert.Equal("蓝橙", rd("公司名称"))
            rd.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PinYinGetGivesTheInitialsOfChineseText()
        Assert.Equal("YGSAB", Global.PrintWin.databaseOle.PinYinGet("乙公司ab"))
    End Sub
End Class
