''' <summary>
''' Previews, prints and adjusts express waybills through a FastReport template, for either one bill
''' number or a semicolon-separated list held in DataStr.快递单编号. On load, and again whenever the
''' template choice, the offsets or the checkbox change, one of four builder methods loads a .frx
''' file and fills a fresh DataSet with waybill rows joined to sender and customer. It then
''' registers that set as 快递单主表, fills report parameters 0 to 4 and shows the result in
''' PreviewControl1. With no template picked in ComboBox1, each bill's stored 快递单模板编号 is matched
''' against 快递模板.模板名称; with one picked, that name is used instead. Offsets edited in
''' TextBox21/TextBox22 are written back to 快递模板, and objtmpbill tracks the single bill on screen so
''' the previous/next buttons can step through bill numbers.
''' </summary>
Public Class Frm_print_kdd

    ''' <summary>
    ''' Replaced by every builder before filling, then registered with Report1 under the name 快递单主表.
    ''' </summary>
    Private FDataSet As DataSet
    Private FReport As FastReport.Report
    Private FReportsFolder As String
    ''' <summary>
    ''' Shared helper for the template lookups, offset updates and picture reads; the builders open
    ''' their own databaseOle for the adapter fill.
    ''' </summary>
    Dim objdbole As New databaseOle
    ''' <summary>
    ''' Bill currently previewed in single-bill mode, set by Load and by the previous/next buttons
    ''' and handed to objbill on close. It stays Nothing for a list, and VB compares Nothing as
    ''' equal to "", so the navigation buttons then do nothing.
    ''' </summary>
    Dim objtmpbill As String
    Public objbill As String
    Public Shared isfromsksj As Boolean
    Dim objpic4show As Boolean = False
    ''' <summary>
    ''' Copy source for the save-as flow: Button4 stores the current template file here before
    ''' showing the dialog, and the FileOk handler copies from it.
    ''' </summary>
    Dim reportpath As String

    ''' <summary>
    ''' A semicolon in the bill string selects the list builder, otherwise the single builder, which
    ''' also seeds objtmpbill for navigation. Button1, Button2 and CheckBox1 call this handler again
    ''' to rebuild the preview, so the combo is cleared before refilling to avoid duplicate entries;
    ''' only templates with 是否显示='1' are listed, sorted by name.
    ''' </summary>
    Private Sub Frm_print_kdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If DataStr.快递单编号.Contains(";") Then
            PrintTranMore()

        Else
            PrintTran(DataStr.快递单编号)
            objtmpbill = DataStr.快递单编号
        End If
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.Items.Clear()
        End If
        Dim objprint As New TranBase
        objprint.addJJRItems(ComboBox1, "SELECT 模板编号, 模板名称  FROM 快递模板  where 是否显示='1' order by 模板名称", "模板名称")
    End Sub
    ''' <summary>
    ''' Owner drawing is switched on after InitializeComponent so that Com_mb_DrawItem paints every
    ''' entry and also drives the hover picture preview.
    ''' </summary>
    Public Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        AddHandler ComboBox1.DrawItem, New System.Windows.Forms.DrawItemEventHandler(AddressOf Com_mb_DrawItem)
        ComboBox1.DrawMode = DrawMode.OwnerDrawFixed
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a name fits inside a '...' SQL literal, for example O'Neil
    ''' becomes O''Neil; Nothing is passed through unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Checks that a bill number is a plain invariant-culture decimal, allowing only a leading sign
    ''' and a dot, and returns the trimmed text rather than the parsed value, so " 0042 " yields
    ''' "0042". Input such as "1,000", "12;15" or Nothing throws ArgumentException, which the
    ''' calling handlers' Catch blocks pick up.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal value As String) As String
        Dim number As Decimal
        If value Is Nothing OrElse Not Decimal.TryParse(value.Trim, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, number) Then
            Throw New ArgumentException("快递单编号无效")
        End If
        Return value.Trim
    End Function

    ''' <summary>
    ''' Paints one combo entry with the default background and focus rectangle, using white text
    ''' when selected and black otherwise.
    ''' </summary>
    Private Sub Com_mb_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)

        Dim leCom_mb As ComboBox = TryCast(sender, ComboBox)
        Dim txt As String = leCom_mb.Items.Item(e.Index).ToString()
        Dim brush As Brush = System.Drawing.Brushes.Black
        ' While the drop-down is open, the selected state follows the highlighted entry, so moving
        ' over a name loads that template's picture even before a choice is committed.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            Com_mb_SelectedOverValueChanged(txt)
            brush = System.Drawing.Brushes.White
        End If

        e.DrawBackground()
        e.Graphics.DrawString(txt, leCom_mb.Font, brush, e.Bounds.X, e.Bounds.Y)
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Clicking the picture dismisses the hover preview.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        PictureBox4.Visible = False
        objpic4show = False
    End Sub
    ''' <summary>
    ''' Shows the stored image of the named template in PictureBox4, or hides the box for a blank
    ''' name.
    ''' </summary>
    Private Sub Com_mb_SelectedOverValueChanged(ByVal text As String)
        If text.Trim <> "" Then
            PictureBox4.Visible = True
            PictureBox4.Visible = True
            Dim rd As OleDb.OleDbDataReader = objdbole.myrd("select 图象 from 快递模板 where 模板名称='" & SqlText(text.Trim) & "'")
            ' Cleared first so that a row whose image fails to decode leaves the box empty; if
            ' several rows share the name, the last one that decodes is shown.
            PictureBox4.Image = Nothing
            Do While (rd.Read())
                Try
                    ' IIf evaluates both branches. A null 图象 turns into "", which cannot be cast
                    ' to Byte(), so the empty Catch leaves the picture cleared.
                    Dim Data() As Byte = CType(IIf(IsDBNull(rd("图象")), "", rd("图象")), Byte())
                    Dim ms As New IO.MemoryStream(Data)
                    PictureBox4.Image = Image.FromStream(ms)
                Catch ex As Exception
                End Try
            Loop
            rd.Close()
        Else
            PictureBox4.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the preview for one bill using that bill's own template, and is also what the
    ''' previous/next buttons call.
    ''' </summary>
    Private Sub PrintTran(ByVal bill As String)
        Try

            ' A new DataSet each time, since DataAdapter.Fill into the old one would add these
            ' rows to the previous bill's table.
            Me.FDataSet = New DataSet()
            Me.Report1.Preview = PreviewControl1

            ' Two-step lookup: the bill's 快递单模板编号 is read, then used as 模板名称 to fetch 模板路径, which
            ' is appended to the application folder. A missing path makes Load throw, and the
            ' Catch shows the error.
            Me.Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(bill))) & "'"))

            Dim DA As OleDb.OleDbDataAdapter
            Dim db As New databaseOle
            Dim xxx As String = " SELECT 快递单主表.快递单编号, 快递单主表.单据生成时间, 快递单主表.运单号, "
            xxx += " 快递单主表.快递单模板编号 AS 快递名称, 快递单主表.订单编号, 快递单主表.买家ID, "
            xxx += "  快递单主表.内件描述, 快递单主表.卖家备注, 快递单主表.打印时间, "
            xxx += " 快递单主表.是否打印, 快递单主表.是否打印发货单, 快递单主表.打印发货单时间,快递单主表.采集明细编号, "
            xxx += " 快递单主表.出库单编号, 快递单主表.删除标志, 快递单主表.作废标志, "
            xxx += " 快递单主表.数量, 快递单主表.创建用户编号, 快递单主表.结算方式, "
            xxx += " 快递单主表.打印商品名称, 快递单主表.打印商品数量, 快递单主表.打印发件时间, "
            xxx += " 快递单主表.打印卖家备注, 快递单主表.明细行数,快递单主表.明细总数量,快递单主表.明细总价钱,快递单主表.打印发件人签名, "
            xxx += "  快递单主表.买家ID作为收件人单位名称, 快递单主表.买家备注, 快递单主表.重量, "
            xxx += " 快递单主表.快递费, 快递单主表.业务员, 快递单主表.证件号, 快递单主表.保价金额, "
            xxx += " 快递单主表.是否月结, 快递单主表.月结帐号, 快递单主表.体积, 快递单主表.回单号, "
            xxx += "  快递单主表.签回单, 快递单主表.是否保价, 快递单主表.是否代收货款, "
            xxx += " 快递单主表.代收金额, 快递单主表.包装费, 快递单主表.是否文件, "
            xxx += "  快递单主表.是否物品, 快递单主表.是否其它, 快递单主表.是否加急, "
            xxx += " 快递单主表.是否非禁寄品, 快递单主表.是否易碎品, 快递单主表.签收短信通知, "
            xxx += " 客户资料.客户编号, 快递单主表.单位名称, 快递单主表.姓名, 快递单主表.省份, "
            xxx += "  快递单主表.县市, 快递单主表.区镇, 快递单主表.地址, 快递单主表.手机, 快递单主表.电话, "
            xxx += " 快递单主表.邮编, 快递单主表.国家, 寄件人.用户编号, "
            xxx += " 寄件人.单位名称 AS 寄件人单位名称, 寄件人.姓名 AS 寄件人姓名, "
            xxx += " 寄件人.省份 AS 寄件人省份, 寄件人.县市 AS 寄件人县市, "
            xxx += " 寄件人.区镇 AS 寄件人区镇, 寄件人.地址 AS 寄件人地址, "
            xxx += " 寄件人.手机 AS 寄件人手机, 寄件人.电话 AS 寄件人电话, "
            xxx += " 寄件人.邮编 AS 寄件人邮编, 寄件人.国家 AS 寄件人国家"
            xxx += " FROM ((快递单主表 INNER JOIN"
            ' Both sides of each join go through CStr so the ids compare as text whatever their
            ' column types; because the joins are inner, a bill with no matching sender or
            ' customer row yields no rows.
            xxx += "  寄件人 ON CStr(快递单主表.寄件人编号) = CStr(寄件人.用户编号)) INNER JOIN"
            xxx += "  客户资料 ON CStr(快递单主表.收件人编号) = CStr(客户资料.客户编号))"
            Dim sql As String = xxx & " where 快递单主表.快递单编号=" & SqlNumber(bill)
            DA = New OleDb.OleDbDataAdapter(sql, db.myconnect)
            ' Opened explicitly and closed in Finally, so the connection is released even when
            ' Fill throws.
            db.myconnect.Open()
            Try
                DA.Fill(FDataSet, "快递单主表")
            Finally
                db.myconnect.Close()
            End Try
            ' The template must refer to a data source named 快递单主表 for these rows to bind.
            Me.Report1.RegisterData(FDataSet, "快递单主表")
            ' Positional parameters: 0 connection string, 1 the SQL just run, 2 the checkbox
            ' state, 3 down offset, 4 right offset. The template must define at least five
            ' parameters in that order.
            Report1.Parameters(0).Value = db.myconnect.ConnectionString
            Report1.Parameters(1).Value = sql
            Report1.Parameters(2).Value = Me.CheckBox1.Checked
            ' The down and right offsets come from the same template lookup; CInt throws if the
            ' stored value is empty or not numeric, and the whole preview then ends in the error
            ' box.
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(bill))) & "'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(bill))) & "'"))
            ' Copies the offsets into the edit boxes, where Button2 reads them back when saving.
            Me.TextBox21.Text = Report1.Parameters(3).Value
            Me.TextBox22.Text = Report1.Parameters(4).Value
            Me.Report1.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one preview for several bills; the template and offsets come from the first bill in
    ''' the list.
    ''' </summary>
    Private Sub PrintTranMore()
        Try
            Dim linkman As String
            Dim who As String = " where "
            linkman = DataStr.快递单编号.Split(";").GetValue(0).ToString
            ' The loop stops one short of the last split piece, so for "12;15;" the pieces 12 and
            ' 15 are used and the empty piece after the final semicolon is skipped. Each number
            ' passes through SqlNumber before it is joined with OR.
            For a As Integer = 0 To DataStr.快递单编号.Split(";").Count - 2
                who += "快递单编号=" & SqlNumber(DataStr.快递单编号.Split(";").GetValue(a).ToString) & " or "
            Next
            ' Cuts the trailing "or " from the last term; for "12;15;" this leaves " where
            ' 快递单编号=12 or 快递单编号=15 ", with the space kept.
            who = Microsoft.VisualBasic.Left(who, who.Count() - 3)

            Me.FDataSet = New DataSet()
            Me.Report1.Preview = PreviewControl1

            Me.Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(linkman))) & "'"))

            Dim DA As OleDb.OleDbDataAdapter
            Dim db As New databaseOle
            Dim xxx As String = " SELECT 快递单主表.快递单编号, 快递单主表.单据生成时间, 快递单主表.运单号, "
            xxx += " 快递单主表.快递单模板编号 AS 快递名称, 快递单主表.订单编号, 快递单主表.买家ID, "
            xxx += "  快递单主表.内件描述, 快递单主表.卖家备注, 快递单主表.打印时间, "
            xxx += " 快递单主表.是否打印, 快递单主表.是否打印发货单, 快递单主表.打印发货单时间,快递单主表.采集明细编号, "
            xxx += " 快递单主表.出库单编号, 快递单主表.删除标志, 快递单主表.作废标志, "
            xxx += " 快递单主表.数量, 快递单主表.创建用户编号, 快递单主表.结算方式, "
            xxx += " 快递单主表.打印商品名称, 快递单主表.打印商品数量, 快递单主表.打印发件时间, "
            xxx += " 快递单主表.打印卖家备注, 快递单主表.明细行数,快递单主表.明细总数量,快递单主表.明细总价钱,快递单主表.打印发件人签名, "
            xxx += "  快递单主表.买家ID作为收件人单位名称, 快递单主表.买家备注, 快递单主表.重量, "
            xxx += " 快递单主表.快递费, 快递单主表.业务员, 快递单主表.证件号, 快递单主表.保价金额, "
            xxx += " 快递单主表.是否月结, 快递单主表.月结帐号, 快递单主表.体积, 快递单主表.回单号, "
            xxx += "  快递单主表.签回单, 快递单主表.是否保价, 快递单主表.是否代收货款, "
            xxx += " 快递单主表.代收金额, 快递单主表.包装费, 快递单主表.是否文件, "
            xxx += "  快递单主表.是否物品, 快递单主表.是否其它, 快递单主表.是否加急, "
            xxx += " 快递单主表.是否非禁寄品, 快递单主表.是否易碎品, 快递单主表.签收短信通知, "
            xxx += " 客户资料.客户编号, 快递单主表.单位名称, 快递单主表.姓名, 快递单主表.省份, "
            xxx += "  快递单主表.县市, 快递单主表.区镇, 快递单主表.地址, 快递单主表.手机, 快递单主表.电话, "
            xxx += " 快递单主表.邮编, 快递单主表.国家, 寄件人.用户编号, "
            xxx += " 寄件人.单位名称 AS 寄件人单位名称, 寄件人.姓名 AS 寄件人姓名, "
            xxx += " 寄件人.省份 AS 寄件人省份, 寄件人.县市 AS 寄件人县市, "
            xxx += " 寄件人.区镇 AS 寄件人区镇, 寄件人.地址 AS 寄件人地址, "
            xxx += " 寄件人.手机 AS 寄件人手机, 寄件人.电话 AS 寄件人电话, "
            xxx += " 寄件人.邮编 AS 寄件人邮编, 寄件人.国家 AS 寄件人国家"
            xxx += " FROM ((快递单主表 INNER JOIN"
            xxx += "  寄件人 ON CStr(快递单主表.寄件人编号) = CStr(寄件人.用户编号)) INNER JOIN"
            xxx += "  客户资料 ON CStr(快递单主表.收件人编号) = CStr(客户资料.客户编号))"
            Dim sql As String = xxx & who
            DA = New OleDb.OleDbDataAdapter(sql, db.myconnect)
            db.myconnect.Open()
            Try
                DA.Fill(FDataSet, "快递单主表")
            Finally
                db.myconnect.Close()
            End Try
            Me.Report1.RegisterData(FDataSet, "快递单主表")
            Report1.Parameters(0).Value = db.myconnect.ConnectionString
            Report1.Parameters(1).Value = sql
            Report1.Parameters(2).Value = Me.CheckBox1.Checked
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(linkman))) & "'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(linkman))) & "'"))
            Me.TextBox21.Text = Report1.Parameters(3).Value
            Me.TextBox22.Text = Report1.Parameters(4).Value
            Me.Report1.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub
    Private Sub PreviewReport()
        If (Me.FReport.IsRunning = False) Then
            FReport.RegisterData(Me.FDataSet, "zb")
            Me.FReport.Show()
        End If
    End Sub

    Private Sub PreviewControl1_Load(sender As System.Object, e As System.EventArgs) Handles PreviewControl1.Click


    End Sub

    ''' <summary>
    ''' Opens the FastReport designer on the active template, either the one picked in the combo or
    ''' the template of the first or only bill, and afterwards shows the report again if it is not
    ''' already running.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            If ComboBox1.Text.Trim = "" Then
                If DataStr.快递单编号.Contains(";") Then
                    Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(DataStr.快递单编号.Split(";").GetValue(0).ToString))) & "'"))
                Else
                    Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(DataStr.快递单编号))) & "'"))
                End If

            Else
                Me.Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))

            End If
            Me.Report1.Design()
            If (Me.Report1.IsRunning = False) Then
                Me.Report1.Show()

            End If
        Catch ex As Exception
            If ComboBox1.Text.Trim = "" Then
                Frm_print_kdd_Load(sender, e)
            Else
                ComboBox1_SelectedIndexChanged(sender, e)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Saves the edited offsets to the active template, TextBox22 as 往右偏移 and TextBox21 as 往下偏移,
    ''' then rebuilds the preview so the new values take effect. The template is chosen exactly as
    ''' Button1 chooses it, and a failed update (mycmd returning False) leaves the preview
    ''' unchanged.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            If ComboBox1.Text.Trim = "" Then


                If DataStr.快递单编号.Contains(";") Then
                    If objdbole.mycmd("update 快递模板 set 往右偏移='" & SqlText(TextBox22.Text.Trim) & "',往下偏移='" & SqlText(TextBox21.Text.Trim) & "' where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(DataStr.快递单编号.Split(";").GetValue(0).ToString))) & "'") Then
                        Frm_print_kdd_Load(sender, e)
                    End If
                Else
                    If objdbole.mycmd("update 快递模板 set 往右偏移='" & SqlText(TextBox22.Text.Trim) & "',往下偏移='" & SqlText(TextBox21.Text.Trim) & "' where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(DataStr.快递单编号))) & "'") Then
                        Frm_print_kdd_Load(sender, e)
                    End If
                End If

            Else
                If objdbole.mycmd("update 快递模板 set 往右偏移='" & SqlText(TextBox22.Text.Trim) & "',往下偏移='" & SqlText(TextBox21.Text.Trim) & "' where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'") Then
                    ComboBox1_SelectedIndexChanged(sender, e)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the preview so that report parameter 2 picks up the new checkbox state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If ComboBox1.Text.Trim = "" Then
            Frm_print_kdd_Load(sender, e)
        Else
            ComboBox1_SelectedIndexChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Re-renders the current bill or bills with the newly chosen template, keeping single or list
    ''' mode according to the semicolon test.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If DataStr.快递单编号.Contains(";") Then
            PrintTranMoreSelect()

        Else
            PrintTranSelect()
        End If

    End Sub
    ''' <summary>
    ''' Same as PrintTranMore, except that the template path and both offsets come from the combo's
    ''' template name instead of the first bill's.
    ''' </summary>
    Private Sub PrintTranMoreSelect()
        Try
            Dim linkman As String
            Dim who As String = " where "
            linkman = DataStr.快递单编号.Split(";").GetValue(0).ToString
            For a As Integer = 0 To DataStr.快递单编号.Split(";").Count - 2
                who += "快递单编号=" & SqlNumber(DataStr.快递单编号.Split(";").GetValue(a).ToString) & " or "
            Next
            who = Microsoft.VisualBasic.Left(who, who.Count() - 3)

            Me.FDataSet = New DataSet()
            Me.Report1.Preview = PreviewControl1

            Me.Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Dim DA As OleDb.OleDbDataAdapter
            Dim db As New databaseOle
            Dim xxx As String = " SELECT 快递单主表.快递单编号, 快递单主表.单据生成时间, 快递单主表.运单号, "
            xxx += " 快递单主表.快递单模板编号 AS 快递名称, 快递单主表.订单编号, 快递单主表.买家ID, "
            xxx += "  快递单主表.内件描述, 快递单主表.卖家备注, 快递单主表.打印时间, "
            xxx += " 快递单主表.是否打印, 快递单主表.是否打印发货单, 快递单主表.打印发货单时间,快递单主表.采集明细编号, "
            xxx += " 快递单主表.出库单编号, 快递单主表.删除标志, 快递单主表.作废标志, "
            xxx += " 快递单主表.数量, 快递单主表.创建用户编号, 快递单主表.结算方式, "
            xxx += " 快递单主表.打印商品名称, 快递单主表.打印商品数量, 快递单主表.打印发件时间, "
            xxx += " 快递单主表.打印卖家备注, 快递单主表.明细行数,快递单主表.明细总数量,快递单主表.明细总价钱,快递单主表.打印发件人签名, "
            xxx += "  快递单主表.买家ID作为收件人单位名称, 快递单主表.买家备注, 快递单主表.重量, "
            xxx += " 快递单主表.快递费, 快递单主表.业务员, 快递单主表.证件号, 快递单主表.保价金额, "
            xxx += " 快递单主表.是否月结, 快递单主表.月结帐号, 快递单主表.体积, 快递单主表.回单号, "
            xxx += "  快递单主表.签回单, 快递单主表.是否保价, 快递单主表.是否代收货款, "
            xxx += " 快递单主表.代收金额, 快递单主表.包装费, 快递单主表.是否文件, "
            xxx += "  快递单主表.是否物品, 快递单主表.是否其它, 快递单主表.是否加急, "
            xxx += " 快递单主表.是否非禁寄品, 快递单主表.是否易碎品, 快递单主表.签收短信通知, "
            xxx += " 客户资料.客户编号, 快递单主表.单位名称, 快递单主表.姓名, 快递单主表.省份, "
            xxx += "  快递单主表.县市, 快递单主表.区镇, 快递单主表.地址, 快递单主表.手机, 快递单主表.电话, "
            xxx += " 快递单主表.邮编, 快递单主表.国家, 寄件人.用户编号, "
            xxx += " 寄件人.单位名称 AS 寄件人单位名称, 寄件人.姓名 AS 寄件人姓名, "
            xxx += " 寄件人.省份 AS 寄件人省份, 寄件人.县市 AS 寄件人县市, "
            xxx += " 寄件人.区镇 AS 寄件人区镇, 寄件人.地址 AS 寄件人地址, "
            xxx += " 寄件人.手机 AS 寄件人手机, 寄件人.电话 AS 寄件人电话, "
            xxx += " 寄件人.邮编 AS 寄件人邮编, 寄件人.国家 AS 寄件人国家"
            xxx += " FROM ((快递单主表 INNER JOIN"
            xxx += "  寄件人 ON CStr(快递单主表.寄件人编号) = CStr(寄件人.用户编号)) INNER JOIN"
            xxx += "  客户资料 ON CStr(快递单主表.收件人编号) = CStr(客户资料.客户编号))"
            Dim sql As String = xxx & who
            DA = New OleDb.OleDbDataAdapter(sql, db.myconnect)
            db.myconnect.Open()
            Try
                DA.Fill(FDataSet, "快递单主表")
            Finally
                db.myconnect.Close()
            End Try
            Me.Report1.RegisterData(FDataSet, "快递单主表")
            Report1.Parameters(0).Value = db.myconnect.ConnectionString
            Report1.Parameters(1).Value = sql
            Report1.Parameters(2).Value = Me.CheckBox1.Checked
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Me.TextBox21.Text = Report1.Parameters(3).Value
            Me.TextBox22.Text = Report1.Parameters(4).Value
            Me.Report1.Show()
            ' The hover picture is hidden once a template is actually applied.
            Me.PictureBox4.Visible = False
            objpic4show = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub

    ''' <summary>
    ''' Same as PrintTran for DataStr.快递单编号, but using the template chosen in the combo. Note that
    ''' it previews the bill string held in DataStr, not objtmpbill.
    ''' </summary>
    Private Sub PrintTranSelect()
        Try

            Me.FDataSet = New DataSet()
            Me.Report1.Preview = PreviewControl1

            Me.Report1.Load(My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Dim DA As OleDb.OleDbDataAdapter
            Dim db As New databaseOle
            Dim xxx As String = " SELECT 快递单主表.快递单编号, 快递单主表.单据生成时间, 快递单主表.运单号, "
            xxx += " 快递单主表.快递单模板编号 AS 快递名称, 快递单主表.订单编号, 快递单主表.买家ID, "
            xxx += "  快递单主表.内件描述, 快递单主表.卖家备注, 快递单主表.打印时间, "
            xxx += " 快递单主表.是否打印, 快递单主表.是否打印发货单, 快递单主表.打印发货单时间,快递单主表.采集明细编号, "
            xxx += " 快递单主表.出库单编号, 快递单主表.删除标志, 快递单主表.作废标志, "
            xxx += " 快递单主表.数量, 快递单主表.创建用户编号, 快递单主表.结算方式, "
            xxx += " 快递单主表.打印商品名称, 快递单主表.打印商品数量, 快递单主表.打印发件时间, "
            xxx += " 快递单主表.打印卖家备注, 快递单主表.明细行数,快递单主表.明细总数量,快递单主表.明细总价钱,快递单主表.打印发件人签名, "
            xxx += "  快递单主表.买家ID作为收件人单位名称, 快递单主表.买家备注, 快递单主表.重量, "
            xxx += " 快递单主表.快递费, 快递单主表.业务员, 快递单主表.证件号, 快递单主表.保价金额, "
            xxx += " 快递单主表.是否月结, 快递单主表.月结帐号, 快递单主表.体积, 快递单主表.回单号, "
            xxx += "  快递单主表.签回单, 快递单主表.是否保价, 快递单主表.是否代收货款, "
            xxx += " 快递单主表.代收金额, 快递单主表.包装费, 快递单主表.是否文件, "
            xxx += "  快递单主表.是否物品, 快递单主表.是否其它, 快递单主表.是否加急, "
            xxx += " 快递单主表.是否非禁寄品, 快递单主表.是否易碎品, 快递单主表.签收短信通知, "
            xxx += " 客户资料.客户编号, 快递单主表.单位名称, 快递单主表.姓名, 快递单主表.省份, "
            xxx += "  快递单主表.县市, 快递单主表.区镇, 快递单主表.地址, 快递单主表.手机, 快递单主表.电话, "
            xxx += " 快递单主表.邮编, 快递单主表.国家, 寄件人.用户编号, "
            xxx += " 寄件人.单位名称 AS 寄件人单位名称, 寄件人.姓名 AS 寄件人姓名, "
            xxx += " 寄件人.省份 AS 寄件人省份, 寄件人.县市 AS 寄件人县市, "
            xxx += " 寄件人.区镇 AS 寄件人区镇, 寄件人.地址 AS 寄件人地址, "
            xxx += " 寄件人.手机 AS 寄件人手机, 寄件人.电话 AS 寄件人电话, "
            xxx += " 寄件人.邮编 AS 寄件人邮编, 寄件人.国家 AS 寄件人国家"
            xxx += " FROM ((快递单主表 INNER JOIN"
            xxx += "  寄件人 ON CStr(快递单主表.寄件人编号) = CStr(寄件人.用户编号)) INNER JOIN"
            xxx += "  客户资料 ON CStr(快递单主表.收件人编号) = CStr(客户资料.客户编号))"
            Dim sql As String = xxx & " where 快递单主表.快递单编号=" & SqlNumber(DataStr.快递单编号)
            DA = New OleDb.OleDbDataAdapter(sql, db.myconnect)
            db.myconnect.Open()
            Try
                DA.Fill(FDataSet, "快递单主表")
            Finally
                db.myconnect.Close()
            End Try
            Me.Report1.RegisterData(FDataSet, "快递单主表")
            Report1.Parameters(0).Value = db.myconnect.ConnectionString
            Report1.Parameters(1).Value = sql
            Report1.Parameters(2).Value = Me.CheckBox1.Checked
            Report1.Parameters(3).Value = CInt(objdbole.ReturnValue("select 往下偏移 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Report1.Parameters(4).Value = CInt(objdbole.ReturnValue("select 往右偏移 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'"))
            Me.TextBox21.Text = Report1.Parameters(3).Value
            Me.TextBox22.Text = Report1.Parameters(4).Value
            Me.Report1.Show()
            Me.PictureBox4.Visible = False
            objpic4show = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "错误提示")
        End Try
    End Sub

    ''' <summary>
    ''' Makes the chosen template the default. All flags are cleared first and then the chosen one
    ''' is set, so exactly the chosen name ends up at '1'; running the two statements in the other
    ''' order would clear it again. Both statements go to backTrans2 together, and nothing happens
    ''' when no template is chosen.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            If ComboBox1.Text.Trim = "" Then
            Else
                Dim ta As New ArrayList

                ta.Add("update 快递模板 set 是否默认='0'")
                ta.Add("update 快递模板 set 是否默认='1' where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'")
                If objdbole.backTrans2(ta) Then
                    MsgBox("设置成功！", MsgBoxStyle.OkOnly, Nothing)
                End If


            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Steps to the next lower bill number using the largest 快递单编号 below the current one, and
    ''' renders it with that bill's own template through PrintTran. An empty lookup result shows the
    ''' first-bill message, and other errors are swallowed.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Try
            If objtmpbill <> "" Then
                Dim tmpbill As String
                tmpbill = objdbole.ReturnValue("select top 1 max(快递单编号) FROM 快递单主表 Where 快递单编号< " & SqlNumber(objtmpbill))
                If tmpbill = "" Then
                    MsgBox("最前一张了！", MsgBoxStyle.OkOnly, Nothing)
                Else
                    objtmpbill = tmpbill
                    PrintTran(tmpbill)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the previous button: it takes the smallest 快递单编号 above the current one and shows
    ''' the last-bill message when the lookup comes back empty.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Try
            If objtmpbill <> "" Then
                Dim tmpbill As String
                tmpbill = objdbole.ReturnValue("select top 1 min(快递单编号) FROM 快递单主表 Where 快递单编号>" & SqlNumber(objtmpbill))
                If tmpbill = "" Then
                    MsgBox("最后一张了！", MsgBoxStyle.OkOnly, Nothing)
                Else

                    objtmpbill = tmpbill
                    PrintTran(tmpbill)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints whatever the preview control currently shows, so it prints the last rendered bill or
    ''' list.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Try
            Me.PreviewControl1.Print()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns OK to the caller, publishes the last previewed single bill in objbill and clears the
    ''' shared isfromsksj flag; in list mode objbill receives Nothing.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        objbill = objtmpbill
        isfromsksj = False
    End Sub


    ''' <summary>
    ''' Starts a save-as copy of the active template file: the dialog is pre-filled with the current
    ''' path, and that path is kept in reportpath as the copy source before the user can change the
    ''' name. With no template chosen, the single bill string decides which template is copied.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Try
            If Me.ComboBox1.Text.Trim = "" Then
                SaveFileDialog1.FileName = My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(objdbole.ReturnValue("select 快递单模板编号 from 快递单主表  where 快递单编号=" & SqlNumber(DataStr.快递单编号))) & "'")
            Else
                SaveFileDialog1.FileName = My.Application.Info.DirectoryPath & objdbole.ReturnValue("select 模板路径 from 快递模板 where 模板名称='" & SqlText(ComboBox1.Text.ToString) & "'")
            End If
            reportpath = SaveFileDialog1.FileName
            SaveFileDialog1.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Accepts only a non-empty name that contains ".frx" anywhere and does not already exist, then
    ''' copies reportpath there and opens Explorer with the new file selected. Returning without
    ''' setting e.Cancel lets the dialog close, so a refused name ends the save instead of reopening
    ''' the dialog. Any copy error shows a generic message.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            If (Me.SaveFileDialog1.FileName <> "") And (Me.SaveFileDialog1.FileName.ToString.Contains(".frx")) Then
                If System.IO.File.Exists(Me.SaveFileDialog1.FileName) Then
                    MessageBox.Show("保存出错，报表文件已存在！请另存或重命名.")
                    Exit Sub
                Else


                    System.IO.File.Copy(reportpath, Me.SaveFileDialog1.FileName)

                    MessageBox.Show("报表文件保存成功！")
                    System.Diagnostics.Process.Start("Explorer", ("/select," + Me.SaveFileDialog1.FileName))
                End If

            Else
                MessageBox.Show("报表文件不正确！后缀须包含.frx")

            End If
        Catch ex As Exception
            MessageBox.Show("另存为出错了！")
        End Try
    End Sub
End Class
