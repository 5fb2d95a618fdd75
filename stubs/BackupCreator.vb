' Stand-in for the outside library BackupCreator: copies a database file to a backup file the user
' picks, and a picked backup back over the database file.
Namespace BackupCreator

    Public Class Backup

        Private ReadOnly strProgram, strDatabasePath, strExtension As String

        Public Sub New(ByVal ProgramName As String, ByVal DatabaseFile As String, ByVal Extension As String, ByVal Folder As String)
            strProgram = ProgramName
            strDatabasePath = IO.Path.Combine(Folder, DatabaseFile)
            strExtension = Extension
        End Sub

        Private ReadOnly Property Filter() As String
            Get
                Return strProgram & " Backup (*." & strExtension & ")|*." & strExtension
            End Get
        End Property

        Public Sub CreateBackup()
            Using dlgSave As New SaveFileDialog
                dlgSave.Title = "Backup " & strProgram & " Database"
                dlgSave.Filter = Filter
                If dlgSave.ShowDialog = DialogResult.OK Then
                    IO.File.Copy(strDatabasePath, dlgSave.FileName, True)
                End If
            End Using
        End Sub

        Public Function RestoreBackup() As Boolean
            Using dlgOpen As New OpenFileDialog
                dlgOpen.Title = "Restore " & strProgram & " Database"
                dlgOpen.Filter = Filter
                If dlgOpen.ShowDialog <> DialogResult.OK Then Return False
                IO.File.Copy(dlgOpen.FileName, strDatabasePath, True)
                Return True
            End Using
        End Function

    End Class

End Namespace
