Imports PrintWin

''' <summary>客户资料 (Frm_sjrinfo), its import (Frm_importKF), the picker (Frm_sjrinfoSelect), 寄件人 (Frm_jjrinfo), 车位 (Frm_CheWei).</summary>
Public Class CustomerTests

    Private Shared Sub 客户(ParamArray 名称() As String)
        For Each n In 名称
            Assert.True(New databaseOle().mycmd("insert into 客户资料 (客户编码,单位名称,地址,是否默认) values ('K" & n & "','" & n & "','" & n & "路','0')"))
        Next
    End Sub

    ''' <summary>Answers Mono's open-file dialog with the given path.</summary>
    Private Shared Sub 选文件(ByVal d As Form, ByVal path As String)
        d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = path
        d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub 新增客户并保存()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal()
            f.Show()
            f.ToolStripButton16.PerformClick()
            Dim 编码 = f.Txt_khbm.Text
            Assert.NotEqual("", 编码)
            f.T_s_dwmc.Text = "甲公司"
            f.T_s_address.Text = "一路1号"
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"保存成功！"}, m.Messages)
            Assert.Equal("一路1号", db.Value("select 地址 from 客户资料 where 客户编码='" & 编码 & "'"))
            Assert.Equal("1", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 重复的单位名称不保存()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal()
            客户("甲")
            f.Show()
            f.T_s_dwmc.Text = "甲"
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"单位名称已存在,请检查单位名称！"}, m.Messages)
            Assert.Equal("1", db.Value("select count(*) from 客户资料"))
        End Using
    End Sub

    <Fact>
    Public Sub 编辑选中行()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal()
            客户("甲", "乙")
            f.Show()
            f.DataGridView5.CurrentCell = f.DataGridView5.Rows(1).Cells("单位名称")
            f.ToolStripButton13.PerformClick()
            Assert.Equal("甲", f.T_s_dwmc.Text)
            f.T_s_name.Text = "张三"
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"更新成功！"}, m.Messages)
            Assert.Equal("张三", db.Value("select 姓名 from 客户资料 where 单位名称='甲'"))
        End Using
    End Sub

    <Fact>
    Public Sub 首条下一条最后条上一条()
        Using db As New TestDb, f As New Frm_sjrinfo
            客户("甲", "乙", "丙")
            f.Show()
            f.ToolStripButton29.PerformClick()
            Assert.Equal("甲", f.T_s_dwmc.Text)
            f.ToolStripButton31.PerformClick()
            Assert.Equal("乙", f.T_s_dwmc.Text)
            f.ToolStripButton32.PerformClick()
            Assert.Equal("丙", f.T_s_dwmc.Text)
            f.ToolStripButton30.PerformClick()
            Assert.Equal("乙", f.T_s_dwmc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 删除当前客户()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal("Yes")
            客户("甲", "乙")
            f.Show()
            f.ToolStripButton29.PerformClick()
            f.ToolStripButton33.PerformClick()
            Assert.Equal({"是否删除！", "删除成功！"}, m.Messages)
            Assert.Equal("乙", db.Value("select group_concat(单位名称) from 客户资料"))
            Assert.Equal("1", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 搜索()
        Using db As New TestDb, f As New Frm_sjrinfo
            客户("甲一", "乙二", "甲三")
            f.Show()
            f.ToolStripComboBox4.Text = "单位名称"
            f.ToolStripTextBox1.Text = "甲"
            f.ToolStripButton1.PerformClick()
            Assert.Equal("2", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 类别树()
        Using db As New TestDb, f As New Frm_sjrinfo
            客户("甲", "乙")
            db.Db().mycmd("update 客户资料 set 类别='批发' where 单位名称='甲'")
            f.Show()
            Assert.Equal({"批发"}, f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0)
            Assert.Equal("1", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 点类别树后列名不变()
        Using db As New TestDb, f As New Frm_sjrinfo
            客户("甲")
            db.Db().mycmd("update 自定义字段对应表 set 转换后列名='客户名称' where 表名='客户资料' and 字段名='单位名称'")
            db.Db().mycmd("update 自定义字段对应表 set 是否显示='0' where 表名='客户资料' and 字段名='地址'")
            f.Show()
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
            Assert.Equal("客户名称", f.DataGridView5.Columns("单位名称").HeaderText)
            Assert.False(f.DataGridView5.Columns("地址").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub 导出客户()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal()
            客户("甲", "乙")
            f.Show()
            f.ToolStripButton9.PerformClick()
            Dim t = db.Db().CSVToDataTable(IO.Path.Combine(IO.Path.GetTempPath(), "fileUrl.xls"))
            Assert.Equal({"乙", "甲"}, t.Rows.Cast(Of DataRow).Select(Function(r) r("单位名称").ToString))
        End Using
    End Sub

    <Fact>
    Public Sub 从xls导入客户()
        Using db As New TestDb, f As New Frm_sjrinfo, m As New Modal()
            Dim xls = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".xls")
            Dim t As New DataTable
            For Each c In {"客户编码", "单位名称", "地址", "姓名", "手机", "电话"}
                t.Columns.Add(c)
            Next
            t.Rows.Add("", "甲", "一路", "张三", "139", "")
            t.Rows.Add("K2", "乙", "二路", "李四", "138", "010")
            ExprotXLS.ExportDataTableToExcel(t, xls, "URL")
            m.OnDialog = Sub(d)
                             If TypeOf d Is Frm_importKF Then
                                 d.BeginInvoke(Sub()
                                                   Dim k = DirectCast(d, Frm_importKF)
                                                   k.Button1.PerformClick()
                                                   k.Button2.PerformClick()
                                                   k.Close()
                                               End Sub)
                             Else
                                 选文件(d, xls)
                             End If
                         End Sub
            f.Show()
            f.ToolStripButton7.PerformClick()
            Assert.Equal({"追加数据成功!"}, m.Messages)
            Assert.Equal("2", f.ToolStripLabel8.Text)
            Assert.Equal("K2", db.Value("select 客户编码 from 客户资料 where 姓名='李四'"))
            Assert.NotEqual("", db.Value("select 客户编码 from 客户资料 where 单位名称='甲'"))
            IO.File.Delete(xls)
        End Using
    End Sub

    <Fact>
    Public Sub 表头不以分号结尾也能导入客户()
        Using db As New TestDb, f As New Frm_importKF, m As New Modal()
            f.Show()
            For Each 表头 In {"客户编码;单位名称;姓名", "客户编码;单位名称;姓名;;"}
                f.TextBox1.Text = 表头
                f.RichTextBox1.Text = "K1;甲;张三;;"
                f.Button2.PerformClick()
            Next
            Assert.Equal({"追加数据成功!", "追加数据成功!"}, m.Messages)
            Assert.Equal("K1|甲|张三,K1|甲|张三", db.Value("select group_concat(客户编码||'|'||单位名称||'|'||姓名) from 客户资料"))
        End Using
    End Sub

    <Fact>
    Public Sub 新增寄件人设为默认()
        Using db As New TestDb, f As New Frm_jjrinfo, m As New Modal()
            Assert.True(db.Db().mycmd("insert into 寄件人 (单位名称,是否默认) values ('旧','1')"))
            f.Show()
            Assert.False(f.Txt_khbm.Visible)
            f.ToolStripButton16.PerformClick()
            f.T_s_dwmc.Text = "新"
            f.T_s_mobile.Text = "137"
            f.CheckBox1.Checked = True
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"保存成功！"}, m.Messages)
            Assert.Equal("新", db.Value("select 单位名称 from 寄件人 where 是否默认='1'"))
            Assert.Equal("0", db.Value("select 是否默认 from 寄件人 where 单位名称='旧'"))
            Assert.Equal("2", f.ToolStripLabel8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 编辑寄件人()
        Using db As New TestDb, f As New Frm_jjrinfo, m As New Modal()
            db.Db().mycmd("insert into 寄件人 (单位名称,地址) values ('甲','一路')")
            f.Show()
            f.ToolStripButton13.PerformClick()
            Assert.Equal("一路", f.T_s_address.Text)
            f.T_s_address.Text = "二路"
            f.ToolStripButton28.PerformClick()
            Assert.Equal({"保存成功！"}, m.Messages)
            Assert.Equal("二路|1", db.Value("select 地址 || '|' || count(*) from 寄件人"))
        End Using
    End Sub

    <Fact>
    Public Sub 选择客户()
        Using db As New TestDb, f As New Frm_sjrinfoSelect
            客户("甲", "乙")
            f.Show()
            f.DataGridView5.CurrentCell = f.DataGridView5.Rows(1).Cells(0)
            f.ToolStripButton5.PerformClick()
            Assert.Equal("甲路", Frm_sjrinfoSelect.objrowID)
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub 新增车位并选择()
        Using db As New TestDb, f As New Frm_CheWei, m As New Modal()
            f.Show()
            f.Txt_cwh.Text = "A-01"
            f.Button1.PerformClick()
            Assert.Equal({"保存成功！"}, m.Messages)
            f.DataGridView5.CurrentCell = f.DataGridView5.Rows(0).Cells(0)
            f.ToolStripButton5.PerformClick()
            Assert.Equal(db.Value("select 编号 from 车位号管理 where 车位号='A-01'"), Frm_CheWei.objrowID)
        End Using
    End Sub

    <Fact>
    Public Sub 没有车位时选择不出错()
        Using db As New TestDb, f As New Frm_CheWei, m As New Modal()
            f.Show()
            f.ToolStripButton5.PerformClick()
            Assert.Equal({"没有选择记录！"}, m.Messages)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
