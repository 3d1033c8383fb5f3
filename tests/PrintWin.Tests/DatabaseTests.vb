Imports System.IO

''' <summary>databaseOle, the data layer every form uses, over the SQLite stand-in.</summary>
Public Class DatabaseTests

    <Fact>
    Public Sub FirstUseMakesTheDatabaseFromTheSchema()
        Using t As New TestDb
            Dim db = t.Db()
            Assert.False(File.Exists(t.File))
            Assert.True(db.mycmd("insert into 系统用户 (用户名) values ('张三')"))
            Assert.Equal("SQLite format 3", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(t.File), 0, 15))
            Assert.Equal("张三", db.ReturnValue("select 用户名 from 系统用户 where 用户名='张三'"))
            Assert.False(db.mycmd("insert into 无此表 values (1)"))
        End Using
    End Sub

    <Fact>
    Public Sub PinYinGetGivesTheInitialsOfChineseText()
        Assert.Equal("YGSAB", Global.PrintWin.databaseOle.PinYinGet("乙公司ab"))
    End Sub
End Class
