' Stand-in for one member of Visual Basic's run-time, Strings.Asc, which is seen to fail here: under Mono
' it reads a character in the locale's code page (UTF-8), not in the Chinese ANSI code page (936) of the
' Windows the program was written for, so databaseOle.PinYinGet's GB2312 ranges never match and 拼音编码
' comes out empty. This module sits in the program's namespace, so the files' unqualified Asc binds here.
Public Module AnsiAsc

    Public Function Asc(ByVal s As String) As Integer
        Dim b As Byte() = System.Text.Encoding.GetEncoding(936).GetBytes(s.Substring(0, 1))
        If b.Length = 1 Then Return b(0)
        Dim code As Integer = b(0) * 256 + b(1)
        Return If(code > 32767, code - 65536, code)
    End Function

    Public Function Asc(ByVal c As Char) As Integer
        Return Asc(c.ToString)
    End Function
End Module
