' Compacts two Jet database files in the working directory, Database.tmd and TMLocal.tmd, one
' after the other with the same JRO engine. Each is compacted into a temporary file, which is
' copied back over the original and then deleted. Each database has its own Try block, so a
' failure on the first still lets the second run. A failure only shows a message box, and even
' that is skipped when the working directory equals either of two fixed build-output folders.
Imports System.IO

Module Compact

    Sub CompactDatabase()
        Dim JRO As New JRO.JetEngine
        Try
            ' JRO will not compact into an existing file, so a temporary copy left by an earlier run
            ' is deleted first.
            File.Delete("Database2.tmd")
            ' The target connection string asks for engine type 5 for the new file. If this call
            ' throws, the Copy and Delete below are skipped, so the original file is left as it
            ' was.
            JRO.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Database.tmd;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Database2.tmd;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5")
            ' Overwrite is True, so the compacted copy replaces the original in place.
            File.Copy("Database2.tmd", "Database.tmd", True)
            File.Delete("Database2.tmd")
        Catch ex As Exception
            ' The message is skipped only when the working directory matches one of the two fixed
            ' paths exactly, as a case-sensitive string compare.
            If Directory.GetCurrentDirectory <> "C:\Documents and Settings\DevUserA\My Documents\Visual Studio Projects\School Projects\TestMaster\TestMaster - Admin\bin" And Directory.GetCurrentDirectory <> "C:\Documents and Settings\DevUserB\My Documents\Visual Studio Projects\School Projects\TestMaster\TestMaster - Admin\bin" Then
                MessageBox.Show("There was an error while compacting the database.  The database may have been opened by another application. This error has not affected the program or data in any way, but if you continue to see this message, contact the program vendor.", "Database Error")
            End If
        End Try
        Try
            ' The local database goes through the same delete, compact, copy-back and delete
            ' steps, with its own temporary name.
            File.Delete("TMLocal2.tmd")
            JRO.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=TMLocal.tmd;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=TMLocal2.tmd;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5")
            File.Copy("TMLocal2.tmd", "TMLocal.tmd", True)
            File.Delete("TMLocal2.tmd")
        Catch ex As Exception
            If Directory.GetCurrentDirectory <> "C:\Documents and Settings\DevUserA\My Documents\Visual Studio Projects\School Projects\TestMaster\TestMaster - Admin\bin" And Directory.GetCurrentDirectory <> "C:\Documents and Settings\DevUserB\My Documents\Visual Studio Projects\School Projects\TestMaster\TestMaster - Admin\bin" Then
                MessageBox.Show("There was an error while compacting the local database.  The database may have been opened by another application. This error has not affected the program or data in any way, but if you continue to see this message, contact the program vendor.", "TMLocal Error")
            End If
        End Try
    End Sub

End Module
