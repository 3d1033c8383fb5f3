''' <summary>The shared dialogs: Frm_zdy, Frm_systemconfig, Frm_SetTable, Frm_showpicture.</summary>
Public Class DialogTests

    <Fact>
    Public Sub ZdySavesTheCaptionsAndReturnsOK()
        Using t As New TestDb, m As New Modal("OK")
            Dim f As New Global.PrintWin.Frm_zdy
            f.tableStr = "库存查询"
            m.OnDialog = Sub(d) d.BeginInvoke(Sub()
                                                  Dim z = CType(d, Global.PrintWin.Frm_zdy)
                                                  Dim row = z.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("字段名").Value) = "品名")
                                                  row.Cells("转换后列名").Value = "商品名称"
                                                  row.Cells("是否显示").Value = False
                                                  z.Button2.PerformClick()
                                              End Sub)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Equal({"保存成功！"}, m.Messages)
            Assert.Equal("商品名称|0", t.Value("select 转换后列名 || '|' || 是否显示 from 自定义字段对应表 where 表名='库存查询' and 字段名='品名'"))
            Assert.Equal("货号", t.Value("select 转换后列名 from 自定义字段对应表 where 表名='库存查询' and 字段名='货号'"))
        End Using
    End Sub

    <Fact>
    Public Sub SystemconfigShowsAndSavesItsRow()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_systemconfig With {.objint = "37"}
                f.Show()
                Assert.Equal("明细小数位数", f.Txt_configname.Text)
                f.Txt_configvlaue.Text = "3"
                f.Button2.PerformClick()
                f.Txt_configvlaue.Text = " "
                f.Button2.PerformClick()
            End Using
            Assert.Equal({"保存成功！", "没有输入项值！"}, m.Messages)
            Assert.Equal("3", t.Value("select 项值 from 系统配置 where 编号=37"))
        End Using
    End Sub

    <Fact>
    Public Sub SetTableRenamesTheMappedColumns()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_SetTable
                f.Show()
                f.Button2.PerformClick()
            End Using
            Assert.Equal({"更新成功!"}, m.Messages)
            Assert.Equal("制单人", t.Value("select 转换后列名 from 自定义字段对应表 where 表名='送货单' and 字段名='经手人'"))
            Assert.Equal("商品名称", t.Value("select 转换后列名 from 自定义字段对应表 where 表名='送货单明细' and 字段名='品名'"))
        End Using
    End Sub

    <Fact>
    Public Sub SetTableRenamesTheHeaderWithoutDetailLines()
        Using t As New TestDb, m As New Modal
            Using f As New Global.PrintWin.Frm_SetTable
                f.Show()
                f.TextBox2.Text = ""
                f.Button2.PerformClick()
            End Using
            Assert.Equal({"更新成功!"}, m.Messages)
            Assert.Equal("制单人", t.Value("select 转换后列名 from 自定义字段对应表 where 表名='送货单' and 字段名='经手人'"))
        End Using
    End Sub

    <Fact>
    Public Sub ShowpictureAsViewerTogglesZoomOnClick()
        Using f As New Global.PrintWin.Frm_showpicture
            f.PictureBox1.Image = New Bitmap(8, 8)
            f.Show()
            Assert.False(f.Button1.Visible)
            Dim before = f.PictureBox1.SizeMode
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox1, {EventArgs.Empty})
            Assert.NotEqual(before, f.PictureBox1.SizeMode)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox1, {EventArgs.Empty})
            Assert.Equal(before, f.PictureBox1.SizeMode)
        End Using
    End Sub
End Class
