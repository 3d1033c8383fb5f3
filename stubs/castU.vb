' Stands in for castU.dll (the outside library Frm_sksj uses for an RMB amount in Chinese capitals).
Namespace castU
    Public Class Currency
        Public Shared Function ConvertToCapsString(ByVal value As String) As String
            Const digits As String = "零壹贰叁肆伍陆柒捌玖"
            Const units As String = "分角元拾佰仟万拾佰仟亿拾佰仟万"
            Dim d As Decimal = Math.Round(CDec(value), 2)
            Dim s As String = CLng(Math.Abs(d) * 100).ToString
            Dim r As New System.Text.StringBuilder(If(d < 0, "负", ""))
            Dim zero As Boolean = False, grp As Boolean = False
            For i As Integer = 0 To s.Length - 1
                Dim p As Integer = s.Length - 1 - i, n As Integer = AscW(s(i)) - 48
                If n <> 0 Then
                    If zero Then r.Append("零")
                    r.Append(digits(n)).Append(units(p))
                    zero = False : grp = True
                Else
                    zero = True
                    If p = 2 OrElse ((p = 6 OrElse p = 10) AndAlso grp) Then r.Append(units(p)) : zero = False
                End If
                If p = 2 OrElse p = 6 OrElse p = 10 Then grp = False
            Next
            If r.Length = 0 OrElse r.ToString = "负" Then r.Append("零元")
            If s.EndsWith("00") OrElse s = "0" Then r.Append("整")
            Return r.ToString
        End Function
    End Class
End Namespace
