Imports System.Reflection
Imports PrintWin

Public Class BankSlipTests

    <Fact>
    Public Sub AddedTemplateMadeDefaultIsUsedByThePrintScreen()
        Using db As New TestDb
            Dim name = "支票" & Guid.NewGuid.ToString("N").Substring(0, 6)
            Dim report = IO.Path.Combine(My.Application.Info.DirectoryPath, "report")
            Dim frx = IO.Path.Combine(db.Folder, name & ".frx")
            IO.File.WriteAllText(frx, IO.File.ReadAllText(IO.Path.Combine(report, "支票.frx")).Replace("支票 [", name & " ["))
            Try
                Using m As New Modal("Yes"), f As New Frm_mb_zp
                    m.OnDialog = Sub(d) d.BeginInvoke(Sub() CType(d, Frm_showpicture).Button1.PerformClick())
                    f.Show()
                    f.OpenFileDialog1.FileName = frx
                    GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.OpenFileDialog1, {New ComponentModel.CancelEventArgs})
                    f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
                    f.ToolStripButton4.PerformClick()
                    Assert.Equal({"你是否设置默认的同时，隐藏掉其它模板？", "设置成功！"}, m.Messages)
                End Using
                Assert.Equal("0", db.Value("select 是否显示 from 支票模板 where 模板名称='支票'"))
                Using f As New Frm_zp
                    f.Show()
                    Assert.Equal(name, f.ComboBox1.Text)
                    f.Button1.PerformClick()
                    Assert.StartsWith(name & " ", f.PreviewControl1.Text)
                End Using
            Finally
                IO.File.Delete(IO.Path.Combine(report, name & ".frx"))
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EachSlipShowsItsFields()
        Using db As New TestDb, m As New Modal()
            For Each f As Frm_zp In {New Frm_zp, New Frm_jzd, New Frm_ywwts, New Frm_dhpz}
                f.Show()
                f.Txt_dh.Text = "A001"
                f.Txt_fkr.Text = "甲公司"
                f.Txt_skr.Text = "乙公司"
                f.Txt_je.Text = "1234.5"
                f.Txt_yt.Text = "货款"
                f.Button1.PerformClick()
                For Each s In {f.Text.Replace("打印", "") & " A001", "付款人:甲公司", "收款人:乙公司", "金额:1234.5", "大写:壹贰叁肆伍零", "用途:货款"}
                    Assert.Contains(s, f.PreviewControl1.Text)
                Next
                f.Close()
            Next
            Assert.Equal("A001", DataStr.电汇凭证单号)
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PrintWithNoPrinterShowsTheErrorAndTheSlipStays()
        Using db As New TestDb, m As New Modal(), f As New Frm_zp
            f.Show()
            f.Txt_dh.Text = "A002"
            f.Button2.PerformClick()
            Assert.Equal({"No printers are installed."}, m.Messages)
            Assert.True(f.Visible)
            Assert.Contains("支票 A002", f.PreviewControl1.Text)
        End Using
    End Sub
End Class
