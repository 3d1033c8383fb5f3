Imports PrintWin

''' <summary>批量导入开单数据 (Frm_exKDimport): the rows of an .xls through the default import configuration.</summary>
Public Class WaybillImportTests

    <Fact>
    Public Sub 按默认导入配置导入xls的运单()
        Using t As New TestDb, m As New Modal()
            Dim xls = IO.Path.Combine(t.Folder, "运单.xls")
            Dim sheet As New DataTable
            sheet.Columns.Add("运单号")
            sheet.Columns.Add("收件人")
            sheet.Rows.Add("SF001", "王收")
            sheet.Rows.Add("SF002", "赵收")
            ExprotXLS.ExportDataTableToExcel(sheet, xls, "Sheet1")
            Dim db = t.Db()
            db.mycmd("insert into 收据导入配置 (模板名称, 是否默认) values ('运单', 'True')")
            For Each c As DataColumn In db.myds("select * from 收据导入配置").Tables(0).Columns
                db.mycmd("update 收据导入配置 set " & c.ColumnName & "='' where " & c.ColumnName & " is null")
            Next
            db.mycmd("update 收据导入配置 set 导入文件='" & xls & "', 单据编号='[系统自动生成]', 单据号码='[运单号]', 单据日期='[当前日期]', 付款人名称='[收件人]'")
            Using f As New Frm_exKDimport
                f.Show()
                Assert.Equal("运单", f.Com_mbmc.Text)
                f.Button4.PerformClick()
                f.ToolStripButton7.PerformClick()
            End Using
            Assert.Equal({"追加数据成功!"}, m.Messages)
            Assert.Equal("SF001:王收,SF002:赵收", t.Value("select group_concat(单据号码||':'||付款人名称) from (select * from 收款收据 order by 单据号码)"))
        End Using
    End Sub

    <Fact>
    Public Sub 选择文件填入导入文件和表的列()
        Using t As New TestDb, m As New Modal(), f As New Frm_exKDimport
            Dim xls = IO.Path.Combine(t.Folder, "运单.xls")
            Dim sheet As New DataTable
            sheet.Columns.Add("运单号")
            sheet.Columns.Add("收件人")
            ExprotXLS.ExportDataTableToExcel(sheet, xls, "Sheet1")
            f.Show()
            m.OnDialog = Sub(d)
                             d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = xls
                             d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                         End Sub
            f.Button1.PerformClick()
            Assert.Equal(xls, f.Txt_filename.Text)
            Assert.Equal({"[运单号]", "[收件人]", "[系统自动生成]", "[当前日期]"}, f.Com_djhm.Items.Cast(Of String))
        End Using
    End Sub
End Class
