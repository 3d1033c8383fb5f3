Imports System.Management
Imports System.Data.SqlClient
Public Class basic

    ''' <summary>
    ''' Each query in this class goes through this one database instance, whose ReturnValue,
    ''' ReturnValueIsBeing, myrd and cmd helpers run the SQL text built here.
    ''' </summary>
    Dim db As New database
    ''' <summary>
    ''' These four fields only hold the control that GetInsertStr last found, and each call
    ''' overwrites them.
    ''' </summary>
    Dim tmpcbk As CheckedListBox
    Dim tmptxb As TextBox
    Dim tmpddl As ListBox
    Dim tmplbl As Label


    ''' <summary>
    ''' CheckUploadExt returns False for any extension in this list, so these entries are the
    ''' rejected upload types, compared in lowercase without the dot.
    ''' </summary>
    Dim AllowFileType As Array = {"exe", "js", "css", "htm", "html", "asp", "aspx", "asa", "asax", "ascx", "ashx", "asmx", "axd", "cer", "cdx", "config", "cshtml", "vbhtml", "svc", "soap", "rem", "php", "jsp", "shtml", "shtm", "stm", "bat", "cmd", "com", "vbs", "wsf", "dll", "ps1"}

    ''' <summary>
    ''' Every user value is put into the SQL with single quotes doubled, so a name like O'Neil
    ''' becomes O''Neil inside the literal.
    ''' </summary>
    Public Function exist_user(ByVal user As String, ByVal pwd As String) As Boolean

        Dim tmp As Boolean = False
        tmp = db.ReturnValueIsBeing("select * from t_user where t_user_name = '" & Replace(user, "'", "''") & "' and t_user_pass = '" & database.MD5(pwd, 16) & "'")
        Return tmp
    End Function

    Public Function exist_user(ByVal user As String) As Boolean

        Dim tmp As Boolean = False
        tmp = db.ReturnValueIsBeing("select * from t_user where t_user_name = '" & Replace(user, "'", "''") & "'")
        Return tmp
    End Function

    Public Function GetPermissionType(ByVal user As String, ByVal pwd As String) As String
        Dim t_user_type As String = db.ReturnValue("select t_user_type from t_user where t_user_name ='" & Replace(user, "'", "''") & "'")
        Dim t_permission_value As String
        t_permission_value = db.ReturnValue("select t_group_value from t_group where t_group_id = '" & Replace(t_user_type, "'", "''") & "'")
        Return t_permission_value


    End Function

    ''' <summary>
    ''' sender is late-bound and must expose InsertItem.FindControl. The controltype string picks
    ''' how the found control is read, and any other controltype gives "".
    ''' </summary>
    Public Function GetInsertStr(ByVal sender As Object, ByVal controlstr As String, ByVal controltype As String) As String
        Dim tmp As String = ""
        If controltype = "CheckBoxList" Then
            tmpcbk = sender.InsertItem.FindControl(controlstr)
            For i As Integer = 0 To tmpcbk.Items.Count - 1
                If tmpcbk.GetItemChecked(i) = True Then
                    ' Checked items are joined with a leading ";", so checking A and C builds
                    ' ";A;C", and the Substring below turns it into "A;C".
                    tmp &= ";" & tmpcbk.GetItemText(tmpcbk.Items(i))
                End If
            Next
            If Not tmp = "" Then
                tmp = tmp.Substring(1)
            End If
        ElseIf controltype = "Text" Then
            tmptxb = sender.InsertItem.FindControl(controlstr)
            tmp = tmptxb.Text
        ElseIf controltype = "DropDownList" Then
            tmpddl = sender.InsertItem.FindControl(controlstr)
            tmp = tmpddl.Text
        ElseIf controltype = "Label" Then
            tmplbl = sender.InsertItem.FindControl(controlstr)
            tmp = tmplbl.Text
        End If
        Return tmp
    End Function


    ''' <summary>
    ''' field must name one of the selected columns, or the reader indexer throws. When no user row
    ''' matches, the reader is closed and the function returns Nothing.
    ''' </summary>
    Public Function userinfo_useridGetSingleValue(ByVal userid As String, ByVal field As String) As String


        Dim rs As SqlClient.SqlDataReader
        rs = db.myrd("SELECT t_group.t_group_zone, t_group.t_group_id, t_user.t_user_id, t_user.t_user_name, t_user.t_user_pass, t_group.t_group_name, t_group.t_group_value FROM t_group INNER JOIN t_user ON t_group.t_group_id = t_user.t_user_type where  t_user.t_user_id='" & Replace(userid, "'", "''") & "'")

        If rs.Read Then

            ' The value is copied out before Close because the reader cannot be read after it is
            ' closed.
            Dim tmpvalue As String = rs(field).ToString
            rs.Close()
            Return tmpvalue

        Else
            rs.Close()
        End If


    End Function

    ''' <summary>
    ''' Same lookup as userinfo_useridGetSingleValue but keyed on t_user_name. It returns Nothing
    ''' when there is no match.
    ''' </summary>
    Public Function userinfo_usernameGetSingleValue(ByVal username As String, ByVal field As String) As String


        Dim rs As SqlClient.SqlDataReader
        rs = db.myrd("SELECT t_group.t_group_zone, t_group.t_group_id, t_user.t_user_id, t_user.t_user_name, t_user.t_user_pass, t_group.t_group_name, t_group.t_group_value FROM t_group INNER JOIN t_user ON t_group.t_group_id = t_user.t_user_type where  t_user.t_user_name='" & Replace(username, "'", "''") & "'")

        If rs.Read Then

            Dim tmpvalue As String = rs(field).ToString
            rs.Close()
            Return tmpvalue

        Else
            rs.Close()
        End If


    End Function
    Public Sub WriteLog(ByVal uid As String, ByVal action As String)
        ' Converting Now to text and back drops the fractional seconds. The value is then put into
        ' the SQL as text in the current culture's date format.
        Dim DateAndTime As DateTime = CDate(DateTime.Now.ToString)
        db.cmd("Insert INTO t_log (log_time , log_user_id , log_action) VALUES ('" & DateAndTime & "','" & Replace(uid, "'", "''") & "','" & Replace(action, "'", "''") & "')")

    End Sub


    Public Function GetRule(ByVal id As String) As String
        Dim tmpstr As String = ""
        tmpstr = db.ReturnValue("select t_user_type from t_user where t_user_id='" & Replace(id, "'", "''") & "'")
        Return tmpstr
    End Function
    ''' <summary>
    ''' The group's t_group_value is treated as a ";"-separated list. For example, "add;edit" with
    ''' prm "edit" returns True, while "Edit" or "ed" return False.
    ''' </summary>
    Public Function GetPermission(ByVal rule As String, ByVal prm As String) As Boolean
        Dim sArr As Array = Nothing
        Dim tmp As String = db.ReturnValue("select t_group_value from t_group where t_group_id ='" & Replace(rule, "'", "''") & "'")
        sArr = Split(tmp, ";")
        Dim tmpvalue As Boolean = False
        tmpvalue = InArray(prm, sArr)
        Return tmpvalue

    End Function

    ''' <summary>
    ''' Each item is converted to String and compared exactly with "=". The loop stops at the first
    ''' match, and an empty array gives False.
    ''' </summary>
    Public Function InArray(ByVal sValue As String, ByVal sArray As Array) As Boolean
        Dim tmp As Boolean = False
        For Each item As Object In sArray
            Dim sResult As String = item
            If (sResult = sValue) Then
                tmp = True
                Exit For
            End If
        Next
        Return tmp
    End Function

    Public Function CheckUploadExt(ByVal filename As String) As Boolean
        Dim tmp As Boolean = False
        Dim tmpfileex As String = ""
        ' Only the text after the last dot is kept and lowercased, so "Report.PHP" gives "php" and
        ' the method returns False. A name with no dot makes LastIndexOf return -1, so the whole
        ' name is tested.
        tmpfileex = filename.Substring(filename.LastIndexOf(".") + 1).ToLowerInvariant()
        If InArray(tmpfileex, AllowFileType) = True Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' The part after the last backslash is returned, so "C:\docs\a.doc" gives "a.doc", and a
    ''' string without a backslash is returned unchanged.
    ''' </summary>
    Public Function GetFileName(ByVal AllName As String)
        Dim tmp As String = ""
        tmp = AllName.Substring(AllName.LastIndexOf("\") + 1)
        Return tmp
    End Function

    Public Function GetNameByID(ByVal uid As String) As String
        Dim tmpvalue As String = ""
        tmpvalue = db.ReturnValue("select t_user_name from t_user where t_user_id ='" & Replace(uid, "'", "''") & "'")
        Return tmpvalue
    End Function

    Public Function GetAliasByID(ByVal uid As String) As String
        Dim tmpvalue As String = ""
        tmpvalue = db.ReturnValue("SELECT user_alias FROM t_userinfo where user_id = '" & Replace(uid, "'", "''") & "'")
        Return tmpvalue
    End Function

    ''' <summary>
    ''' It returns the CompanyID's productID values joined by commas. Rows 3 and 7 build "3,7,", and
    ''' the trailing comma is cut to give "3,7"; no rows gives "".
    ''' </summary>
    Public Function GetProcessProductId(ByVal cid As String) As String
        Dim rs As SqlClient.SqlDataReader
        Dim tmpstr As String = ""
        rs = db.myrd("SELECT productID FROM T_possessProduct where CompanyID = '" & Replace(cid, "'", "''") & "'")

        While rs.Read()
            tmpstr += rs(0) & ","

        End While
        rs.Close()

        If tmpstr = "" Then
            Return ""
        End If
        Return tmpstr.Substring(0, tmpstr.Length - 1)
    End Function


    ''' <summary>
    ''' It returns True only when no two entries are equal. For {"a","b","a"}, num is 2, and the
    ''' pair i=0, j=2 sets False. Arrays of zero or one element skip the loops and give True.
    ''' </summary>
    Public Function CheckSameInArray(ByVal arr() As String) As Boolean
        Dim yn As Boolean = True
        Dim num As Integer = arr.Length - 1
        For i As Integer = 0 To num - 1
            For j As Integer = i + 1 To num
                If arr(i) = arr(j) Then
                    yn = False
                End If
            Next
        Next
        Return yn
    End Function


    ''' <summary>
    ''' For an ArrayList of one element, num is 0, so the else branch returns False. An empty list
    ''' gives num = -1, skips the loops and returns True. Two or more elements return False on any
    ''' equal pair.
    ''' </summary>
    Public Function CheckSameInArrayList(ByVal arr As ArrayList) As Boolean
        Dim yn As Boolean = True
        Dim num As Integer = arr.Count - 1
        If Not num = 0 Then
            For i As Integer = 0 To num - 1
                For j As Integer = i + 1 To num
                    If arr(i) = arr(j) Then
                        yn = False
                    End If
                Next
            Next
        Else
            yn = False
        End If

        Return yn
    End Function

    Public Function ReturnPermissionName(ByVal uid As String) As String
        Dim tmpv As String
        ' The existence check runs first, so a user with no matching group gets "" and not
        ' whatever ReturnValue gives on an empty result.
        If db.ReturnValueIsBeing("SELECT t_group.t_group_name, t_user.t_user_type FROM t_group INNER JOIN t_user ON t_group.t_group_id = t_user.t_user_type where t_user_id = '" & Replace(uid, "'", "''") & "'") Then
            tmpv = db.ReturnValue("SELECT t_group.t_group_name, t_user.t_user_type FROM t_group INNER JOIN t_user ON t_group.t_group_id = t_user.t_user_type where t_user_id = '" & Replace(uid, "'", "''") & "'")
        Else
            tmpv = ""
        End If
        Return tmpv
    End Function


    ''' <summary>
    ''' It builds an OR filter from the user's ";"-separated t_group_zone. Zone "1;3" yields "  (
    ''' (t_per_id=1  )or  (t_per_id=3  ) )". The ids go into the SQL unquoted, so they must be
    ''' numeric text.
    ''' </summary>
    Public Function ReturnPerZone(ByVal uid As String) As String

        Dim tmp As String = ""

        Dim zone As String = userinfoSingleValue(uid, "t_group_zone")
        Dim str() As String = zone.Split(";")
        Dim i As Integer = 0
        For i = 0 To str.Length - 1

            tmp &= "or  (t_per_id=" & str.GetValue(i).ToString & "  )"

        Next
        ' Remove(0, 2) strips the "or" in front of the first clause before the whole list is
        ' wrapped in parentheses.
        tmp = "  (" & tmp.Remove(0, 2) & " )"
        Return tmp
    End Function

    ''' <summary>
    ''' Same construction as ReturnPerZone but on the user_area column. Zone "2" yields "  (
    ''' (user_area=2  ) )".
    ''' </summary>
    Public Function ReturnOpZone(ByVal uid As String) As String

        Dim tmp As String = ""

        Dim zone As String = userinfoSingleValue(uid, "t_group_zone")
        Dim str() As String = zone.Split(";")
        Dim i As Integer = 0
        For i = 0 To str.Length - 1

            tmp &= "or  (user_area=" & str.GetValue(i).ToString & "  )"

        Next
        tmp = "  (" & tmp.Remove(0, 2) & " )"
        Return tmp
    End Function

    ''' <summary>
    ''' ReturnPerZone and ReturnOpZone both get the zone text from here. It returns Nothing when the
    ''' user id has no joined group row, which would make their Split call fail.
    ''' </summary>
    Public Function userinfoSingleValue(ByVal userid As String, ByVal field As String) As String

        Dim rs As SqlClient.SqlDataReader
        rs = db.myrd("SELECT t_group.t_group_zone, t_group.t_group_id, t_user.t_user_id, t_user.t_user_name, t_user.t_user_pass, t_group.t_group_name, t_group.t_group_value FROM t_group INNER JOIN t_user ON t_group.t_group_id = t_user.t_user_type where  t_user.t_user_id='" & Replace(userid, "'", "''") & "'")

        If rs.Read Then

            Dim tmpvalue As String = rs(field).ToString
            rs.Close()
            Return tmpvalue

        Else
            rs.Close()
        End If


    End Function

End Class

''' <summary>
''' It pairs display text with an integer id. ToString returns the text, so list controls show
''' Value, and ToValue gives the id back.
''' </summary>
Public Class ComBOBoxItem

    Private mValue As String
    Private mID As Integer


    Public Sub New(ByVal strValue As String, ByVal intID As Integer)
        mValue = strValue
        mID = intID
    End Sub

    ''' <summary>
    ''' The parameterless constructor starts with empty text and id 0.
    ''' </summary>
    Public Sub New()
        mValue = ""
        mID = 0
    End Sub

    Public Property ID() As Integer
        Get
            Return mID
        End Get
        Set(ByVal Value As Integer)
            mID = Value
        End Set
    End Property

    Public Property Value() As String
        Get
            Return mValue
        End Get
        Set(ByVal Value As String)
            mValue = Value
        End Set
    End Property


    Public Overrides Function ToString() As String
        Return mValue

    End Function

    Public Function ToValue() As Integer
        Return mID
    End Function

End Class


''' <summary>
''' This class has the same shape and behaviour as ComBOBoxItem: ToString shows Value and ToValue
''' returns ID.
''' </summary>
Public Class ComListItem

    Private mValue As String
    Private mID As Integer


    Public Sub New(ByVal strValue As String, ByVal intID As Integer)
        mValue = strValue
        mID = intID
    End Sub

    Public Sub New()
        mValue = ""
        mID = 0
    End Sub

    Public Property ID() As Integer
        Get
            Return mID
        End Get
        Set(ByVal Value As Integer)
            mID = Value
        End Set
    End Property

    Public Property Value() As String
        Get
            Return mValue
        End Get
        Set(ByVal Value As String)
            mValue = Value
        End Set
    End Property


    Public Overrides Function ToString() As String
        Return mValue

    End Function

    Public Function ToValue() As Integer
        Return mID
    End Function

End Class
