' Stand-in for Excel's early-bound interop types (Microsoft.Office.Interop.Excel), which cannot be had
' here. It keeps the cells the code sets and writes them as an .xls with NPOI when the code saves the
' workbook (SaveAs) or shows it (Visible = True: written to a file in the temporary folder).
' Only the members that databaseOle, databaseWebmb and sqliteDB call.
Imports NPOI.HSSF.UserModel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly _workbooks As New Workbooks(Me)
        Private _visible As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return _workbooks(1).Worksheets(1)
            End Get
        End Property

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return CType(ActiveSheet, Worksheet).Cells(row, column)
            End Get
            Set(ByVal value As Object)
                CType(ActiveSheet, Worksheet).Cells(row, column) = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If value Then
                    For i As Integer = 1 To _workbooks.Count
                        _workbooks(i).SaveAs(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "PrintWin_" & Now.ToString("yyyyMMddHHmmssfff") & "_" & i & ".xls"))
                    Next
                End If
            End Set
        End Property

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _books As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
        End Sub

        Public Function Add(Optional ByVal template As Object = Nothing) As Workbook
            Dim book As New Workbook
            _books.Add(book)
            Return book
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Workbook
            Get
                Return _books(index - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _books.Count
            End Get
        End Property
    End Class

    Public Class Workbook
        Private ReadOnly _sheets As New List(Of Worksheet) From {New Worksheet}

        Public ReadOnly Property Worksheets(ByVal index As Integer) As Object
            Get
                Return _sheets(index - 1)
            End Get
        End Property

        Public Sub SaveAs(ByVal fileName As Object)
            Dim book As New HSSFWorkbook
            For Each sheet As Worksheet In _sheets
                sheet.WriteTo(book.CreateSheet())
            Next
            Using fs As New System.IO.FileStream(CStr(fileName), System.IO.FileMode.Create, System.IO.FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly _cells As New Dictionary(Of Integer, Dictionary(Of Integer, Object))
        Private ReadOnly _rows As New Dictionary(Of Integer, Range)

        Public Sub Activate()
        End Sub

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Dim line As Dictionary(Of Integer, Object) = Nothing
                Dim value As Object = Nothing
                If _cells.TryGetValue(row, line) AndAlso line.TryGetValue(column, value) Then Return value
                Return Nothing
            End Get
            Set(ByVal value As Object)
                If Not _cells.ContainsKey(row) Then _cells(row) = New Dictionary(Of Integer, Object)
                _cells(row)(column) = value
            End Set
        End Property

        Public ReadOnly Property Rows(ByVal row As Integer) As Range
            Get
                If Not _rows.ContainsKey(row) Then _rows(row) = New Range
                Return _rows(row)
            End Get
        End Property

        Friend Sub WriteTo(ByVal sheet As NPOI.SS.UserModel.ISheet)
            For Each line In _cells
                Dim xlsRow = sheet.CreateRow(line.Key - 1)
                If _rows.ContainsKey(line.Key) Then _rows(line.Key).ApplyTo(xlsRow)
                For Each cell In line.Value
                    Dim value As Object = cell.Value
                    Dim xlsCell = xlsRow.CreateCell(cell.Key - 1)
                    If value Is Nothing OrElse IsDBNull(value) Then Continue For
                    If TypeOf value Is Double OrElse TypeOf value Is Integer OrElse TypeOf value Is Decimal OrElse TypeOf value Is Single OrElse TypeOf value Is Long Then
                        xlsCell.SetCellValue(CDbl(value))
                    Else
                        xlsCell.SetCellValue(value.ToString)
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class Range
        Public ReadOnly Font As New Font
        Public ReadOnly Interior As New Interior
        Public RowHeight As Object

        Friend Sub ApplyTo(ByVal row As NPOI.SS.UserModel.IRow)
            If RowHeight IsNot Nothing Then row.HeightInPoints = CSng(RowHeight)
        End Sub
    End Class

    Public Class Font
        Public Size As Object
        Public Bold As Object
    End Class

    Public Class Interior
        Public ColorIndex As Object
    End Class
End Namespace
