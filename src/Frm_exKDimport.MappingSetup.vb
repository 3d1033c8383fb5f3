Imports System.Data.OleDb
''' <summary>
''' The Load Frm_exKDimport lacks (shared/EVENTS.md) and getxlsDt. Frm_exKDimport is Frm_KDimport under
''' the caption 运单号: the same controls under the same names, so the import configurations are read by
''' Frm_KDimport's getmb/getdata and taken over control by control.
''' </summary>
Partial Public Class Frm_exKDimport

    Private Sub Frm_exKDimport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objAddkd = True
        '模板名称
        Dim mydr As OleDbDataReader = objdb.myrd("SELECT 模板名称  FROM 收款收据模板 where 是否显示='1' order by 模板名称 ")
        While mydr.Read
            Com_djmb.Items.Add(mydr("模板名称"))
        End While
        mydr.Close()
        Com_djmb.SelectedItem = objdb.ReturnValue("SELECT top 1 模板名称  FROM 收款收据模板 where 是否默认='1' and 是否显示='1'")
        Using kd As New Frm_KDimport
            kd.getmb()
            Com_mbmc.Items.AddRange(kd.Com_mbmc.Items.Cast(Of Object).ToArray)
            '若存在默认模版则显示
            objbill = objdb.ReturnValue("select top 1 编号 from 收据导入配置 where 是否默认='true'")
            If objbill <> "" Then
                kd.getdata("select top 1 * from 收据导入配置 where 是否默认='true'")
                TakeOver(kd)
                objAddkd = False
                Label29.Text = "正在编辑，编号：" & objbill
            End If
        End Using
    End Sub

    '选择文件: Frm_KDimport's (its getColname asks for the file), on one never shown; the file, its format and the sheet's columns as the boxes' choices
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using kd As New Frm_KDimport
            Dim colname As ArrayList = kd.getColname()
            If colname Is Nothing Then Exit Sub
            Txt_filename.Text = kd.Txt_filename.Text
            Com_filegs.Text = kd.Com_filegs.Text
            For Each c In {Com_djhm, Com_address, Com_bz, Com_cn, Com_date, Com_dyr, Com_dysj, Com_djbh, Com_fhr, Com_fileEnd, Com_fklx, Com_fkrmc, Com_je, Com_jsr, Com_jzr, Com_kj, Com_lxdh, Com_lxr, Com_sffs, Com_sfrq, Com_shr, Com_shsj, Com_skr, Com_sksj, Com_skzt, Com_ssje, Com_ysje, Com_ywy, Com_zdy1, Com_zdy2, Com_zdy3, Com_zdy4, Com_zdy5, Com_zlje, Com_zy}
                kd.comAdditem(colname, c)
            Next
        End Using
    End Sub

    ''' <summary>What Frm_KDimport's getdata put into its boxes, into the same-named boxes here.</summary>
    Private Sub TakeOver(ByVal from As Control)
        For Each c As Control In from.Controls
            Dim mine() As Control = If(c.Name = "", New Control() {}, Controls.Find(c.Name, True))
            If mine.Length = 0 Then
            ElseIf TypeOf c Is CheckBox Then
                CType(mine(0), CheckBox).Checked = CType(c, CheckBox).Checked
            ElseIf TypeOf c Is ComboBox OrElse TypeOf c Is TextBox Then
                mine(0).Text = c.Text
            End If
            TakeOver(c)
        Next
    End Sub

    ''' <summary>The first sheet of the file in Txt_filename (first row = column names), read with NPOI.</summary>
    Function getxlsDt() As DataTable
        Return objdb.CSVToDataTable(Txt_filename.Text)
    End Function
End Class
