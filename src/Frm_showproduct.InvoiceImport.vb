Imports PrintWin.SoftInfo
Imports System.Math

Partial Public Class Frm_showproduct
    Inherits System.Windows.Forms.Form

#Region "设置GridView的行号"
    Private Sub DataGridView5_RowPostPaint(ByVal sender As Object, _
                                   ByVal e As DataGridViewRowPostPaintEventArgs) _
                                   Handles DataGridView5.RowPostPaint
        Try
            Dim rect As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.DataGridView5.RowHeadersWidth - 4, e.RowBounds.Height) '设置右边距为4个象素
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), Me.DataGridView5.RowHeadersDefaultCellStyle.Font, rect, Me.DataGridView5.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, _
                                       ByVal e As DataGridViewRowPostPaintEventArgs) _
                                       Handles DataGridView1.RowPostPaint
        Try
            Dim rect As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, Me.DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height) '设置右边距为4个象素
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), Me.DataGridView1.RowHeadersDefaultCellStyle.Font, rect, Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region
    Private Sub Frm_showproduct_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#Region "筛选TextChanged事件"
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripTextBox1.Text.Trim <> "" Then
            Dim filterText As String = Me.ToolStripTextBox1.Text.Replace("'", "''")
            SELECT4 = "SELECT *  FROM 商品清单 where 品名 like '%" + filterText + "%' or 规格 like '%" + filterText + "%' or 货号 like '%" + filterText + "%' or 拼音编码 like '%" + filterText + "%' order by 编号 desc"
            DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            Me.ToolStripLabel8.Text = DataGridView5.RowCount - 1
        Else
            SELECT4 = "SELECT *  FROM 商品清单   order by 编号 desc"
            DataGridView5.DataSource = objdbole.myds(SELECT4).Tables(0).DefaultView
            Me.ToolStripLabel8.Text = DataGridView5.RowCount - 1
        End If
    End Sub

#End Region
#Region "商品帮助"
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        Process.Start(My.Application.Info.DirectoryPath & "\help\商品资料新增、修改.exe")
    End Sub
