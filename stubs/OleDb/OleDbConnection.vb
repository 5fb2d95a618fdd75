' Stand-in for the Jet OLE DB provider's OleDbConnection (Mono's System.Data.OleDb cannot be used, and there is
' no Jet engine here). It opens the file named by the Jet connection string's Data Source, relative to the
' current directory, as an SQLite database through Mono.Data.Sqlite; the other Jet keys are ignored. A file
' that does not exist is not created: opening it fails, as with Jet.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Friend ReadOnly Inner As New Mono.Data.Sqlite.SqliteConnection
        Private jetConnectionString As String = ""

        Public Overrides Property ConnectionString As String
            Get
                Return jetConnectionString
            End Get
            Set(ByVal value As String)
                jetConnectionString = value
                Dim jet As New Common.DbConnectionStringBuilder
                jet.ConnectionString = value
                Dim sqlite As New Mono.Data.Sqlite.SqliteConnectionStringBuilder
                sqlite.DataSource = CStr(jet("Data Source"))
                sqlite.FailIfMissing = True
                Inner.ConnectionString = sqlite.ToString()
            End Set
        End Property

        Public Overrides Sub Open()
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Inner.Database
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

    End Class

End Namespace
