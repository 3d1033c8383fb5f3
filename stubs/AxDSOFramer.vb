' Stands in for AxDSOFramer (the DSOFramer ActiveX control that hosts an Office document inside a form,
' used by Frm_fpcl). A grid instead: Open shows the first sheet of a spreadsheet file (read with NPOI),
' Save writes the cells back as an .xls.
Namespace AxDSOFramer
    Public Class AxFramerControl
        Inherits System.Windows.Forms.DataGridView

        Public Event BeforeDocumentSaved As EventHandler(Of _DFramerCtlEvents_BeforeDocumentSavedEvent)
        Public Event OnFileCommand As EventHandler(Of _DFramerCtlEvents_OnFileCommandEvent)
        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property DocumentFullName As String = ""

        Public Sub Open(ByVal file As String)
            Dim sheet As NPOI.SS.UserModel.ISheet
            Using fs As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
                sheet = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0)
            End Using
            Rows.Clear()
            Columns.Clear()
            For r As Integer = 0 To sheet.LastRowNum
                Dim row As NPOI.SS.UserModel.IRow = sheet.GetRow(r)
                If row Is Nothing Then Continue For
                Do While ColumnCount < row.LastCellNum
                    Columns.Add("C" & ColumnCount, ChrW(AscW("A"c) + ColumnCount Mod 26))
                Loop
                Dim v As New List(Of Object)
                For c As Integer = 0 To ColumnCount - 1
                    v.Add(If(row.GetCell(c), "").ToString)
                Next
                If ColumnCount > 0 Then Rows.Add(v.ToArray)
            Next
            DocumentFullName = file
        End Sub

        Public Sub Save(ByVal file As String, ByVal overwrite As Boolean)
            If IO.File.Exists(file) AndAlso Not overwrite Then Throw New IO.IOException(file)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
            Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet
            For Each r As System.Windows.Forms.DataGridViewRow In Rows
                If r.IsNewRow Then Continue For
                Dim row As NPOI.SS.UserModel.IRow = sheet.CreateRow(r.Index)
                For Each c As System.Windows.Forms.DataGridViewCell In r.Cells
                    row.CreateCell(c.ColumnIndex).SetCellValue(If(c.Value, "").ToString)
                Next
            Next
            Using fs As New IO.FileStream(file, IO.FileMode.Create)
                book.Write(fs)
            End Using
            DocumentFullName = file
        End Sub

        Public Sub Activate()
            Focus()
        End Sub
    End Class

    Public Class _DFramerCtlEvents_BeforeDocumentSavedEvent
        Inherits EventArgs
    End Class

    Public Class _DFramerCtlEvents_OnFileCommandEvent
        Inherits EventArgs
    End Class
End Namespace
