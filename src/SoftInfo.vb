Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


''' <summary>
''' Application settings are held as shared strings, each taken from a fixed line of regsoft.txt
''' when the class is first used; some lines feed more than one field.
''' </summary>
Public Class SoftInfo
    '软件基本信
    Public Shared SoftName As String = SoftInfo.readtext(0)
    ''' <summary>
    ''' Each initializer calls readtext, so the file is opened and split once per field, and a
    ''' missing file or short file leaves that field as an empty string.
    ''' </summary>
    Public Shared SoftVer As String = SoftInfo.readtext(1)
    Public Shared SoftAthor As String = SoftInfo.readtext(2)
    Public Shared SoftUpdateTime As String = SoftInfo.readtext(3)
    Public Shared SoftDatebaseVer As String = SoftInfo.readtext(4)
    Public Shared SoftCreateTime As String = SoftInfo.readtext(3)
    Public Shared SoftServiceQQ As String = SoftInfo.readtext(5)
    Public Shared SoftWebURL As String = SoftInfo.readtext(6)
    Public Shared SoftEmail As String = SoftInfo.readtext(7)
    Public Shared SoftCompany As String = SoftInfo.readtext(2)
    Public Shared SoftRegeditQQ As String = SoftInfo.readtext(5)
    Public Shared SoftRegeditWangWang As String = SoftInfo.readtext(8)
    Public Shared Softtelphone As String = SoftInfo.readtext(9)
    Public Shared SoftCompanyAddress As String = SoftInfo.readtext(10)
    Public Shared SoftIPAddress As String = SoftInfo.readtext(11)
    Public Shared Softdatabase As String = SoftInfo.readtext(12)
    Public Shared SKdbPath As String = SoftInfo.readtext(13)


    ''' <summary>
    ''' Returns the zero-based line objint of regsoft.txt, decoded as GB2312; for example, 13
    ''' returns the fourteenth line.
    ''' </summary>
    Public Shared Function readtext(ByVal objint As Integer) As String
        Try
            Dim myfrs As New System.IO.FileStream((My.Application.Info.DirectoryPath & "\regsoft.txt"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim mysr As System.IO.StreamReader
            Dim str, s() As String
            mysr = New System.IO.StreamReader(myfrs, System.Text.Encoding.GetEncoding("gb2312"))
            str = mysr.ReadToEnd()
            mysr.Close()
            ' Splitting on CRLF keeps any lone LF inside a line, so the file must use Windows line
            ' endings for the indexes to line up.
            s = System.Text.RegularExpressions.Regex.Split(str, "\r\n", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' An index past the last line throws here, and the Catch turns that into an empty
            ' string, the same result as a missing file.
            Return s.GetValue(objint).ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Shared Function Writetext(ByVal objstrNewPath As String) As Boolean
        Dim mystrbuilder As String
        Dim mystrold As String
        Dim mystrnew As String
        Dim myfwm As System.IO.StreamWriter
        Dim myfrs As System.IO.FileStream
        Dim mysr As System.IO.StreamReader
        Try
            myfrs = New System.IO.FileStream((My.Application.Info.DirectoryPath & "\regsoft.txt"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            mysr = New System.IO.StreamReader(myfrs, System.Text.Encoding.GetEncoding("gb2312"))
            mystrbuilder = mysr.ReadToEnd
            mysr.Close()
            mystrold = SoftInfo.readtext(12)
            ' The split and the later join both use CRLF, so untouched lines and the line count
            ' come back unchanged.
            Dim mylines() As String = System.Text.RegularExpressions.Regex.Split(mystrbuilder, "\r\n")
            ' A file with fewer than 13 lines throws here, so nothing is written and the method
            ' returns False.
            mylines(12) = objstrNewPath
            mystrnew = String.Join(vbCrLf, mylines)
            ' Opening with append set to False truncates the file before the rebuilt text is
            ' written back in GB2312.
            myfwm = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\regsoft.txt", False, System.Text.Encoding.GetEncoding("gb2312"))
            myfwm.Write(mystrnew)
            myfwm.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
End Class

''' <summary>
''' Each instance owns its own databaseOle and passes SQL text and arguments straight through to it,
''' turning results into Booleans or combo box items.
''' </summary>
Public Class TranBase
    Dim objdbole As databaseOle
    '数据库实现增加、查询、修改功能
    Public Sub New()
        objdbole = New databaseOle
    End Sub

    ''' <summary>
    ''' 添加经经人
    ''' </summary>
    ''' <param name="cmd">添加sql语句</param>
    ''' <returns>布尔值</returns>
    ''' <remarks>添加经经人信息</remarks>
    Public Function InsertJJR(ByVal cmd As String, ByVal ParamArray values() As Object) As Boolean
        ' The values array is handed on unchanged to databaseOle.mycmd together with the SQL text.
        If objdbole.mycmd(cmd, values) = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 查询JJR
    ''' </summary>
    ''' <param name="cmd">查询经经人的sql语句</param>
    ''' <returns>布尔值</returns>
    ''' <remarks>在添加的时候先判断数据库中是否存在</remarks>
    Public Function CheckJJR(ByVal cmd As String, ByVal ParamArray values() As Object) As Boolean
        Dim rst As OleDbDataReader
        rst = objdbole.myrd(cmd, values)
        ' True as soon as the query yields at least one row, so callers can test for an existing
        ' record before inserting.
        If rst.Read Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 添加项到下拉列表中
    ''' </summary>
    ''' <param name="ComBoxItem">下拉列表控件</param>
    ''' <param name="cmd">sql语句</param>
    ''' <param name="itemtext">查询最想</param>
    Public Function addJJRItems(ByVal ComBoxItem As ComboBox, ByVal cmd As String, ByVal itemtext As String)
        ' The list is emptied first, so calling again replaces the items instead of adding
        ' duplicates.
        ComBoxItem.Items.Clear()
        Dim rsd As OleDbDataReader
        rsd = objdbole.myrd(cmd)
        While rsd.Read()
            ' itemtext names the result column whose value becomes each item's text.
            ComBoxItem.Items.Add(rsd.Item(itemtext).ToString())
        End While
        rsd.Close()
    End Function

    ''' <summary>
    ''' 添加收件人
    ''' </summary>
    ''' <param name="cmd">添加收件人sql语句</param>
    ''' <returns>布尔值</returns>
    ''' <remarks>数据库添加收件人信息</remarks>
    Public Function InsertSJR(ByVal cmd As String)
        If objdbole.mycmd(cmd) = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 添加开单信息
    ''' </summary>
    ''' <param name="cmd">开单信息的添加语句</param>
    Public Function InsertBill(ByVal cmd As String)
        If objdbole.mycmd(cmd) = True Then
            Return True
        Else
            Return False
        End If
    End Function


End Class

''' <summary>
''' Builds a TreeView from one flat table in which each row stores the ID of its parent row.
''' </summary>
Public Class Tree
    Dim ds As DataSet
    Public Sub New()
        ds = New DataSet
    End Sub

    Public Sub CreateTree(ByVal cmdtext As String, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)
        Dim objdbole As New databaseOle
        ' The whole query result is loaded once, and every recursive AddTree call filters this
        ' same DataSet.
        ds = objdbole.myds(cmdtext)
        ' Rows whose parent field equals 0 become the root nodes.
        AddTree(0, Nothing, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
    End Sub

    ''' <summary>
    ''' Adds every row whose parent field equals ParID, then recurses with that row's own ID so its
    ''' children are nested beneath it.
    ''' </summary>
    Private Sub AddTree(ByVal ParID As Integer, ByVal pNode As TreeNode, ByVal RowFilterField As String, ByVal NodeText As String, ByVal NodeID As String, ByVal NodeUrl As String, ByVal objtree As TreeView)
        Dim dvTree As New DataView
        dvTree = New DataView(ds.Tables(0))
        ' For example, a RowFilterField of ParentID and a ParID of 5 give the filter "ParentID =
        ' 5".
        dvTree.RowFilter = RowFilterField & " = " & ParID.ToString
        Dim Row As DataRowView
        Dim Node, ChildNode As TreeNode
        For Each Row In dvTree
            Node = New TreeNode
            If pNode Is Nothing Then
                Node.Text = Row(NodeText).ToString
                Node.Name = Row(NodeID).ToString
                objtree.Nodes.Add(Node)
                ' CInt requires the NodeID column to hold whole numbers, because each ID becomes
                ' the next level's filter value.
                AddTree(CInt(Row(NodeID)), Node, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            Else
                ChildNode = New TreeNode
                ChildNode.Text = Row(NodeText).ToString
                ChildNode.Name = Row(NodeID).ToString
                pNode.Nodes.Add(ChildNode)
                ' Same as the root branch, except the new node is attached to its parent node
                ' instead of to the TreeView.
                AddTree(CInt(Row(NodeID)), ChildNode, RowFilterField, NodeText, NodeID, NodeUrl, objtree)
            End If
        Next
    End Sub
End Class

Public Class UserInfo
    Dim objdb As database
    '登陆界面
    Public Sub New()
        objdb = New database
    End Sub

    ''' <summary>
    ''' 登陆的时候
    ''' </summary>
    Public Function CheckUser(ByVal name As String, ByVal pws As String) As Boolean
        Dim rsd As SqlClient.SqlDataReader
        ' Single quotes in the name are doubled, and the password is compared in its 32-character
        ' MD5 form, so stored passwords must be hashed with this same function.
        rsd = objdb.myrd("select name,pws from userinfo where name='" & Replace(name, "'", "''") & "' and pws='" & MD5(pws, 32) & "'")
        If rsd.Read Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 密码的加密
    ''' </summary>
    Public Shared Function MD5(ByVal strSource As String, ByVal Code As Short) As String
        ' The text is encoded as ASCII, so characters outside ASCII become '?' before hashing, and
        ' any two passwords that differ only in such characters give the same hash.
        Dim Result As String
        Dim Source As Byte() = New ASCIIEncoding().GetBytes(strSource)
        Dim md5Buffer As Byte() = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm).ComputeHash(Source)
        Dim I As Integer
        ' With Code 16, bytes 4 through 11 are used; with 32 or any other value, all 16 bytes are
        ' used.
        Select Case Code
            Case 16
                ' Hex adds no leading zero, so a byte 0x0A contributes only "a" and the result can
                ' be shorter than Code characters; stored values depend on this exact form.
                For I = 4 To 11
                    Result = Result + Hex(md5Buffer(I)).ToLower
                Next
            Case 32
                For I = 0 To 15
                    Result = Result + Hex(md5Buffer(I)).ToLower
                Next
            Case Else
                For I = 0 To md5Buffer.Length - 1
                    Result += Hex(md5Buffer(I)).ToLower
                Next
        End Select
        Return Result '返回加密后密码
    End Function
    ''' <summary>
    ''' 注册信息
    ''' </summary>
    Public Function CheckRegiest(ByVal name As String, ByVal pws As String) As Boolean
        Dim rsd As SqlClient.SqlDataReader
        ' Only the first row of reginfo is checked.
        rsd = objdb.myrd("select computerinfo,companyname from reginfo")
        If rsd.Read Then
            If Not rsd.GetValue(1) Is Nothing Then
                ' An empty computerinfo means first run: the hash of this machine's name is
                ' stored, which ties later logins to this computer.
                If IsDBNull(rsd.GetValue(0)) = True Then


                    ' If the update fails, control reaches End Function and the method returns
                    ' False.
                    If (objdb.cmd("update reginfo set computerinfo='" & MD5(My.Computer.Name.ToString, 32) & "'")) = True Then
                        MsgBox("第一次运行注册成功！", , "重要提示！")
                        Return CheckUser(name, pws)
                    Else

                    End If
                Else
                    ' On later runs, login is checked only when the stored hash matches the hash
                    ' of the current machine name.
                    If rsd.GetValue(0) = MD5(My.Computer.Name.ToString, 32) Then
                        Return CheckUser(name, pws)
                    Else
                        Return False
                    End If
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

End Class

Public Class SpellOptions
    Public Enum SpellOption
        FirstLetterOnly = 1
        TranslateUnknowWordToInterrogation = 2
        EnableUnicodeLetter = 4
    End Enum
End Class

Partial Public Class PinYin
    ''' <summary>
    ''' Walks the GB2312 bytes of Chinesestr, treating each lead byte of 129 or more with a trail
    ''' byte of 64 or more as one two-byte character, and builds the spelling code from them.
    ''' </summary>
    Public Function MakeSpellCode(ByVal Chinesestr As String, ByVal options As SpellOptions.SpellOption) As String
        Dim gbEncoding As Text.Encoding = System.Text.Encoding.GetEncoding("gb2312")
        Dim ChineseByte() As Byte = gbEncoding.GetBytes(Chinesestr)
        Dim i, v As Integer

        i = 0

        Dim str As New Text.StringBuilder
        Dim mychar As String = ""
        Do While i < ChineseByte.Length
            ' Single-byte characters, such as ASCII letters and digits, fail this test and are
            ' skipped, producing nothing in the output.
            If i + 1 < ChineseByte.Length AndAlso ChineseByte(i) >= 129 AndAlso ChineseByte(i + 1) >= 64 Then
                ' The lead byte minus 162 picks the case: lead byte 163 gives 1, 162 gives 0, 166
                ' gives 4, and any other lead byte falls to the lookup below.
                Select Case Integer.Parse(ChineseByte(i)) - 162
                    Case 1  'A-Z
                        ' The trail byte minus 128 gives an ASCII code; for example, the
                        ' full-width "A", bytes 0xA3 0xC1, gives 193 minus 128, which is 65, "A".
                        mychar = Chr(ChineseByte(i + 1) - 128).ToString
                        ' When flag 4 is set, any result that is not a letter or digit is dropped.
                        If (options And 4) = 4 And Not (Asc(mychar.Chars(0)) >= 97 And Asc(mychar.Chars(0)) <= 122 Or Asc(mychar.Chars(0)) >= 65 And Asc(mychar.Chars(0)) <= 90 Or Asc(mychar.Chars(0)) >= 48 And Asc(mychar.Chars(0)) <= 57) Then
                            mychar = ""
                        End If
                    Case 0
                        If ChineseByte(i + 1) > 160 Then
                            ' A trail byte of 161 becomes index 1 in LuoMaCode.
                            mychar = LuoMaCode(Integer.Parse(ChineseByte(i + 1)) - 160)
                        Else
                            If (options And 2) = 2 Then
                                mychar = "?"
                            Else
                                mychar = ""
                            End If
                        End If
                    Case 4
                        mychar = ""
                    Case Else
                        ' The index is looked up with row lead byte minus 129 and column trail
                        ' byte minus 64; for example, bytes 176 and 161 look up SuoYinCode(47,
                        ' 97).
                        v = SuoYinCode(Integer.Parse(ChineseByte(i)) - 129, Integer.Parse(ChineseByte(i + 1)) - 64) - 1
                        ' A lookup value of 1 gives v equal to 0, which marks an unknown
                        ' character: it becomes "?" when flag 2 is set and nothing otherwise.
                        If v = 0 Then
                            If (options And 2) = 2 Then
                                mychar = "?"
                            Else
                                mychar = ""
                            End If
                        Else
                            ' Flag 1 keeps only the first uppercase letter of the spelling.
                            If (options And 1) = 1 Then
                                mychar = PinYinCode(v).ToUpper.Substring(0, 1)
                            Else
                                mychar = PinYinCode(v).ToUpper()
                            End If
                        End If
                End Select
                str.Append(mychar)
                ' Both bytes of the character are consumed, keeping the walk aligned on character
                ' boundaries.
                i = i + 2
            Else
                i = i + 1
            End If
        Loop
        Return str.ToString
    End Function

End Class
