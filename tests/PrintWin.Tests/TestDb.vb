Imports System.IO

''' <summary>
''' A fresh database for one test: points SoftInfo.Softdatabase at a new file in a new temporary folder,
''' so the next databaseOle (and every form created after it) makes that file from data/printwin.sql.
''' Create it before the forms; Dispose restores the setting and removes the folder.
''' </summary>
Public Class TestDb
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "PrintWin_" & Guid.NewGuid.ToString("N"))
    Public ReadOnly File As String = Path.Combine(Folder, "printwin.dll")
    Private ReadOnly _old As String = Global.PrintWin.SoftInfo.Softdatabase

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Global.PrintWin.SoftInfo.Softdatabase = File
        Global.PrintWin.DataStr.username = "admin" ' the user the start's dialog chooses in a fresh database
    End Sub

    ''' <summary>A databaseOle over this database, as the forms make theirs.</summary>
    Public Function Db() As Global.PrintWin.databaseOle
        Return New Global.PrintWin.databaseOle
    End Function

    ''' <summary>The first column of the first row of a query ("" when none).</summary>
    Public Function Value(sql As String) As String
        Return Db().ReturnValue(sql)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.PrintWin.SoftInfo.Softdatabase = _old
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
