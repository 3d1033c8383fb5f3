' Wraps a password-protected SQLite database and exports tables to Excel through COM automation.
' Every query helper opens its own connection from connectionString. gettb and myds return filled
' data and turn any error into Nothing, myrd hands an open reader to the caller, and mycmd runs
' statements that return no rows. Exports go from DataGridView to DataTable to Exceldt, or from
' DataSet to Excel, writing headers, data and then row formatting.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SQLite
Imports System.Environment
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Public Class sqliteDB

    ''' <summary>
    ''' Built from SoftInfo.SKdbPath when the instance is created; Pooling=true lets the short-lived
    ''' connections below reuse physical connections after they close.
    ''' </summary>
    Public connectionString As String = "Data Source=" & SoftInfo.SKdbPath & "\data\cc3268.dll;Pooling=true;Password=YOUR_DB_PASSWORD;"
    ''' <summary>
    ''' Returns the first result set. Any failure yields Nothing, including a statement with no
    ''' result set, where Tables(0) does not exist, so callers must check for it.
    ''' </summary>
    Public Function gettb(ByVal CmdStr As String) As DataTable    '数据表
        Try
            Dim comm As SQLiteCommand
            Using conn As New SQLiteConnection(connectionString)

            If (conn.State <> ConnectionState.Open) Then
                conn.Open()
            End If
            comm = New SQLiteCommand
            comm.Connection = conn
            comm.CommandText = CmdStr
            Dim sda As SQLiteDataAdapter = New SQLiteDataAdapter(comm)
            Dim ds As DataSet = New DataSet()
            sda.Fill(ds)

            Return ds.Tables(0)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Like gettb but keeps every result set, so several SELECT statements in one batch come back
    ''' as Tables(0), Tables(1) and so on.
    ''' </summary>
    Public Function myds(ByVal CmdStr As String) As DataSet    '数据表
        Try
            Dim comm As SQLiteCommand
            Using conn As New SQLiteConnection(connectionString)

            If (conn.State <> ConnectionState.Open) Then
                conn.Open()
            End If
            comm = New SQLiteCommand
            comm.Connection = conn
            comm.CommandText = CmdStr
            Dim sda As SQLiteDataAdapter = New SQLiteDataAdapter(comm)
            Dim ds As DataSet = New DataSet()
            sda.Fill(ds)

            Return ds
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    '删改增 操作 
    Public Function myrd(ByVal strSQL As String) As SQLiteDataReader

        ' The connection is not disposed here because CommandBehavior.CloseConnection ties it to
        ' the reader, so the caller must close the returned reader to release it.
        Dim conn As New SQLiteConnection(connectionString)
        Dim comm As New SQLiteCommand(strSQL, conn)
        Try

            conn.Open()
            Return comm.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As SQLiteException
            conn.Close()
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns False only for a SQLite error, while other exceptions propagate. Finally closes the
    ''' connection on every path.
    ''' </summary>
    Public Function mycmd(ByVal strSQL As String) As Boolean

        Dim conn As New SQLiteConnection(connectionString)
        Dim comm As New SQLiteCommand(strSQL, conn)
        Try

            conn.Open()
            comm.ExecuteNonQuery()
            Return True
        Catch ex As SQLiteException
            Return False
        Finally
            conn.Close()
        End Try

    End Function
    '导出EXCEL，需要添加COM excel 12.0 Object Library
    Public Function Excel(ByVal ds As DataSet, Optional ByVal savePath As String = "")
        '先声名Application对像
        Dim myExcel As Excel.Application = Nothing
        Dim myBook As Excel.Workbook = Nothing
        Dim mysheet As Excel.Worksheet = Nothing
        Try
            ' Only this startup is guarded, and a failure is rethrown as NullReferenceException
            ' carrying the original message.
            myExcel = New Excel.Application()
            myBook = myExcel.Workbooks.Add(True)
            mysheet = myBook.Worksheets(1)
            mysheet.Activate()

        Catch ex As Exception
            Throw New NullReferenceException(ex.Message)
        End Try


        Dim dt As New DataTable("pizi")
        dt = ds.Tables(0)
        '写入字段
        For i As Integer = 0 To dt.Columns.Count - 1
            ' Excel cells are 1-based, so table column i goes to cell (1, i+1) and row 1 holds the
            ' headers.
            myExcel.Cells(1, i + 1) = _
                dt.Columns(i).ColumnName

        Next
        '写入数值
        For r As Integer = 0 To dt.Rows.Count - 1
            For l As Integer = 0 To dt.Rows(r).ItemArray.Length - 1

                ' Data row r lands on sheet row r+2. A table of 3 rows and 2 columns fills rows 2
                ' to 4 in columns 1 and 2.
                myExcel.Cells(r + 2, l + 1) = dt.Rows(r).ItemArray(l)

            Next
        Next



        ' Covers the header plus every data row. With 3 data rows it formats rows 1 to 4, bolds
        ' row 1, and shades the odd rows 1 and 3 with palette index 35.
        For i As Integer = 1 To dt.Rows.Count + 1
            If i = 1 Then

                myExcel.ActiveSheet.Rows(1).Font.Size = "10"
                myExcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                myExcel.ActiveSheet.Rows(i).Font.Size = "10"
            End If
            myExcel.ActiveSheet.Rows(i).RowHeight = 17.142857142857142
            '行背景色设置
            If i Mod 2 <> 0 Then
                myExcel.ActiveSheet.Rows(i).Interior.ColorIndex = "35"
            End If
        Next

        ' An empty savePath leaves the workbook on screen; otherwise it is saved, Excel quits and
        ' a confirmation box appears.
        If (savePath = "") Then
            myExcel.Visible = True
        Else
            myExcel.Workbooks(1).SaveAs(savePath)
            myExcel.Quit()
            MsgBox(savePath & ",保存成功!")
        End If
    End Function
    Public Function DatagridViewToExcel(ByVal objdv As DataGridView)
        Try

            ' Column names come from header text, so two columns with the same header make
            ' Columns.Add throw, which the Catch reports in a message box.
            Dim dt As DataTable = New DataTable
            For i As Integer = 0 To objdv.ColumnCount - 1
                Dim dc As New DataColumn
                dc.ColumnName = objdv.Columns(i).HeaderText
                dt.Columns.Add(dc)
            Next


            ' Rows.Count includes the grid's blank new row when adding rows is allowed, so that
            ' row is copied too.
            For j As Integer = 0 To objdv.Rows.Count - 1
                Dim dr As DataRow = dt.NewRow
                For n As Integer = 0 To objdv.ColumnCount - 1
                    dr(n) = objdv.Rows(j).Cells(n).Value
                Next
                dt.Rows.Add(dr)
            Next
            ' Hidden columns are removed from the highest index down so that each removal leaves
            ' the lower indices still to be checked unchanged. Table and grid indices match
            ' because the table was built with one column per grid column.
            For o As Integer = objdv.ColumnCount - 1 To 0 Step -1
                If (objdv.Columns(o).Visible = False) Then
                    dt.Columns.RemoveAt(o)
                End If
            Next
            Exceldt(dt)

        Catch ex As Exception
            MsgBox(ex.Message.Trim, MsgBoxStyle.Information, "错误提示")
        End Try
    End Function
    ''' <summary>
    ''' Same conversion without exporting. On any error it shows the message, and Exit Function
    ''' returns Nothing.
    ''' </summary>
    Public Function DatagridViewToDataTable(ByVal objdv As DataGridView) As DataTable

        Try
            Dim dt As DataTable = New DataTable
            For i As Integer = 0 To objdv.ColumnCount - 1
                Dim dc As New DataColumn
                dc.ColumnName = objdv.Columns(i).HeaderText
                dt.Columns.Add(dc)
            Next


            For j As Integer = 0 To objdv.Rows.Count - 1
                Dim dr As DataRow = dt.NewRow
                For n As Integer = 0 To objdv.ColumnCount - 1
                    dr(n) = objdv.Rows(j).Cells(n).Value
                Next
                dt.Rows.Add(dr)
            Next
            For o As Integer = objdv.ColumnCount - 1 To 0 Step -1
                If (objdv.Columns(o).Visible = False) Then
                    dt.Columns.RemoveAt(o)
                End If
            Next
            Return dt

        Catch ex As Exception
            MsgBox(ex.Message.Trim, MsgBoxStyle.Information, "错误提示")
            Exit Function

        End Try
    End Function

    ''' <summary>
    ''' Same layout and formatting as Excel, but takes a DataTable directly and always ends by
    ''' showing Excel instead of saving.
    ''' </summary>
    Public Function Exceldt(ByVal dt As DataTable)
        '先声名Application对像
        Dim myExcel As Excel.Application = Nothing
        Dim myBook As Excel.Workbook = Nothing
        Dim mysheet As Excel.Worksheet = Nothing
        Try
            myExcel = New Excel.Application()
            myBook = myExcel.Workbooks.Add(True)
            mysheet = myBook.Worksheets(1)
            mysheet.Activate()

        Catch ex As Exception
            Throw New NullReferenceException(ex.Message)
        End Try

        Dim dt1 As New DataTable("pizi")
        dt1 = dt
        '写入字段
        For i As Integer = 0 To dt1.Columns.Count - 1
            myExcel.Cells(1, i + 1) = _
                dt1.Columns(i).ColumnName

        Next
        '写入数值
        For r As Integer = 0 To dt1.Rows.Count - 1
            For l As Integer = 0 To dt1.Rows(r).ItemArray.Length - 1

                myExcel.Cells(r + 2, l + 1) = dt1.Rows(r).ItemArray(l)

            Next
        Next



        For i As Integer = 1 To dt1.Rows.Count + 1
            If i = 1 Then

                myExcel.ActiveSheet.Rows(1).Font.Size = "10"
                myExcel.ActiveSheet.Rows(1).Font.Bold = True
            Else
                myExcel.ActiveSheet.Rows(i).Font.Size = "10"
            End If
            myExcel.ActiveSheet.Rows(i).RowHeight = 17.142857142857142
            '行背景色设置
            If i Mod 2 <> 0 Then
                myExcel.ActiveSheet.Rows(i).Interior.ColorIndex = "35"
            End If
        Next

        myExcel.Visible = True

    End Function
End Class
