' Stand-in for JRO (Jet and Replication Objects), whose JetEngine compacts Jet databases. The databases here
' are SQLite files (see stubs/OleDb), so CompactDatabase writes a compacted copy of the source connection
' string's Data Source to the destination's Data Source with SQLite's VACUUM INTO, through Mono.Data.Sqlite.
' As with JRO, it fails when the destination file exists. The other Jet keys are ignored.
Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim destination As String = DataSource(Destconnection)
            If IO.File.Exists(destination) Then Throw New IO.IOException("Database '" & destination & "' already exists.")
            Dim source As New Mono.Data.Sqlite.SqliteConnectionStringBuilder
            source.DataSource = DataSource(SourceConnection)
            source.FailIfMissing = True
            Using connection As New Mono.Data.Sqlite.SqliteConnection(source.ToString())
                connection.Open()
                Using command As New Mono.Data.Sqlite.SqliteCommand("VACUUM INTO ?", connection)
                    command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = destination})
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Private Shared Function DataSource(ByVal jetConnectionString As String) As String
            Dim jet As New Data.Common.DbConnectionStringBuilder
            jet.ConnectionString = jetConnectionString
            Return CStr(jet("Data Source"))
        End Function

    End Class

End Namespace
