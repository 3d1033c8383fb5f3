' Stand-in for System.Data.OleDb (Jet 4.0 over an Access file), which Mono does not implement: the
' OleDb classes the program creates, with the members it calls, over an SQLite file (stubs/JetSqlite.vb).
' The connection string's Data Source names the file; with Jet's Excel form (Extended Properties
' "Excel 8.0") a data adapter reads the first sheet of the .xls instead.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Global.PrintWin.Jet.Connection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return Begin(New OleDbTransaction)
        End Function
    End Class

    Public Class OleDbTransaction
        Inherits Global.PrintWin.Jet.Transaction
    End Class

    Public Class OleDbDataReader
        Inherits Global.PrintWin.Jet.DataReader
    End Class

    Public Class OleDbCommand
        Inherits Global.PrintWin.Jet.Command(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.PrintWin.Jet.DataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            MyBase.New(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _cmd = selectCommand
        End Sub
    End Class
End Namespace
