' Lets the user define and keep import mappings, where each row of 收据导入配置 links receipt fields to
' spreadsheet column names, plus file and template settings. On load it fills the receipt-template
' and configuration-name lists and opens the configuration flagged default. Button1 reads the
' header row of Sheet1 from a chosen workbook and offers those names in every mapping combo box.
' The objAddkd flag and the objbill id are set by load, selection and the New button; Save reads
' them to pick InsertData or UpdateData, and Delete reads objbill.
Partial Public Class Frm_KDimport
    Inherits System.Windows.Forms.Form

    Private Sub Frm_KDimport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form starts in new mode and only switches to edit mode below when a default
        ' configuration exists.
        objAddkd = True
        '模板名称
        Dim mydr As OleDb.OleDbDataReader = objdb.myrd("SELECT 模板名称  FROM 收款收据模板 where 是否显示='1' order by 模板名称 ")
        While mydr.Read
            Com_djmb.Items.Add(mydr("模板名称"))
        End While
        mydr.Close()
        '默认模板
        Com_djmb.SelectedItem = objdb.ReturnValue("SELECT top 1 模板名称  FROM 收款收据模板 where 是否默认='1' and 是否显示='1'")
        '单据列名段
        getmb()
        '若存在默认模版则显示
        Dim moren As String = objdb.ReturnValue("select top 1 模板名称 from 收据导入配置 where 是否默认='true'").Trim
        If moren <> "" Then
            Com_mbmc.Text = moren
            ' getdata writes the label using the objbill value held at call time, so the label is
            ' written again once objbill holds this row's 编号.
            getdata("select top 1 * from 收据导入配置 where 模板名称='" & SqlText(Com_mbmc.Text) & "'")
            objAddkd = False
            objbill = objdb.ReturnValue("select top 1 编号 from 收据导入配置 where 模板名称='" & SqlText(Com_mbmc.Text) & "'")
            Label29.Text = "正在编辑，编号：" & objbill
        End If
    End Sub
    '重载模板名称 
    Sub getmb()
        ' Rebuilds the configuration-name list from every row of 收据导入配置, unfiltered and unsorted.
        ' Clearing first keeps names from piling up when it runs again after each save.
        Com_mbmc.Items.Clear()
        Dim mydr As OleDb.OleDbDataReader = objdb.myrd("select 模板名称 from 收据导入配置")
        While mydr.Read()
            Com_mbmc.Items.Add(mydr("模板名称"))
        End While
        mydr.Close()
    End Sub
    Sub getdata(ByVal cmd As String)
        ' Copies each column of the row into its control. The callers' queries use top 1, so the
        ' loop runs at most once; with no matching row every control keeps its current text.
        Dim mydr As OleDb.OleDbDataReader = objdb.myrd(cmd)
        While mydr.Read()
            Com_mbmc.Text = mydr("模板名称")
            Com_ywy.Text = mydr("业务员")
            ' 是否默认 is stored as the text of a Boolean ("True"/"False") by InsertData and
            ' UpdateData and is converted back here for the check box.
            Chk_ismr.Checked = mydr("是否默认")
            Txt_filename.Text = mydr("导入文件")
            Com_filegs.Text = mydr("文件格式")
            Com_fgh.Text = mydr("分隔符")
            Com_fileEnd.Text = mydr("为空时结尾")
            Com_sfrq.Text = mydr("送货日期")
            Com_sksj.Text = mydr("收款时间")
            Com_skzt.Text = mydr("收款状态")
            Com_dysj.Text = mydr("打印时间")
            Com_dyr.Text = mydr("打印人")
            Com_ysje.Text = mydr("应收金额")
            Com_ssje.Text = mydr("实收金额")
            Com_zlje.Text = mydr("找零金额")

            Com_djhm.Text = mydr("单据号码")
            Com_date.Text = mydr("单据日期")
            Com_fklx.Text = mydr("付款类型")
            Com_fkrmc.Text = mydr("付款人名称")
            Com_lxdh.Text = mydr("联系电话")

            Com_address.Text = mydr("联系地址")
            Com_bz.Text = mydr("备注")
            Com_zy.Text = mydr("摘要")

            Com_kj.Text = mydr("会计")
            Com_cn.Text = mydr("出纳")
            Com_skr.Text = mydr("收款人")
            Com_jsr.Text = mydr("经手人")
            Com_fhr.Text = mydr("复核人")
            Com_jzr.Text = mydr("记帐人")
            Com_je.Text = mydr("金额")

            Com_zdy1.Text = mydr("自定义1")
            Com_zdy2.Text = mydr("自定义2")
            Com_zdy3.Text = mydr("自定义3")
            Com_zdy4.Text = mydr("自定义4")
            Com_zdy5.Text = mydr("自定义5")

            Com_lxr.Text = mydr("联系人")
            Com_sffs.Text = mydr("送货方式")
            Com_djbh.Text = mydr("单据编号")

            Com_shr.Text = mydr("审核人")
            Com_shsj.Text = mydr("审核时间")
            ' 单据模板 is the only column checked for DBNull; a null template gives an empty combo
            ' text. Every other column is converted straight to text, so those columns are
            ' expected to hold values.
            Com_djmb.Text = IIf(IsDBNull(mydr("单据模板")), "", mydr("单据模板"))
        End While

        mydr.Close()
        ' Callers that change objbill afterwards rewrite this label themselves.
        Label29.Text = "正在编辑，编号：" & objbill
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' getColname returns Nothing when the dialog is cancelled or reading fails, and the
        ' mapping lists are then left as they were.
        Dim colname As New ArrayList
        colname = getColname()
        If colname Is Nothing Then Exit Sub
        ' Every mapping combo gets the same options. Example: headers 单号 and 日期 give "[单号]",
        ' "[日期]", "[系统自动生成]", "[当前日期]".
        comAdditem(colname, Com_djhm)
        comAdditem(colname, Com_address)
        comAdditem(colname, Com_bz)
        comAdditem(colname, Com_djhm)
        comAdditem(colname, Com_cn)
        comAdditem(colname, Com_date)
        comAdditem(colname, Com_dyr)
        comAdditem(colname, Com_dysj)
        comAdditem(colname, Com_djbh)
        comAdditem(colname, Com_fhr)
        comAdditem(colname, Com_fileEnd)
        comAdditem(colname, Com_fklx)
        comAdditem(colname, Com_fkrmc)
        comAdditem(colname, Com_je)
        comAdditem(colname, Com_jsr)
        comAdditem(colname, Com_jzr)
        comAdditem(colname, Com_kj)
        comAdditem(colname, Com_lxdh)
        comAdditem(colname, Com_lxr)
        comAdditem(colname, Com_sffs)
        comAdditem(colname, Com_sfrq)
        comAdditem(colname, Com_shr)
        comAdditem(colname, Com_shsj)
        comAdditem(colname, Com_skr)
        comAdditem(colname, Com_sksj)
        comAdditem(colname, Com_skzt)
        comAdditem(colname, Com_ssje)
        comAdditem(colname, Com_ysje)
        comAdditem(colname, Com_ywy)
        comAdditem(colname, Com_zdy1)
        comAdditem(colname, Com_zdy2)
        comAdditem(colname, Com_zdy3)
        comAdditem(colname, Com_zdy4)
        comAdditem(colname, Com_zdy5)
        comAdditem(colname, Com_zlje)
        comAdditem(colname, Com_zy)
    End Sub
    Sub comAdditem(ByVal objarray As ArrayList, ByVal objcom As ComboBox)

        ' Items are cleared first, so loading a second workbook replaces the previous column names
        ' instead of adding to them.
        objcom.Items.Clear()
        For i As Integer = 0 To objarray.Count - 1
            Try
                ' Brackets mark a value as a spreadsheet column name, which sets it apart from
                ' free text typed into the combo.
                objcom.Items.Add("[" & objarray(i).ToString & "]")
            Catch ex As Exception

            End Try
        Next
        ' These two entries are always appended after the column names, even when the sheet has no
        ' columns.
        objcom.Items.Add("[系统自动生成]")
        objcom.Items.Add("[当前日期]")

    End Sub
    ''' <summary>
    ''' Shows a file dialog, stores the chosen path and its extension on the form, then reads only
    ''' the header of Sheet1 to get its column names.
    ''' </summary>
    Function getColname() As ArrayList
        Dim dtSuplier As New DataTable
        Dim dtSuplier2 As New DataTable
        Try
            Dim oleDbConn As New OleDb.OleDbConnection
            Dim oleDbadep As OleDb.OleDbDataAdapter
            Dim SqlString As String
            Dim sSheet As String
            Dim filename As String = ""
            '对话框
            Dim kfd As New OpenFileDialog
            '设置窗体标题
            kfd.Title = "打开"
            '设置文件类型
            kfd.Filter = ".xls|*.xls|.csv|*.csv"
            kfd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If kfd.ShowDialog() = DialogResult.OK Then
                '确定选择的文件
                filename = kfd.FileName
                Txt_filename.Text = kfd.FileName
                ' Right(...,4) takes the last four characters: "D:\in\rcpt.xls" gives ".xls" and
                ' "rcpt.csv" gives ".csv".
                Com_filegs.Text = Microsoft.VisualBasic.Right(kfd.FileName, 4)
            End If
            ' A cancelled dialog leaves filename empty, and Exit Function then returns Nothing,
            ' which Button1 checks for.
            If filename = "" Then Exit Function

            sSheet = "Sheet1"
            ' HDR=Yes makes the first sheet row the column names, and IMEX=1 reads mixed-type
            ' columns as text. The Extended Properties value is quoted because it contains a
            ' semicolon. The sheet name is fixed, so the header must be on Sheet1.
            oleDbConn.ConnectionString = "Provider=Microsoft.Jet.OleDb.4.0;Data Source=" & filename & ";Extended ProPerties=""Excel 8.0;HDR=Yes;IMEX=1"""
            oleDbConn.Close()
            oleDbConn.Open()
            ' One row is enough, because Fill creates the DataTable columns from the result schema
            ' and only the names are used.
            SqlString = "SELECT top 1 * FROM [" & sSheet & "$]"
            oleDbadep = New OleDb.OleDbDataAdapter(SqlString, oleDbConn)
            dtSuplier.Clear()
            oleDbadep.Fill(dtSuplier)
            dtSuplier.AcceptChanges()
            Dim colname As New ArrayList
            For i As Integer = 0 To dtSuplier.Columns.Count - 1
                ' Columns whose name converts to an empty string are not offered.
                If dtSuplier.Columns(i).ToString <> "" Then
                    colname.Add(dtSuplier.Columns(i).ToString)
                End If
            Next
            Return colname
        Catch ex As Exception
            ' After the message the function returns Nothing, so the caller stops.
            MsgBox(Err.Description, vbCritical, "System Error!")
        End Try
    End Function

    ''' <summary>
    ''' Reads every row of Sheet1 from the path currently in Txt_filename, so a path typed by hand
    ''' works as well as one picked in getColname. Returns Nothing after showing an error.
    ''' </summary>
    Function getxlsDt() As DataTable
        Dim dtSuplier As New DataTable
        Dim dtSuplier2 As New DataTable
        Try
            Dim oleDbConn As New OleDb.OleDbConnection
            Dim oleDbadep As OleDb.OleDbDataAdapter
            Dim SqlString As String
            Dim sSheet As String
            Dim filename As String = Txt_filename.Text

            sSheet = "Sheet1"
            oleDbConn.ConnectionString = "Provider=Microsoft.Jet.OleDb.4.0;Data Source=" & filename & ";Extended ProPerties=""Excel 8.0;HDR=Yes;IMEX=1"""
            oleDbConn.Close()
            oleDbConn.Open()
            SqlString = "SELECT  * FROM [" & sSheet & "$]"
            oleDbadep = New OleDb.OleDbDataAdapter(SqlString, oleDbConn)
            dtSuplier.Clear()
            oleDbadep.Fill(dtSuplier)
            dtSuplier.AcceptChanges()
            Return dtSuplier
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, "System Error!")
        End Try

    End Function

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' objAddkd decides insert or update, and each needs its own permission (新增 or 修改) for the
        ' current user before anything is written.
        If objAddkd = True Then
            If objdb.CheckPopedom(DataStr.username, "新增") = False Then Exit Sub
            If InsertData(False, False) = True Then
                MsgBox("新增成功！")
            Else
                MsgBox("保存失败 ！")
                ' On a failed save the method returns early, so the name list is refreshed only
                ' after a successful save.
                Exit Sub
            End If
        Else
            If objdb.CheckPopedom(DataStr.username, "修改") = False Then Exit Sub
            If UpdateData(False, False) = True Then
                MsgBox("更新成功！")
            Else
                MsgBox("更新失败 ！")
                Exit Sub
            End If
        End If
        ' Reloads the names so a newly inserted or renamed configuration appears in the list.
        getmb()
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles single quotes so the text can sit inside a '...' SQL literal: O'Neil becomes
        ' O''Neil, and Nothing becomes an empty string.
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Function UpdateData(ByVal isprint As Boolean, ByVal isFK As Boolean) As Boolean
        Dim strupdate As String
        Dim comsql As New ArrayList
        ' Nothing is built or sent unless every required field passes CheckData.
        If CheckData() = False Then
            Return False
        End If
        Try
            strupdate = "update 收据导入配置 set "
            strupdate &= " 单据编号='" & SqlText(Com_djbh.Text.Trim) & "',"
            strupdate &= "单据模板='" & SqlText(Com_djmb.Text.Trim) & "',"
            strupdate &= "审核人='" & SqlText(Com_shr.Text) & "',"
            strupdate &= "审核时间='" & SqlText(Com_shsj.Text.Trim) & "',"
            strupdate &= "业务员='" & SqlText(Com_ywy.Text.Trim) & "',"
            ' The Boolean is concatenated as "True" or "False", which is the form getdata reads
            ' back.
            strupdate &= "是否默认='" & Chk_ismr.Checked & "',"
            strupdate &= "导入文件='" & SqlText(Txt_filename.Text.Trim) & "',"
            strupdate &= "文件格式='" & SqlText(Com_filegs.Text) & "',"
            strupdate &= "分隔符='" & SqlText(Com_fgh.Text) & "',"
            strupdate &= "为空时结尾='" & SqlText(Com_fileEnd.Text) & "',"
            strupdate &= " 送货日期='" & SqlText(Com_sfrq.Text.Trim) & "',"
            strupdate &= "收款时间='" & SqlText(Com_sksj.Text) & "',"
            strupdate &= "收款状态='" & SqlText(Com_skzt.Text) & "',"
            strupdate &= "打印时间='" & SqlText(Com_dysj.Text) & "',"
            strupdate &= "打印人='" & SqlText(Com_dyr.Text) & "',"
            strupdate &= "应收金额='" & SqlText(Com_ysje.Text) & "',"
            strupdate &= "实收金额='" & SqlText(Com_ssje.Text) & "',"
            strupdate &= "找零金额='" & SqlText(Com_zlje.Text) & "',"
            strupdate &= "  模板名称='" & SqlText(Com_mbmc.Text) & "',"
            strupdate &= " 单据号码='" & SqlText(Com_djhm.Text) & "',"
            strupdate &= " 单据日期='" & SqlText(Com_date.Text) & "',"
            strupdate &= " 付款类型='" & SqlText(Com_fklx.Text.Trim) & "',"
            strupdate &= " 付款人名称='" & SqlText(Com_fkrmc.Text.Trim) & "',"
            strupdate &= " 联系电话='" & SqlText(Com_lxdh.Text.Trim) & "',"
            strupdate &= " 联系地址= '" & SqlText(Com_address.Text.Trim) & "', "
            strupdate &= "备注='" & SqlText(Com_bz.Text) & "',"
            strupdate &= " 摘要='" & SqlText(Com_zy.Text.Trim) & "',"
            strupdate &= " 会计='" & SqlText(Com_kj.Text) & "',"
            strupdate &= " 出纳='" & SqlText(Com_cn.Text) & "' ,"
            strupdate &= " 收款人='" & SqlText(Com_skr.Text) & "',"
            strupdate &= " 经手人='" & SqlText(Com_jsr.Text) & "',"
            strupdate &= " 复核人='" & SqlText(Com_fhr.Text) & "',"
            strupdate &= " 记帐人='" & SqlText(Com_jzr.Text) & "',"
            strupdate &= " 金额= '" & SqlText(Com_je.Text.Trim) & "',"
            strupdate &= " 自定义1='" & SqlText(Com_zdy1.Text) & "' ,"
            strupdate &= " 自定义2='" & SqlText(Com_zdy2.Text) & "', "
            strupdate &= " 自定义3='" & SqlText(Com_zdy3.Text) & "' ,"
            strupdate &= " 自定义4='" & SqlText(Com_zdy4.Text) & "',"
            strupdate &= " 自定义5='" & SqlText(Com_zdy5.Text) & "',"
            strupdate &= "联系人='" & SqlText(Com_lxr.Text) & "',"
            strupdate &= "送货方式='" & SqlText(Com_sffs.Text) & "' "
            ' 编号 is spliced without quotes, so objbill must hold the numeric id set by load,
            ' selection or an earlier lookup.
            strupdate &= " where 编号=" & objbill
            comsql.Add(strupdate)
        Catch ex As Exception
            UpdateData = False
            Exit Function
        End Try
        ' The statements go to backTrans2 as a list, and its Boolean result becomes the save
        ' outcome reported by Button2.
        If objdb.backTrans2(comsql) = True Then
            UpdateData = True
        Else
            UpdateData = False
        End If
    End Function


    Function CheckData() As Boolean
        ' isnull becomes True only after every check below has passed.
        Dim isnull As Boolean = False
        Try

            ' Required fields are checked in a fixed order: payment type, payer name, amount,
            ' file, end-when-empty column, handler, template name, delivery date, receivable,
            ' received and change. The first empty one is reported and, except for the amount,
            ' focused. Example: payment type filled but payer name empty shows the payer-name
            ' message and returns False. The checks compare raw Text, so a value of only spaces
            ' passes.
            If Com_fklx.Text <> "" Then
                If Com_fkrmc.Text <> "" Then
                    If Com_je.Text <> "" Then
                        If Txt_filename.Text <> "" Then
                            If Com_fileEnd.Text <> "" Then
                                If Com_jsr.Text <> "" Then
                                    If Com_mbmc.Text <> "" Then
                                        If Com_sfrq.Text <> "" Then
                                            If Com_ysje.Text <> "" Then
                                                If Com_ssje.Text <> "" Then
                                                    If Com_zlje.Text <> "" Then

                                                        isnull = True
                                                    Else
                                                        MsgBox("找零金额没有选择！")
                                                        Com_zlje.Focus()
                                                        Exit Function
                                                    End If
                                                Else
                                                    MsgBox("实收金额没有选择！")
                                                    Com_ssje.Focus()
                                                    Exit Function
                                                End If
                                            Else
                                                MsgBox("应收金额没有选择！")
                                                Com_ysje.Focus()
                                                Exit Function
                                            End If
                                        Else
                                            MsgBox("送货日期没有选择！")
                                            Com_sfrq.Focus()
                                            Exit Function
                                        End If
                                    Else
                                        MsgBox("模板没有选择！")
                                        Com_mbmc.Focus()
                                        Exit Function
                                    End If
                                Else
                                    MsgBox("经手人没有填写！")
                                    Com_jsr.Focus()
                                    Exit Function
                                End If
                            Else
                                MsgBox("文件结尾没有填写！")
                                Com_fileEnd.Focus()
                                Exit Function
                            End If
                        Else
                            MsgBox("文件没有选择或填写！")
                            Txt_filename.Focus()
                            Exit Function
                        End If
                    Else
                        ' No Exit here; control falls through to Return isnull, which is still
                        ' False.
                        MsgBox("金额没有填写！")
                    End If
                Else
                    MsgBox("付款人名称没有填写！")
                    Com_fkrmc.Focus()
                    Exit Function
                End If
            Else
                MsgBox("付款类型没有选择！")
                Com_fklx.Focus()
                Exit Function
            End If
            Return isnull
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Validates the fields, then inserts one configuration row whose values come straight from the
    ''' controls, and returns True only when backTrans2 succeeds.
    ''' </summary>
    Function InsertData(ByVal isprint As Boolean, ByVal isFK As Boolean) As Boolean
        Dim j As String = ""
        Dim comsql As ArrayList
        Try
            ' Exit Function leaves the default False as the result.
            If CheckData() = False Then Exit Function
            Dim strInsert As String


            comsql = New ArrayList
            Try
                strInsert = "INSERT INTO 收据导入配置"
                strInsert &= "(  单据编号,审核人,审核时间,业务员,送货日期,模板名称, 单据号码, 单据日期, 付款类型, 付款人名称, 联系电话, 联系地址, "
                strInsert &= "备注, 摘要, 会计, 出纳, 收款人, 经手人, 复核人, 记帐人, 金额, 自定义1, 自定义2, "
                ' 编号 is not in the column list; edits take it back by 模板名称 lookup.
                strInsert &= " 自定义3, 自定义4, 自定义5,联系人,送货方式,应收金额,实收金额,找零金额,打印时间,打印人,收款时间,收款状态,是否默认,导入文件,文件格式,分隔符,为空时结尾, 单据模板)"
                ' Values follow the column list above one to one, so a column added or moved there
                ' must be added or moved here at the same place.
                strInsert &= "VALUES('" & SqlText(Com_djbh.Text.Trim) & "','" & SqlText(Com_shr.Text) & "','" & SqlText(Com_shsj.Text.Trim) & "','" & SqlText(Com_ywy.Text) & "' ,'" & SqlText(Com_sfrq.Text.Trim) & "' ,'" & SqlText(Com_mbmc.Text) & "' ,'" & SqlText(Com_djhm.Text) & "' ,'" & SqlText(Com_date.Text.Trim) & "' ,'" & SqlText(Com_fklx.Text.Trim) & "' ,'" & SqlText(Com_fkrmc.Text.Trim) & "' ,'" & SqlText(Com_lxdh.Text.Trim) & "' , '" & SqlText(Com_address.Text.Trim) & "', '" & SqlText(Com_bz.Text) & "', '" & SqlText(Com_zy.Text.Trim) & "','" & SqlText(Com_kj.Text) & "','" & SqlText(Com_cn.Text) & "' ,'" & SqlText(Com_skr.Text) & "' ,'" & SqlText(Com_jsr.Text) & "' , '" & SqlText(Com_fhr.Text) & "', '" & SqlText(Com_jzr.Text) & "', '" & SqlText(Com_je.Text.Trim) & "','" & SqlText(Com_zdy1.Text) & "' , '" & SqlText(Com_zdy2.Text) & "','" & SqlText(Com_zdy3.Text) & "' , '" & SqlText(Com_zdy4.Text) & "','" & SqlText(Com_zdy5.Text) & "' , '" & SqlText(Com_lxr.Text) & "','" & SqlText(Com_sffs.Text) & "' ,'" & SqlText(Com_ysje.Text) & "','" & SqlText(Com_ssje.Text) & "','" & SqlText(Com_zlje.Text) & "','" & SqlText(Com_dysj.Text) & "','" & SqlText(Com_dyr.Text) & "','" & SqlText(Com_sksj.Text) & "','" & SqlText(Com_skzt.Text) & "','" & Chk_ismr.Checked & "','" & SqlText(Txt_filename.Text.Trim) & "','" & SqlText(Com_filegs.Text) & "','" & SqlText(Com_fgh.Text) & "','" & SqlText(Com_fileEnd.Text) & "','" & SqlText(Com_djmb.Text) & "')"
                comsql.Add(strInsert)
                If objdb.backTrans2(comsql) = True Then
                    InsertData = True
                Else
                    InsertData = False
                End If
            Catch ex As Exception
                ' The inner handler covers building and running the statement, and returns False
                ' after the message.
                MsgBox("出错了,源代码行2189，日期格式不对（请到控制面板中区域语言选项，长日期格式中的星期几去掉，换成年月日则可.）或数据填写不完整，请检查！是否以管理员权限运行程序! " & ex.ToString)
                InsertData = False
                Exit Function
            End Try
        Catch ex As Exception
            MsgBox("出错了,源代码行2208，请删除明细行--第" & j.ToString & "行!")
            InsertData = False
        End Try
    End Function

    Private Sub Com_mbmc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Com_mbmc.SelectedIndexChanged
        ' Selecting a name loads the first row with that 模板名称 and then takes its 编号 into objbill
        ' for later updates and deletes.
        getdata("select top 1 * from 收据导入配置 where 模板名称='" & SqlText(Com_mbmc.Text) & "'")
        objbill = objdb.ReturnValue("select top 1 编号 from 收据导入配置 where 模板名称='" & SqlText(Com_mbmc.Text) & "'")
        Label29.Text = "正在编辑，编号：" & objbill
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Clearing objbill makes Delete do nothing until a configuration is loaded again.
        objbill = ""
        ' The field contents are kept, so an existing configuration can serve as the starting
        ' point for a new one.
        objAddkd = True
        Label29.Text = "正在新增"

        '默认模板
        Com_djmb.SelectedItem = objdb.ReturnValue("SELECT top 1 模板名称  FROM 收款收据模板 where 是否默认='1' and 是否显示='1'")
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' Deletes only when an id is held. objbill, the fields and the name list are left as they
        ' are afterwards.
        If objbill <> "" Then
            ' mycmd's Boolean result picks the success or failure message.
            If objdb.mycmd("delete from 收据导入配置 where 编号=" & objbill & "") Then
                MsgBox("删除成功！")
            Else
                MsgBox("删除失败！")
            End If
        End If
    End Sub
End Class
