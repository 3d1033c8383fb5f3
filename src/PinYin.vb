Partial Public Class PinYin
    '拼音码表
    Private PinYinCode() As String
    '索引码表
    Private SuoYinCode(,) As Integer
    '罗码码表
    Private LuoMaCode() As String
    '西出码表
    Private XiLaCode() As String
End Class