#End Region

    Private Sub ToolStripButton19_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        Try
            Frm_printProduct.objcmdstr = "SELECT *  from 商品清单"
            Frm_printProduct.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim strSelect As String = "SELECT *  FROM 商品清单"
        DataGridView5.DataSource = objdbole.myds(strSelect).Tables(0).DefaultView
        Me.ToolStripLabel8.Text = DataGridView5.RowCount - 1
        DataGridView1.Visible = False

        DataGridView5.Visible = True
    End Sub

    Private Sub DataGridView5_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellClick
        ToolStripButton13_Click(sender, e)
    End Sub

    Private Sub DataGridView5_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub DataGridView5_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView5.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub

    Private Sub DataGridView1_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        If e.RowIndex > -1 Then
            If e.RowIndex Mod 2 = 0 Then
                DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 248, 255)
            Else
                DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        If e.RowIndex > -1 Then
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(235, 255, 255)
        End If
    End Sub
    '递归的找出所有的的指定文件文件。
    Public Function TransFiles(ByVal strDirect As String) As String

        '判断string 为空时直接返回
        If Not (strDirect Is Nothing) Then
            Dim curDir As New System.IO.DirectoryInfo(strDirect)

            '得到所有子文件
            For Each singleFile As System.IO.FileInfo In curDir.GetFiles
                If singleFile.FullName.ToString.Contains("cc3268.dll") Then
                    fullfile = singleFile.FullName.ToString
                    Exit Function
                End If
            Next

            '得到所有子目录，作递归调用
            For Each subDir As System.IO.DirectoryInfo In curDir.GetDirectories
                TransFiles(subDir.FullName)
            Next
        End If

    End Function


    Private Sub threadStart()
        Dim dbpath As String
        Try
            dbpath = SoftInfo.SKdbPath
            TransFiles(dbpath)

        Catch ex As Exception
        End Try
        Try
            If fullfile = "" Then
                dbpath = "C:\Program Files (x86)\开票软件"
                TransFiles(dbpath)
            End If
        Catch ex As Exception

        End Try

        If fullfile <> "" Then
            Dim sqliteclass = New sqliteDB
            Dim connstring As String = "Data Source=" + fullfile + ";Pooling=true;Password=YOUR_PASSWORD;"
            sqliteclass.connectionString = connstring
            Dim strSelect As String = ("SELECT SPMC,SPSM,GGXH,JLDW,DJ,SLV FROM XXFP_MX  group by SPMC,SPSM,GGXH,JLDW,DJ,SLV")
            Dim dr = sqliteclass.myrd(strSelect)
            Dim allcmd As New ArrayList
            Dim fpmcArraList As New ArrayList
            Dim num As Integer = 0
            Dim fpmc As String
            Dim BHstr As String
            While (dr.Read())
                If fpmcArraList.Contains(dr("SPMC")) = False Then
                    If objdbole.ReturnValueIsBeing("select top 1  品名  from 商品清单 where 品名='" & (dr("SPMC") & "").Replace("'", "''") & "'") = False Then
                        Try
                            BHstr = Round(CDec(dr("dj")), 4).ToString
                            fpmc = "INSERT INTO 商品清单"
                            fpmc &= " (期初库存,销售价, 含税售价,税率,折扣,货号, 条码, 拼音编码, 品名, 规格, 单位, 产地, 类别, 颜色, 尺寸, 重量, 保质期, 批次, "
                            fpmc &= "  许可证, 执行标准, 进货价, 最低售价,最高售价, 会员价, 自定义1, 自定义2, 自定义3, "
                            fpmc &= "  自定义4, 自定义5,  备注, 上货时间, 等级, 成份, 生产厂家, 库存位置, 库存数量, "
                            fpmc &= "  款号, 是否赠品, 品牌)"
                            fpmc &= "    VALUES('0','" & BHstr & "','" & BHstr * (dr("slv") + 1) & "','" & dr("slv") & "' ,'" & "100" & "','" & GetNum2(num) & "','" & "" & "' ,'" & databaseOle.PinYinGet(dr("SPMC")) & "' ,'" & (dr("SPMC") & "").Replace("'", "''") & "' ,'" & (dr("GGXH") & "").Replace("'", "''") & "' ,'" & (dr("jldw") & "").Replace("'", "''") & "' ,'" & "" & "' ,'" & "" & "' ,"
                            fpmc &= " '' ,'' ,'' ,'' ,'' ,'' ,'' ,'0' ,'" & BHstr & "' ,'" & BHstr & "' ,'" & BHstr & "' ,'' ,'' ,'' ,'' ,'' ,"
                            fpmc &= "'' ,'" & Now.ToString() & "' ,'' ,'' ,'' ,'' ,'0' ,'' ,'0' ,''  )"
                        Catch ex As Exception
                        End Try
                        allcmd.Add(fpmc)
                        fpmcArraList.Add(dr("SPMC"))
                        num += 1
                    End If
                End If
            End While
            dr.Close()

            If objdbole.backTrans2(allcmd) = True Then
                Dim strShow As String = "SELECT *  FROM 商品清单 order by 货号 desc"
                DataGridView5.DataSource = objdbole.myds(strShow).Tables(0).DefaultView
                Me.ToolStripLabel8.Text = DataGridView5.RowCount - 1
            Else
                MsgBox("导入失败!")
            End If
        End If
    End Sub
    Function GetNum2(ByVal n As Integer) As String

        Dim strret As String = ""
        Dim mychar, strright As String
        Try
            strret = Now.ToShortDateString().Trim.Replace("-", "").Replace("/", "") + formatNum(objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单").ToString, 3)

            Select Case objdb.ReturnValue("select 项值 from 系统配置 where 编号=17")
                Case "1"
                    strret = Now.ToShortDateString().Trim.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单") + n).ToString, 3)
                Case "2"
                    strret = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单") + n).ToString, 6)
                Case "3"
                    strret = Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((Now.Month.ToString.Replace("-", "").Replace("/", "")), 2) + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单") + n).ToString, 4)
                Case "4"
                    strret = formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单")).ToString, 10)
                Case "5"
                    strret = "SH" + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单")).ToString, 8)
                Case "6"
                    strret = "SH" + Now.Year.ToString.Replace("-", "").Replace("/", "") + formatNum((objdb.ReturnMaxValue("select MAX(编号) AS 编号 from 商品清单") + n).ToString, 6)
                Case Else
                    mychar = objdb.ReturnValue("select 项值 from 系统配置 where 编号=17")
                    If IsNumeric(Strings.Right(mychar, 1)) Then
                        strright = Strings.Right(objdb.ReturnValue("select top 1 货号   from 商品清单 order by 编号 desc").ToString, Strings.Right(mychar, 1))
                        If strright = "" Then
                            strright = 0
                        End If
                        strright = (CInt(strright) + 1) + n
                        mychar = mychar.Replace(Strings.Right(mychar, 2), formatNum(strright, Strings.Right(mychar, 1)))
                    End If
                    If mychar.Contains("YYYY") Then
                        mychar = mychar.Replace("YYYY", Now.Year.ToString.Replace("-", "").Replace("/", ""))
                    End If
                    If mychar.Contains("MM") Then
                        mychar = mychar.Replace("MM", formatNum(Now.Month.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    If mychar.Contains("DD") Then
                        mychar = mychar.Replace("DD", formatNum(Now.Day.ToString.Replace("-", "").Replace("/", ""), 2))
                    End If
                    strret = mychar
            End Select

            Return strret
        Catch ex As Exception

        End Try

    End Function

    Private Sub ToolStripButton12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        threadStart()
    End Sub

    Private Sub ToolStripButton4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        objdbole.DatagridViewToExcelOrderDisp(DataGridView5)
    End Sub
End Class
