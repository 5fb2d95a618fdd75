Namespace My

  Partial Friend Class MyApplication

    ''' <summary>
    ''' Opens the program's registry key and moves to the database folder stored there before the
    ''' main form loads the databases from the current directory.
    ''' </summary>
    Protected Overrides Sub OnCreateMainForm()
      rkRegKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\TestMaster")
      Dim strFolder As String = CStr(rkRegKey.GetValue("CurrentDirectory", ""))
      If strFolder <> "" Then IO.Directory.SetCurrentDirectory(strFolder)
      Me.MainForm = New frmMain
    End Sub

  End Class

End Namespace

Friend Module Registry

  ''' <summary>
  ''' The program's registry key, opened writable at start.
  ''' </summary>
  Friend rkRegKey As Microsoft.Win32.RegistryKey

End Module
