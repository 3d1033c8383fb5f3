' The work behind the OLE DB (stubs/OleDb.vb) and SqlClient (stubs/SqlClient.vb) stand-ins: neither
' Jet nor SQL Server exists here, so both hand their SQL to System.Data.SQLite over one database file.
' The file is the connection string's Data Source; when it does not exist it is made from
' data/printwin.sql beside the program. The Access SQL the program runs and SQLite refuses is
' translated (Sql.Translate), and dates written as text are stored as yyyy-MM-dd HH:mm:ss.
Imports System.Data.SQLite
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Jet

    Public Class Connection
        Implements IDisposable
        Public Property ConnectionString As String
        Friend Db As SQLiteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The connection string whose Data Source names the file.</summary>
        Protected Overridable Function Source() As String
            Return ConnectionString
        End Function

        ''' <summary>Data Source of the source string, backslashes made /.</summary>
        Friend Function FilePath() As String
            Return Regex.Match(Source(), "Data Source\s*=\s*""?([^;""]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim.Replace("\", "/")
        End Function

        ''' <summary>True for Jet's Excel form (Extended Properties="Excel 8.0…").</summary>
        Friend Function IsExcel() As Boolean
            Return Source().IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
        End Function

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If IsExcel() OrElse Db IsNot Nothing Then Return
            Dim file As String = FilePath()
            If Not IO.File.Exists(file) Then Create(file)
            Db = New SQLiteConnection("Data Source=" & file)
            Db.Open()
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Protected Function Begin(ByVal t As Transaction) As Transaction
            t.Tran = Db.BeginTransaction()
            Return t
        End Function

        ''' <summary>Makes the database file from data/printwin.sql beside the program (empty without it).</summary>
        Private Shared Sub Create(ByVal file As String)
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(file))
            Directory.CreateDirectory(dir)
            Dim script As String = ""
            For Each d As String In {My.Application.Info.DirectoryPath, Path.GetDirectoryName(GetType(Connection).Assembly.Location)}
                If IO.File.Exists(Path.Combine(d, "data", "printwin.sql")) Then script = IO.File.ReadAllText(Path.Combine(d, "data", "printwin.sql")) : Exit For
            Next
            Dim temp As String = file & "." & Guid.NewGuid.ToString("N")
            Using c As New SQLiteConnection("Data Source=" & temp)
                c.Open()
                Using t = c.BeginTransaction(), cmd As New SQLiteCommand(script, c, t)
                    If script.Trim <> "" Then cmd.ExecuteNonQuery()
                    t.Commit()
                End Using
            End Using
            IO.File.Move(temp, file)
        End Sub
    End Class

    Public Class Transaction
        Friend Tran As SQLiteTransaction

        Public Sub Commit()
            Tran.Commit()
        End Sub

        Public Sub Rollback()
            Tran.Rollback()
        End Sub

        Public Sub Rollback(ByVal savePointName As String)
            Tran.Rollback()
        End Sub
    End Class

    Public Class Parameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class ParameterCollection
        Inherits List(Of Parameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Parameter
            Dim p As New Parameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    ''' <summary>Holds all rows of the result, so no open reader keeps a lock on the file.</summary>
    Public Class DataReader
        Implements IDisposable
        Private _names As New List(Of String)
        Private ReadOnly _rows As New List(Of Object())
        Private _row As Integer = -1
        Friend CloseWith As Connection

        Friend Sub Load(ByVal r As SQLiteDataReader)
            For i As Integer = 0 To r.FieldCount - 1
                _names.Add(r.GetName(i))
            Next
            While r.Read()
                Dim values(r.FieldCount - 1) As Object
                r.GetValues(values)
                _rows.Add(values)
            End While
        End Sub

        Public Function Read() As Boolean
            _row += 1
            Return _row < _rows.Count
        End Function

        Public Sub Close()
            If CloseWith IsNot Nothing Then CloseWith.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function GetValue(ByVal i As Integer) As Object
            Return _rows(_row)(i)
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return GetValue(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer = _names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                Return GetValue(i)
            End Get
        End Property
    End Class

    Public Class Command(Of TReader As {DataReader, New})
        Inherits CommandBase

        Public Function ExecuteReader(Optional ByVal behavior As CommandBehavior = CommandBehavior.Default) As TReader
            Dim result As New TReader
            Using c = Make(), r = c.ExecuteReader()
                result.Load(r)
            End Using
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then result.CloseWith = Connection
            Return result
        End Function
    End Class

    Public MustInherit Class CommandBase
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As Connection
        Public Property Transaction As Transaction
        Public Property CommandType As CommandType
        Public ReadOnly Property Parameters As New ParameterCollection

        ''' <summary>The SQLite command: SQL translated, parameters bound (by position where the SQL has ? or :name).</summary>
        Friend Function Make() As SQLiteCommand
            Dim count As Integer
            Dim c As New SQLiteCommand(Sql.Translate(CommandText, count), Connection.Db)
            If Transaction IsNot Nothing Then c.Transaction = Transaction.Tran
            For i As Integer = 0 To Parameters.Count - 1
                c.Parameters.AddWithValue(If(count > 0, "@p" & (i + 1), Parameters(i).ParameterName), Sql.Value(Parameters(i).Value))
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = Make()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c = Make()
                Return c.ExecuteScalar()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class DataAdapter
        Protected _cmd As CommandBase = New Command(Of DataReader)

        Protected Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal connection As Connection)
            _cmd.CommandText = selectCommandText
            _cmd.Connection = connection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Run(Function(a) a.Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function(a) a.Fill(dataSet, srcTable))
        End Function

        ''' <summary>Over Jet's Excel form the table is the first sheet of the .xls (first row = names).</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If _cmd.Connection.IsExcel() Then
                dataTable.Merge(New Global.PrintWin.databaseOle().CSVToDataTable(_cmd.Connection.FilePath()))
                Return dataTable.Rows.Count
            End If
            Return Run(Function(a) a.Fill(dataTable))
        End Function

        ''' <summary>Opens a closed connection for the fill and closes it again, as ADO.NET adapters do.</summary>
        Private Function Run(ByVal fill As Func(Of SQLiteDataAdapter, Integer)) As Integer
            Dim wasClosed As Boolean = _cmd.Connection.Db Is Nothing
            If wasClosed Then _cmd.Connection.Open()
            Try
                Using c = _cmd.Make(), a As New SQLiteDataAdapter(c)
                    Return fill(a)
                End Using
            Finally
                If wasClosed Then _cmd.Connection.Close()
            End Try
        End Function
    End Class

    ''' <summary>Access SQL to SQLite, as far as the program's SQL needs.</summary>
    Public NotInheritable Class Sql
        Private Const Mark As Char = ChrW(1)

        ''' <summary>
        ''' Translates Access SQL: #date# and date-like '…' literals to 'yyyy-MM-dd HH:mm:ss'; ? and :name
        ''' to @p1, @p2… (their number in count); TOP n to LIMIT n; (SELECT …) UNION (SELECT …);
        ''' CCur, CStr, year, month, day, format(x,'yyyy-mm-dd').
        ''' </summary>
        Public Shared Function Translate(ByVal text As String, ByRef count As Integer) As String
            Dim literals As New List(Of String)
            Dim s As New StringBuilder
            count = 0
            Dim i As Integer = 0
            While i < text.Length
                Dim ch As Char = text(i)
                If ch = "'"c OrElse ch = "#"c Then
                    Dim lit As New StringBuilder
                    Dim j As Integer = i + 1
                    While j < text.Length
                        If text(j) = ch AndAlso ch = "'"c AndAlso j + 1 < text.Length AndAlso text(j + 1) = "'"c Then
                            lit.Append("'") : j += 2
                        ElseIf text(j) = ch Then
                            Exit While
                        Else
                            lit.Append(text(j)) : j += 1
                        End If
                    End While
                    Dim d As String = AsDate(lit.ToString, ch = "#"c)
                    literals.Add(If(d, lit.ToString))
                    s.Append(Mark & (literals.Count - 1) & Mark)
                    i = j + 1
                ElseIf ch = "?"c OrElse (ch = ":"c AndAlso i + 1 < text.Length AndAlso Char.IsLetter(text(i + 1))) Then
                    count += 1
                    s.Append("@p" & count)
                    i += 1
                    If ch = ":"c Then
                        While i < text.Length AndAlso Char.IsLetterOrDigit(text(i))
                            i += 1
                        End While
                    End If
                Else
                    s.Append(ch) : i += 1
                End If
            End While
            Dim q As String = s.ToString
            Const opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
            Dim u As Match = Regex.Match(q, "^\s*\((\s*SELECT\b.*?)\)\s*UNION\s*\((\s*SELECT\b.*)\)([^()]*)$", opts)
            If u.Success Then
                q = "SELECT * FROM (" & u.Groups(1).Value & ") UNION SELECT * FROM (" & u.Groups(2).Value & ")" & Regex.Replace(u.Groups(3).Value, "[\w\]]+\.([\w\[])", "$1")
            End If
            Dim top As Match = Regex.Match(q, "\bSELECT\s+TOP\s+(\d+)\s", opts)
            While top.Success
                q = q.Remove(top.Index + 6, top.Length - 7)
                Dim depth As Integer = 0
                Dim e As Integer = top.Index + 6
                While e < q.Length AndAlso Not (q(e) = ")"c AndAlso depth = 0)
                    If q(e) = "("c Then depth += 1
                    If q(e) = ")"c Then depth -= 1
                    e += 1
                End While
                q = q.Insert(e, " LIMIT " & top.Groups(1).Value & " ")
                top = Regex.Match(q, "\bSELECT\s+TOP\s+(\d+)\s", opts)
            End While
            q = Regex.Replace(q, "\bCCur\(([^()]*)\)", "CAST($1 AS REAL)", opts)
            q = Regex.Replace(q, "\bCStr\(([^()]*)\)", "CAST($1 AS TEXT)", opts)
            q = Regex.Replace(q, "\b(year|month|day)\(([^()]*)\)", Function(m) "CAST(strftime('%" & "Ymd"("ymd".IndexOf(Char.ToLower(m.Groups(1).Value(0)))) & "'," & m.Groups(2).Value & ") AS INTEGER)", opts)
            q = Regex.Replace(q, "\b[^\W\d]\w*(\s*\+\s*[^\W\d]\w*)+(?=\s+AS\b)", Function(m) m.Value.Replace("+", "||"), opts)
            q = Regex.Replace(q, "\bformat\(([^(),]*),\s*" & Mark & "\d+" & Mark & "\s*\)", "strftime('%Y-%m-%d 00:00:00',$1)", opts)
            Return Regex.Replace(q, Mark & "(\d+)" & Mark, Function(m) "'" & literals(CInt(m.Groups(1).Value)).Replace("'", "''") & "'")
        End Function

        ''' <summary>A parameter value as stored: dates (and date text) as yyyy-MM-dd HH:mm:ss.</summary>
        Public Shared Function Value(ByVal v As Object) As Object
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is String Then Return If(AsDate(CStr(v), False), v)
            Return v
        End Function

        ''' <summary>
        ''' Text the program writes as a date (current culture's short date, with or without the long or
        ''' short time, or ISO) as yyyy-MM-dd HH:mm:ss; Nothing for other text. Inside #…# also Access's
        ''' own US form.
        ''' </summary>
        Public Shared Function AsDate(ByVal text As String, ByVal hash As Boolean) As String
            Dim f As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            Dim d As Date
            Dim forms As String() = {f.ShortDatePattern, f.ShortDatePattern & " " & f.LongTimePattern, f.ShortDatePattern & " " & f.ShortTimePattern, "yyyy-M-d", "yyyy-M-d H:mm:ss", "yyyy/M/d", "yyyy/M/d H:mm:ss"}
            If Date.TryParseExact(text.Trim, forms, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
               (hash AndAlso Date.TryParse(text.Trim, CultureInfo.InvariantCulture, DateTimeStyles.None, d)) Then
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return Nothing
        End Function
    End Class
End Namespace
