' Stand-in for the Jet OLE DB provider's OleDbCommand. Each execution hands the statement to SQLite through
' Mono.Data.Sqlite on the connection's database: `?` placeholders are bound in order, a DBDate parameter binds
' the date part only, a Null bound to a Yes/No (Boolean) value is stored and compared as No (Jet's Yes/No column
' never holds Null), and @@IDENTITY answers the key of the last insert on that connection
' (last_insert_rowid()). A statement that fails throws.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private ReadOnly params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = Data.CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        ' No statement here returns rows to the row it was sent for, so DbDataAdapter.Update uses ExecuteNonQuery.
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Protected Overrides Property DbConnection As Common.DbConnection
        Protected Overrides Property DbTransaction As Common.DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return params
            End Get
        End Property

        ' The SQLite command for one execution, its parameters bound by position.
        Private Function ToSqlite() As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(CommandText.Replace("@@IDENTITY", "last_insert_rowid()"), CType(Connection, OleDbConnection).Inner)
            For Each p As OleDbParameter In params
                Dim value As Object = p.Value
                If p.OleDbType = OleDbType.DBDate AndAlso TypeOf value Is Date Then value = CDate(value).Date
                If p.OleDbType = OleDbType.Boolean AndAlso (value Is Nothing OrElse IsDBNull(value)) Then value = False
                Dim sqliteParameter As New Mono.Data.Sqlite.SqliteParameter
                sqliteParameter.Value = value
                cmd.Parameters.Add(sqliteParameter)
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Return ToSqlite().ExecuteReader(behavior)
        End Function

        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Throw New NotSupportedException()
        End Function

    End Class

End Namespace
