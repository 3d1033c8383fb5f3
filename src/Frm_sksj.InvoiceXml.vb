' Turns a table of line items plus a set of header strings into an XML document in one of two
' layouts, and writes it both to an XML folder under the current directory and to a path the user
' picks. The rest of the file drives the DataGridView5 detail grid from its context menu: copy,
' cut, paste, insert, clear and delete rows. These row actions share the copyrow field, so copy or
' cut must run before paste or insert-copy has anything to use. A preset handler rewrites rows of
' 自定义字段对应表 and 系统配置 through objdb and then re-runs the grid column setup. A few hover and open
' handlers hide panels, lists and grids.
Imports System.IO
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.DataSetExtensions
Imports System.Data.SqlDbType
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a reference to a grid row, not a snapshot of its values. It is set by copy and cut and
    ''' read by paste and insert. It stays Nothing until one of those runs, and then paste
    ''' throws and does nothing, and insert does nothing.
    ''' </summary>
    Dim copyrow As DataGridViewRow
    ''' <summary>
    ''' Both export methods use this dialog. Each sets DefaultExt and Filter before showing it, so
    ''' neither relies on settings left by the other.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Builds the simpler layout: root Kp holding Fpxx, which holds Zsl and Fpsj/Fp. Fp holds
    ''' header elements taken from the trimmed text arguments, followed by one Spxx holding one Sph
    ''' per usable row of dt. dt must have the columns 货号, 品名, 规格, 单位, 单价, 数量, 金额 and 税率; a missing
    ''' one makes Item throw. Nothing here catches that or any save error, so they reach the caller.
    ''' </summary>
    Friend Sub btnExportXML(ByVal setEd As String, ByVal curreJe As String, ByVal dt As DataTable, ByVal txtName As String, ByVal txtTaxNum As String, ByVal txtBank As String, ByVal txtAdd As String, ByVal txtMemo As String, ByVal txtChecker As String, ByVal txtpayee As String)
        Dim data As DataTable = dt
        Dim i As Integer

        Dim xmldoc As New System.Xml.XmlDocument


        ' The declaration is made now but placed only once the root exists; see the InsertBefore
        ' below.
        Dim xmlsm As Xml.XmlDeclaration = xmldoc.CreateXmlDeclaration("1.0", "utf-8", "yes")
        Dim root As Xml.XmlNode = xmldoc.CreateElement("Kp")
        Dim xml_fpxx As Xml.XmlNode = xmldoc.CreateElement("Fpxx")


        Dim xml_Zsl As Xml.XmlNode = xmldoc.CreateElement("Zsl")
        ' Zsl and Djh are fixed at "1" whatever dt holds.
        xml_Zsl.InnerText = "1"
        Dim xml_Fpsj As Xml.XmlNode = xmldoc.CreateElement("Fpsj")

        Dim xml_Fp As Xml.XmlNode = xmldoc.CreateElement("Fp")


        Dim xml_Year As Xml.XmlNode = xmldoc.CreateElement("Djh")
        xml_Year.InnerText = "1"
        Dim xml_Month As Xml.XmlNode = xmldoc.CreateElement("Gfmc")
        ' Element names come from the strings passed to CreateElement, not from the variable
        ' names; xml_Month, for example, writes a Gfmc element. Each header value is trimmed
        ' first, so " abc " is written as "abc".
        xml_Month.InnerText = txtName.Trim.ToString
        Dim xml_OverFromFileID As Xml.XmlNode = xmldoc.CreateElement("Gfsh")
        xml_OverFromFileID.InnerText = txtTaxNum.Trim.ToString
        Dim xml_Gfyhzh As Xml.XmlNode = xmldoc.CreateElement("Gfyhzh")
        xml_Gfyhzh.InnerText = txtBank.Trim.ToString
        Dim xml_Gfdzdh As Xml.XmlNode = xmldoc.CreateElement("Gfdzdh")
        xml_Gfdzdh.InnerText = txtAdd.Trim.ToString
        Dim xml_Bz As Xml.XmlNode = xmldoc.CreateElement("Bz")
        xml_Bz.InnerText = txtMemo.Trim.ToString
        Dim xml_Fhr As Xml.XmlNode = xmldoc.CreateElement("Fhr")
        xml_Fhr.InnerText = txtChecker.Trim.ToString
        Dim xml_Skr As Xml.XmlNode = xmldoc.CreateElement("Skr")
        xml_Skr.InnerText = txtpayee.Trim.ToString
        Dim xmlspxx As Xml.XmlNode = xmldoc.CreateElement("Spxx")


        ' Resulting nesting: Kp > Fpxx > (Zsl, Fpsj > Fp > (Djh, Gfmc, Gfsh, Gfyhzh, Gfdzdh, Bz,
        ' Fhr, Skr, Spxx > Sph...)). Children appear in the order they are appended.
        xml_fpxx.AppendChild(xml_Zsl)
        xml_fpxx.AppendChild(xml_Fpsj)

        xml_Fpsj.AppendChild(xml_Fp)
        xml_Fp.AppendChild(xml_Year)

        xml_Fp.AppendChild(xml_Month)
        xml_Fp.AppendChild(xml_OverFromFileID)
        xml_Fp.AppendChild(xml_Gfyhzh)
        xml_Fp.AppendChild(xml_Gfdzdh)

        xml_Fp.AppendChild(xml_Bz)
        xml_Fp.AppendChild(xml_Fhr)
        xml_Fp.AppendChild(xml_Skr)
        ' A row is exported only when its 货号 text, trimmed, is not empty; a DBNull 货号 becomes ""
        ' through ToString and is skipped. The other cells go in untrimmed, as ToString gives
        ' them.
        For i = 0 To (data.Rows.Count - 1) Step 1
            If data.Rows(i).Item("货号").ToString.Trim <> "" Then

                Dim xml_fpmx As Xml.XmlNode = xmldoc.CreateElement("Sph")
                Dim xml_xh As Xml.XmlNode = xmldoc.CreateElement("Xh")
                ' Xh is the row position in dt, not a count of exported rows. If rows 0 and 2 have
                ' a 货号 and row 1 has none, the Xh values are 1 and 3.
                xml_xh.InnerText = (i + 1).ToString
                Dim xml_spmc As Xml.XmlNode = xmldoc.CreateElement("Spmc")
                xml_spmc.InnerText = data.Rows(i).Item("品名").ToString
                Dim xml_ggxh As Xml.XmlNode = xmldoc.CreateElement("Ggxh")
                xml_ggxh.InnerText = data.Rows(i).Item("规格").ToString
                Dim xml_jldw As Xml.XmlNode = xmldoc.CreateElement("Jldw")

                xml_jldw.InnerText = data.Rows(i).Item("单位").ToString

                Dim xml_dj As Xml.XmlNode = xmldoc.CreateElement("Dj")
                xml_dj.InnerText = data.Rows(i).Item("单价").ToString
                Dim xml_sl As Xml.XmlNode = xmldoc.CreateElement("Sl")
                xml_sl.InnerText = data.Rows(i).Item("数量").ToString
                Dim xml_je As Xml.XmlNode = xmldoc.CreateElement("Je")
                xml_je.InnerText = data.Rows(i).Item("金额").ToString
                Dim xml_Slv As Xml.XmlNode = xmldoc.CreateElement("Slv")
                xml_Slv.InnerText = data.Rows(i).Item("税率").ToString
                xml_fpmx.AppendChild(xml_xh)
                xml_fpmx.AppendChild(xml_spmc)
                xml_fpmx.AppendChild(xml_ggxh)
                xml_fpmx.AppendChild(xml_jldw)
                xml_fpmx.AppendChild(xml_dj)
                xml_fpmx.AppendChild(xml_sl)
                xml_fpmx.AppendChild(xml_je)
                xml_fpmx.AppendChild(xml_Slv)
                xmlspxx.AppendChild(xml_fpmx)
            End If
        Next
        ' Spxx is appended after all the header children, so it is the last child of Fp. It is
        ' still written, empty, when no row qualifies.
        xml_Fp.AppendChild(xmlspxx)
        root.AppendChild(xml_fpxx)
        xmldoc.AppendChild(root)
        ' InsertBefore the document element puts the XML declaration ahead of Kp, where a
        ' declaration has to be.
        xmldoc.InsertBefore(xmlsm, xmldoc.DocumentElement)
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "xml|*.xml"
        ' If the user cancels the dialog, nothing is written and the built document is dropped.
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The archive folder sits under the process's current directory, which can differ from
            ' the program folder. It is created on first use.
            Dim path As String = System.Environment.CurrentDirectory + "//XML//"
            If System.IO.Directory.Exists(path) = False Then
                System.IO.Directory.CreateDirectory(path)
            End If
            Dim fileCre1 As DateTime = Date.Now
            Dim fileName As String
            ' Example name: 20240305093015.xml for 09:30:15. "HH" is the 24-hour hour, so morning
            ' and afternoon names differ.
            fileName = fileCre1.ToString("yyyyMMddHHmmss") + ".xml"
            Dim stuff As New System.IO.FileInfo(path + "/" + fileName)
            Dim savepath As String = Me.SaveFileDialog1.FileName.ToString()
            ' The timestamped archive copy is saved before the user's chosen path. If that first
            ' Save throws, the chosen file is not written and no message appears.
            xmldoc.Save(stuff.ToString())
            xmldoc.Save(savepath)
            MessageBox.Show("保存成功！")
            ' Opens Explorer with the saved file selected; where there is none, the file stays written.
            Try
                System.Diagnostics.Process.Start("Explorer", "/select," + savepath)
            Catch
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Builds the second layout. It differs from btnExportXML in several ways. It declares GBK
    ''' encoding and adds a Version element "2.0" ahead of Fpxx. Fp gains Spbmbbh and Hsbz. Each Sph
    ''' also carries Spbm, Qyspbm, Syyhzcbz, Lslbz, Yhzcsm and Kce. As a result dt must also have
    ''' the columns 税控码, 政策标, 零税率标, 政策说明 and 扣除额.
    ''' </summary>
    Friend Sub btnExportXML3(ByVal setEd As String, ByVal curreJe As String, ByVal dt As DataTable, ByVal txtName As String, ByVal txtTaxNum As String, ByVal txtBank As String, ByVal txtAdd As String, ByVal txtMemo As String, ByVal txtChecker As String, ByVal txtpayee As String)
        Dim data As DataTable = dt
        Dim i As Integer

        Dim xmldoc As New System.Xml.XmlDocument


        ' XmlDocument.Save writes using the encoding named in the declaration, so both output
        ' files are GBK-encoded.
        Dim xmlsm As Xml.XmlDeclaration = xmldoc.CreateXmlDeclaration("1.0", "GBK", "yes")
        Dim root As Xml.XmlNode = xmldoc.CreateElement("Kp")
        Dim versionInfo As Xml.XmlNode = xmldoc.CreateElement("Version")
        versionInfo.InnerText = "2.0"
        Dim xml_fpxx As Xml.XmlNode = xmldoc.CreateElement("Fpxx")


        Dim xml_Zsl As Xml.XmlNode = xmldoc.CreateElement("Zsl")
        xml_Zsl.InnerText = "1"
        Dim xml_Fpsj As Xml.XmlNode = xmldoc.CreateElement("Fpsj")

        Dim xml_Fp As Xml.XmlNode = xmldoc.CreateElement("Fp")


        Dim xml_Year As Xml.XmlNode = xmldoc.CreateElement("Djh")
        xml_Year.InnerText = "1"
        Dim xml_Month As Xml.XmlNode = xmldoc.CreateElement("Gfmc")
        xml_Month.InnerText = txtName.Trim.ToString
        Dim xml_OverFromFileID As Xml.XmlNode = xmldoc.CreateElement("Gfsh")
        xml_OverFromFileID.InnerText = txtTaxNum.Trim.ToString
        Dim xml_Gfyhzh As Xml.XmlNode = xmldoc.CreateElement("Gfyhzh")
        xml_Gfyhzh.InnerText = txtBank.Trim.ToString
        Dim xml_Gfdzdh As Xml.XmlNode = xmldoc.CreateElement("Gfdzdh")
        xml_Gfdzdh.InnerText = txtAdd.Trim.ToString
        Dim xml_Bz As Xml.XmlNode = xmldoc.CreateElement("Bz")
        xml_Bz.InnerText = txtMemo.Trim.ToString
        Dim xml_Fhr As Xml.XmlNode = xmldoc.CreateElement("Fhr")
        xml_Fhr.InnerText = txtChecker.Trim.ToString
        Dim xml_Skr As Xml.XmlNode = xmldoc.CreateElement("Skr")
        xml_Skr.InnerText = txtpayee.Trim.ToString
        Dim xmlspbmbbh As Xml.XmlNode = xmldoc.CreateElement("Spbmbbh")
        ' Spbmbbh is a fixed "12.0"; nothing in dt or the arguments changes it.
        xmlspbmbbh.InnerText = "12.0"
        Dim xmlhsbz As Xml.XmlNode = xmldoc.CreateElement("Hsbz")
        xmlhsbz.InnerText = "0"
        ' Hsbz comes from the Com_ywy combo text, not from a parameter: "" or "不含税" gives "0", and
        ' any other text, such as "含税", gives "1".
        If Com_ywy.Text = "" Or Com_ywy.Text = "不含税" Then
            xmlhsbz.InnerText = "0"
        Else
            xmlhsbz.InnerText = "1"
        End If
        Dim xmlspxx As Xml.XmlNode = xmldoc.CreateElement("Spxx")


        xml_fpxx.AppendChild(xml_Zsl)
        xml_fpxx.AppendChild(xml_Fpsj)

        xml_Fpsj.AppendChild(xml_Fp)
        xml_Fp.AppendChild(xml_Year)

        xml_Fp.AppendChild(xml_Month)
        xml_Fp.AppendChild(xml_OverFromFileID)
        xml_Fp.AppendChild(xml_Gfyhzh)
        xml_Fp.AppendChild(xml_Gfdzdh)

        xml_Fp.AppendChild(xml_Bz)
        xml_Fp.AppendChild(xml_Fhr)
        xml_Fp.AppendChild(xml_Skr)
        xml_Fp.AppendChild(xmlspbmbbh)
        xml_Fp.AppendChild(xmlhsbz)
        For i = 0 To (data.Rows.Count - 1) Step 1

            If data.Rows(i).Item("货号").ToString.Trim <> "" Then

                Dim xml_fpmx As Xml.XmlNode = xmldoc.CreateElement("Sph")
                Dim xml_xh As Xml.XmlNode = xmldoc.CreateElement("Xh")
                xml_xh.InnerText = (i + 1).ToString
                Dim xml_spmc As Xml.XmlNode = xmldoc.CreateElement("Spmc")
                xml_spmc.InnerText = data.Rows(i).Item("品名").ToString
                Dim xml_ggxh As Xml.XmlNode = xmldoc.CreateElement("Ggxh")
                xml_ggxh.InnerText = data.Rows(i).Item("规格").ToString
                Dim xml_jldw As Xml.XmlNode = xmldoc.CreateElement("Jldw")

                xml_jldw.InnerText = data.Rows(i).Item("单位").ToString
                Dim xml_spbm As Xml.XmlNode
                xml_spbm = xmldoc.CreateElement("Spbm")
                ' 税控码 is padded on the right with "0" up to 19 characters. A 10-character code
                ' gains nine zeros. An empty cell becomes nineteen zeros. A code of 19 or more
                ' characters is left unchanged.
                Dim xml_spbms As String = data.Rows(i).Item("税控码").ToString
                Do While xml_spbms.Length < 19
                    xml_spbms = xml_spbms + "0"
                Loop
                xml_spbm.InnerText = xml_spbms
                Dim xml_qyspbm As Xml.XmlNode = xmldoc.CreateElement("Qyspbm")

                ' Qyspbm repeats the row's 货号 untrimmed, even though the filter above compares the
                ' trimmed value.
                xml_qyspbm.InnerText = data.Rows(i).Item("货号").ToString
                Dim xml_syyhzcbz As Xml.XmlNode = xmldoc.CreateElement("Syyhzcbz")
                ' An empty 政策标 is written as "0", so Syyhzcbz is never empty.
                If data.Rows(i).Item("政策标").ToString = "" Then
                    xml_syyhzcbz.InnerText = "0"
                Else
                    xml_syyhzcbz.InnerText = data.Rows(i).Item("政策标").ToString
                End If
                Dim xml_lslbz As Xml.XmlNode = xmldoc.CreateElement("Lslbz")
                ' Lslbz and Yhzcsm are always written, with empty text when the cell is empty.
                If data.Rows(i).Item("零税率标").ToString = "" Then
                    xml_lslbz.InnerText = ""
                Else
                    xml_lslbz.InnerText = data.Rows(i).Item("零税率标").ToString
                End If
                Dim xml_yhzcsm As Xml.XmlNode = xmldoc.CreateElement("Yhzcsm")
                If data.Rows(i).Item("政策说明").ToString = "" Then
                    xml_yhzcsm.InnerText = ""
                Else
                    xml_yhzcsm.InnerText = data.Rows(i).Item("政策说明").ToString
                End If
                Dim xml_dj As Xml.XmlNode = xmldoc.CreateElement("Dj")
                xml_dj.InnerText = data.Rows(i).Item("单价").ToString
                Dim xml_sl As Xml.XmlNode = xmldoc.CreateElement("Sl")
                xml_sl.InnerText = data.Rows(i).Item("数量").ToString
                Dim xml_je As Xml.XmlNode = xmldoc.CreateElement("Je")
                xml_je.InnerText = data.Rows(i).Item("金额").ToString
                Dim xml_Slv As Xml.XmlNode = xmldoc.CreateElement("Slv")
                xml_Slv.InnerText = data.Rows(i).Item("税率").ToString
                Dim xmlkce As Xml.XmlNode = xmldoc.CreateElement("Kce")
                xmlkce.InnerText = data.Rows(i).Item("扣除额").ToString

                ' Within each Sph, the child order follows these appends: Xh, Spmc, Ggxh, Jldw,
                ' Spbm, Qyspbm, Syyhzcbz, Lslbz, Yhzcsm, Dj, Sl, Je, Slv, Kce.
                xml_fpmx.AppendChild(xml_xh)
                xml_fpmx.AppendChild(xml_spmc)
                xml_fpmx.AppendChild(xml_ggxh)
                xml_fpmx.AppendChild(xml_jldw)
                xml_fpmx.AppendChild(xml_spbm)
                xml_fpmx.AppendChild(xml_qyspbm)
                xml_fpmx.AppendChild(xml_syyhzcbz)
                xml_fpmx.AppendChild(xml_lslbz)
                xml_fpmx.AppendChild(xml_yhzcsm)
                xml_fpmx.AppendChild(xml_dj)
                xml_fpmx.AppendChild(xml_sl)
                xml_fpmx.AppendChild(xml_je)
                xml_fpmx.AppendChild(xml_Slv)
                xml_fpmx.AppendChild(xmlkce)
                xmlspxx.AppendChild(xml_fpmx)
            End If
        Next
        xml_Fp.AppendChild(xmlspxx)
        ' Version is appended to Kp before Fpxx, so it comes first under the root.
        root.AppendChild(versionInfo)
        root.AppendChild(xml_fpxx)
        xmldoc.AppendChild(root)
        xmldoc.InsertBefore(xmlsm, xmldoc.DocumentElement)
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "xml|*.xml"
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The save path is the same as in btnExportXML: an archive copy named by timestamp
            ' goes first, then the chosen file, a message, and Explorer with any failure ignored.
            Dim path As String = System.Environment.CurrentDirectory + "//XML//"
            If System.IO.Directory.Exists(path) = False Then
                System.IO.Directory.CreateDirectory(path)
            End If
            Dim fileCre1 As DateTime = Date.Now
            Dim fileName As String
            fileName = fileCre1.ToString("yyyyMMddHHmmss") + ".xml"
            Dim stuff As New System.IO.FileInfo(path + "/" + fileName)
            Dim savepath As String = Me.SaveFileDialog1.FileName.ToString()
            xmldoc.Save(stuff.ToString())
            xmldoc.Save(savepath)
            MessageBox.Show("保存成功！")
            Try
                System.Diagnostics.Process.Start("Explorer", "/select," + savepath)
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Shows Frm_SetTable modally. Only an OK result re-runs the four column-setup calls, in the
    ''' same order the preset handler uses.
    ''' </summary>
    Private Sub 读取文件自动设置列ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取文件自动设置列ToolStripMenuItem.Click
        Dim fresmsg As New Frm_SetTable
        If fresmsg.ShowDialog(Me) = DialogResult.OK Then
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5) ''显示列
            ChangeColumn("送货单") '动态更改列名和显示
            ChangeproductFilde()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, ListBox1 is used through ListView members (GetItemAt, ListViewItem).
    ''' Hovering clears every item's tint back to the control's BackColor, then tints the item under
    ''' the pointer. Over empty space it returns early, so the last tinted item stays tinted.
    ''' </summary>
    Private Sub ListBox1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseMove
        Dim s As ListViewItem
        Dim selectLb As ListViewItem = ListBox1.GetItemAt(e.X, e.Y)
        If IsNothing(selectLb) Then Return
        For Each s In ListBox1.Items
            s.BackColor = ListBox1.BackColor
        Next

        ' GetItemAt is called again with the same coordinates, so it returns the item already
        ' checked as not Nothing.
        ListBox1.GetItemAt(e.X, e.Y).BackColor = Color.FromArgb(235, 255, 255)
    End Sub

    ''' <summary>
    ''' Hovering this group box hides both ListBox1 and Panel1; nothing in this file shows them
    ''' again.
    ''' </summary>
    Private Sub GroupBox3_MouseHover(sender As Object, e As System.EventArgs) Handles GroupBox3.MouseHover
        ListBox1.Visible = False
        Panel1.Visible = False

    End Sub

    ''' <summary>
    ''' Hovering GroupBox2 hides DataGridView1.
    ''' </summary>
    Private Sub GroupBox2_MouseHover(sender As Object, e As System.EventArgs) Handles GroupBox2.MouseHover
        DataGridView1.Visible = False

    End Sub

    ''' <summary>
    ''' Preset handler. It overwrites the display name and visibility of each 送货单 field, and the
    ''' display name, visibility, 字段顺序 and 宽度 of each 送货单明细 field, in 自定义字段对应表. It then sets several
    ''' 系统配置 entries and re-applies the grid columns. Each statement runs as its own objdb.mycmd
    ''' call.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 玻璃行业ToolStripMenuItem7.Click
        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='0' where 表名='送货单' and 字段名='记帐人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")


            ' In the detail rows the stored 字段名 and the new 转换后列名 can differ. 加工单价 is shown as
            ' 平边单价, 加工金额 as 平边金额, and 备注1 as 平边米.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='1',字段顺序='8',宽度='102' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='11',宽度='120' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平边单价',是否显示='1',字段顺序='13',宽度='120' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平边金额',是否显示='1',字段顺序='14',宽度='120' where 表名='送货单明细' and 字段名='加工金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='15',宽度='120' where 表名='送货单明细' and 字段名='其它费用'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='1',字段顺序='18',宽度='120' where 表名='送货单明细' and 字段名='总金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平边米',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")

            ' These 编号 values are concatenated into the SQL as literal numbers; 项值 is set to '1'
            ' or '0' as listed.
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")

            ' The column refresh runs only after every update has succeeded, so the grids pick up
            ' the new mapping rows.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5) ''显示列
            ChangeColumn("送货单") '动态更改列名和显示
            ChangeproductFilde()

        Catch ex As Exception
            ' A failing statement stops the rest, including the column refresh. Statements already
            ' run are not undone here.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens Frm_systemconfig with objint "37". The OK branch is empty, so this handler does
    ''' nothing once the dialog closes.
    ''' </summary>
    Private Sub 设置明细行小数点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置明细行小数点ToolStripMenuItem.Click
        Dim set_xiaos_ As New Frm_systemconfig
        set_xiaos_.objint = "37"
        If set_xiaos_.ShowDialog(Me) = DialogResult.OK Then

        End If
    End Sub

    Private Sub 插入空白行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 插入空白行ToolStripMenuItem.Click
        Try
            Dim row As DataGridViewRow = New DataGridViewRow()
            ' The blank row goes in at the current row's index, which pushes the current row down
            ' one. Any exception, for example when there is no current row, is swallowed and no
            ' row is added.
            DataGridView5.Rows.Insert(DataGridView5.CurrentRow.Index, row)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 复制当前行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制当前行ToolStripMenuItem.Click
        ' Copy only stores the current row. It may be Nothing when no row is current, and then a
        ' later paste throws inside its Try.
        copyrow = DataGridView5.CurrentRow
    End Sub

    Private Sub 粘贴行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴行ToolStripMenuItem.Click
        Try

            For j = 0 To DataGridView5.ColumnCount - 1
                ' Values are copied column by column by index into the current row. Because
                ' copyrow is a live row, edits made to the source row after copying are what get
                ' pasted.
                DataGridView5.CurrentRow.Cells(j).Value = copyrow.Cells(j).Value
            Next

            ' rowcount is called after every change to the grid's rows or values in this file.
            rowcount()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 插入行将复制的行插入到当前行前面ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 插入行将复制的行插入到当前行前面ToolStripMenuItem.Click
        Try
            ' Without a copied row the handler returns before inserting, so no empty row is left
            ' behind.
            If copyrow Is Nothing Then Return
            Dim row As DataGridViewRow = New DataGridViewRow()
            DataGridView5.Rows.Insert(DataGridView5.CurrentRow.Index, row)
            For j = 0 To DataGridView5.ColumnCount - 1
                ' The code relies on the current row moving down one after the insert, so Index -
                ' 1 is the new row. Example: current row 4 gets a blank row inserted at 4, the
                ' current row becomes 5, and the values are written into row 4.
                DataGridView5.Rows(DataGridView5.CurrentRow.Index - 1).Cells(j).Value = copyrow.Cells(j).Value
            Next

            rowcount()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 清空当前行数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空当前行数据ToolStripMenuItem.Click
        Try

            For j = 0 To DataGridView5.ColumnCount - 1
                ' Each cell is set to an empty string rather than Nothing, and the row itself
                ' stays in the grid.
                DataGridView5.CurrentRow.Cells(j).Value = ""
            Next

            rowcount()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub 剪切行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 剪切行ToolStripMenuItem.Click

        Try
            ' copyrow is assigned before Remove, so it stays set even if the removal throws, for
            ' example on the grid's new-row line.
            copyrow = DataGridView5.CurrentRow
            DataGridView5.Rows.Remove(DataGridView5.CurrentRow)
            rowcount()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除行.Click, ToolStripButton3.Click
        ' The selected lines go, except the new-row line at the end (the grid cannot remove it).
        For Each row As DataGridViewRow In DataGridView5.SelectedRows
            If Not row.IsNewRow Then DataGridView5.Rows.Remove(row)
        Next
        rowcount()
    End Sub

    ''' <summary>
    ''' Opening the context menu hides ListBox1 so it does not sit over the menu.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Opened
        ListBox1.Visible = False
    End Sub
End Class
