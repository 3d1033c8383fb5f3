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

    Public Class SqlParameter
        Inherits Global.PrintWin.Jet.Parameter
        Public Property SourceColumn As String

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object, ByVal xmlSchemaCollectionDatabase As String, ByVal xmlSchemaCollectionOwningSchema As String, ByVal xmlSchemaCollectionName As String)
            Me.ParameterName = parameterName
            Me.SourceColumn = sourceColumn
            Me.Value = value
        End Sub
    End Class

    ''' <summary>The typed table adapters (billPrintDataSetTableAdapters) set its four commands and call Update.</summary>
    Public Class SqlDataAdapter
        Inherits Global.PrintWin.Jet.DataAdapter
        Public Property InsertCommand As SqlCommand
        Public Property UpdateCommand As SqlCommand
        Public Property DeleteCommand As SqlCommand
        Public ReadOnly Property TableMappings As New Common.DataTableMappingCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            MyBase.New(selectCommandText, selectConnection)
        End Sub

        Public Property SelectCommand As SqlCommand
            Get
                Return TryCast(_cmd, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                _cmd = value
            End Set
        End Property

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Update(dataSet.Tables(srcTable))
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Update(dataTable.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted))
        End Function

        ''' <summary>Runs the insert, update or delete command of each changed row, its parameters taken from
        ''' the row's SourceColumn values (the original ones for a deleted row), then accepts the row.</summary>
        Public Function Update(ByVal dataRows() As DataRow) As Integer
            Dim count As Integer
            For Each row As DataRow In dataRows
                Dim cmd As SqlCommand = If(row.RowState = DataRowState.Added, InsertCommand, If(row.RowState = DataRowState.Modified, UpdateCommand, If(row.RowState = DataRowState.Deleted, DeleteCommand, Nothing)))
                If cmd Is Nothing Then Continue For
                Dim version As DataRowVersion = If(row.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                For Each p As SqlParameter In cmd.Parameters.OfType(Of SqlParameter)()
                    If p.SourceColumn <> "" Then p.Value = row(p.SourceColumn, version)
                Next
                Dim wasClosed As Boolean = cmd.Connection.State = ConnectionState.Closed
                If wasClosed Then cmd.Connection.Open()
                Try
                    count += cmd.ExecuteNonQuery()
                Finally
                    If wasClosed Then cmd.Connection.Close()
                End Try
                row.AcceptChanges()
            Next
            Return count
        End Function
    End Class
End Namespace
