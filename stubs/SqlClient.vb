' Stand-in for System.Data.SqlClient (SQL Server), which does not exist here: the SqlClient classes
' database.vb, 收款单 and ErrorInfo create, with the members they call, over the same SQLite file as
' databaseOle uses (stubs/JetSqlite.vb); the SQL Server connection string in My.Settings names no file.
Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Inherits Global.PrintWin.Jet.Connection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub

        Protected Overrides Function Source() As String
            Return New Global.PrintWin.databaseOle().objstr
        End Function

        Public Function BeginTransaction() As SqlTransaction
            Return Begin(New SqlTransaction)
        End Function

        Public Function BeginTransaction(ByVal transactionName As String) As SqlTransaction
            Return BeginTransaction()
        End Function

        Public Function BeginTransaction(ByVal iso As IsolationLevel, ByVal transactionName As String) As SqlTransaction
            Return BeginTransaction()
        End Function
    End Class

    Public Class SqlTransaction
        Inherits Global.PrintWin.Jet.Transaction
    End Class

    Public Class SqlDataReader
        Inherits Global.PrintWin.Jet.DataReader
    End Class

    Public Class SqlCommand
        Inherits Global.PrintWin.Jet.Command(Of SqlDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class SqlDataAdapter
        Inherits Global.PrintWin.Jet.DataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            MyBase.New(selectCommandText, selectConnection)
        End Sub
    End Class
End Namespace
