' Writes DataSet or DataTable contents to .xls workbooks using NPOI's HSSF model. Each private
' function builds a workbook in memory. Row 0 gets the column names, and each following row gets
' one DataRow, with every value converted by ToString and cut to 32760 characters. The bytes are
' returned in a MemoryStream rewound to position 0. The public Sub of the same name calls its
' private counterpart, copies that stream into a byte array and writes it to fileName, replacing
' any existing file.
Imports System
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports System.Data
Imports NPOI

''' <summary>
''' 导出工具类
''' </summary>
Public Class ExprotXLS

#Region "导出Excel"

    ''' <summary>
    ''' 数据集导出Excel的方法
    ''' </summary>
    ''' <param name="sourceDs">数据集</param>
    ''' <param name="sheetName">标签名称，可有多个，用英文逗号分开</param>
    ''' <returns>返回流信息</returns>
    Private Shared Function ExportDataSetToExcel(ByVal sourceDs As DataSet, ByVal sheetName As String) As Stream
        '创建Excel文件的对象
        Dim book As NPOI.HSSF.UserModel.HSSFWorkbook = New NPOI.HSSF.UserModel.HSSFWorkbook()
        '添加一个sheet

        Dim ms As MemoryStream = New MemoryStream()

        '添加表头和内容
        Dim arrSheetName As String() = sheetName.Split(","c)

        ' Sheet si is filled from Tables(si), so sheet names are matched to tables by position.
        ' For example, "Buy,Sell" writes Tables(0) to Buy and Tables(1) to Sell. Tables beyond the
        ' name count are not written, and more names than tables makes Tables(si) throw.
        For si = 0 To arrSheetName.Length - 1
            Dim sheet As ISheet = book.CreateSheet(arrSheetName(si))
            Dim headerRow As IRow = sheet.CreateRow(0)
            For Each column As System.Data.DataColumn In sourceDs.Tables(si).Columns
                ' Cells are placed by column.Ordinal, so each header cell lines up with the data
                ' cells written below under the same index.
                headerRow.CreateCell(column.Ordinal).SetCellValue(column.ColumnName)
            Next

            ' Data starts at row 1 because row 0 holds the header.
            Dim rowIndex As Integer = 1
            For Each row As DataRow In sourceDs.Tables(si).Rows
                '创建数据
                Dim dataRow As IRow = sheet.CreateRow(rowIndex)
                For Each column As System.Data.DataColumn In sourceDs.Tables(si).Columns
                    '此处有一个导出excel列字符长度的方法，将资料保存在32760之内
                    If row(column).ToString().Length > 32760 Then
                        dataRow.CreateCell(column.Ordinal).SetCellValue(row(column).ToString().Substring(0, 32760))
                    Else
                        dataRow.CreateCell(column.Ordinal).SetCellValue(row(column).ToString())
                    End If
                Next

                rowIndex += 1
            Next
        Next

        '写到ms中
        book.Write(ms)
        ms.Flush()
        ' Rewinding to 0 lets the caller read the workbook from its start; otherwise a read would
        ' begin at the end and get no bytes.
        ms.Position = 0

        '释放资源   
        book = Nothing

        Return ms
    End Function

    ''' <summary>
    ''' 将数据集导出Excel文件的方法
    ''' </summary>
    ''' <param name="sourceDs">数据集数据源</param>
    ''' <param name="fileName">生成Excel文件的名字，需包括文件路径</param>
    ''' <param name="sheetName">Excel中的sheet名称</param>
    Public Shared Sub ExportDataSetToExcel(ByVal sourceDs As DataSet, ByVal fileName As String, ByVal sheetName As String)
        ' The TryCast succeeds because the private function returns a MemoryStream, which
        ' ms.Length and Read below rely on.
        Dim ms As MemoryStream = TryCast(ExportDataSetToExcel(sourceDs, sheetName), MemoryStream)
        Dim fs As FileStream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
        ' In VB, Byte(n) declares upper bound n, so Length - 1 gives an array of exactly Length
        ' bytes.
        Dim data = New Byte(CInt(ms.Length - 1)) {}

        ms.Read(data, 0, CType(ms.Length, Int32))
        '写到文件去
        fs.Write(data, 0, data.Length)

        '释放资源
        fs.Close()
        ms.Close()
    End Sub

    Public Shared Sub ExportDataSetToExcelHtmlDown(ByVal sourceDs As DataSet, ByVal fileName As String, ByVal sheetName As String)


    End Sub

    ''' <summary>
    ''' 数据表导出Excel的方法
    ''' </summary>
    ''' <param name="sourceTable">数据集</param>
    ''' <param name="sheetName">标签名称，只可有单个</param>
    ''' <returns>返回流信息</returns>
    Private Shared Function ExportDataTableToExcel(ByVal sourceTable As DataTable, ByVal sheetName As String) As Stream
        '创建Excel文件的对象
        Dim book As NPOI.HSSF.UserModel.HSSFWorkbook = New NPOI.HSSF.UserModel.HSSFWorkbook()
        '添加一个sheet

        Dim ms As MemoryStream = New MemoryStream()
        ' The name is used whole for a single sheet, unlike the DataSet version, which splits it
        ' on commas.
        Dim sheet As ISheet = book.CreateSheet(sheetName)
        Dim headerRow As IRow = sheet.CreateRow(0)

        For Each column As System.Data.DataColumn In sourceTable.Columns
            headerRow.CreateCell(column.Ordinal).SetCellValue(column.ColumnName)
        Next

        Dim rowIndex As Integer = 1
        For Each row As DataRow In sourceTable.Rows
            '创建数据
            Dim dataRow As IRow = sheet.CreateRow(rowIndex)
            For Each column As System.Data.DataColumn In sourceTable.Columns
                '此处有一个导出excel列字符长度的方法，将资料保存在32760之内
                If row(column).ToString().Length > 32760 Then
                    dataRow.CreateCell(column.Ordinal).SetCellValue(row(column).ToString().Substring(0, 32760))
                Else
                    dataRow.CreateCell(column.Ordinal).SetCellValue(row(column).ToString())
                End If
            Next

            rowIndex += 1
        Next
        '写到ms中
        book.Write(ms)
        ms.Flush()
        ms.Position = 0

        '释放资源
        sheet = Nothing
        headerRow = Nothing
        book = Nothing

        Return ms
    End Function

    ''' <summary>
    ''' 将数据表导出Excel文件的方法
    ''' </summary>
    ''' <param name="sourceTable">数据表数据源</param>
    ''' <param name="fileName">生成Excel文件的名字，需包括文件路径</param>
    ''' <param name="sheetName">Excel中的sheet名称，只可有单个</param>
    Public Shared Sub ExportDataTableToExcel(ByVal sourceTable As DataTable, ByVal fileName As String, ByVal sheetName As String)

        Dim ms As MemoryStream = TryCast(ExportDataTableToExcel(sourceTable, sheetName), MemoryStream)
        Dim fs As FileStream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
        Dim data = New Byte(CInt(ms.Length - 1)) {}
        ' The private function left ms at position 0, so this Read fills data from the first byte
        ' of the workbook.
        ms.Read(data, 0, CType(ms.Length, Int32))
        '写到文件去
        fs.Write(data, 0, data.Length)

        '释放资源
        fs.Close()
        ms.Close()
    End Sub

    Public Shared Sub ExportDataTableToExcelHtmlDwon(ByVal sourceTable As DataTable, ByVal fileName As String, ByVal sheetName As String)


    End Sub

#End Region
End Class
