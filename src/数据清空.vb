''' <summary>
''' 数据清空: after a confirmation, empties the ticked bill tables and their details (收据/送货单,
''' 收款单, 快递单 and the receivables written with them).
''' </summary>
Public Class 数据清空
    Private objdbole As New databaseOle

    Private Sub 数据清空_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckedListBox1.CheckedItems.Count = 0 Then Exit Sub
        If MsgBox("确定要清空所选的单据及明细吗？清空后不能恢复！", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "提示") <> MsgBoxResult.Yes Then Exit Sub
        Dim sql As New ArrayList
        For Each t In CheckedListBox1.CheckedItems
            sql.Add("delete from " & t.ToString)
        Next
        If objdbole.backTrans2(sql) Then MsgBox("清空成功！")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
