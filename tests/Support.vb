Imports System.IO
Imports System.Reflection

''' <summary>
''' What the program tests share: a fresh data folder made from the shipped schema, answers to the
''' modal dialogs a job opens, and calls of the forms' private handlers.
''' </summary>
Public Module Support

    ''' <summary>
    ''' Makes a new folder holding Database.tmd and TMLocal.tmd created from the shipped .sql files
    ''' and makes it the current directory, as the README's start does.
    ''' </summary>
    Public Function NewDataFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "tm-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each name As String In {"Database", "TMLocal"}
            Dim info As New ProcessStartInfo("sqlite3", Path.Combine(folder, name & ".tmd")) With {
                .RedirectStandardInput = True, .UseShellExecute = False}
            Using p As Process = Process.Start(info)
                p.StandardInput.Write(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".sql")))
                p.StandardInput.Close()
                p.WaitForExit()
            End Using
        Next
        Directory.SetCurrentDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs one SQL statement on a database file of the current folder, its ? placeholders taking
    ''' the values in order; returns the first value.
    ''' </summary>
    Public Function Query(ByVal file As String, ByVal sql As String, ParamArray values() As Object) As Object
        Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            con.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, con)
                For Each value As Object In values
                    cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = value})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs action with a stand-in for the desktop's opener (xdg-open) first on the PATH; returns the
    ''' full path or address it was asked to open.
    ''' </summary>
    Public Function Opened(ByVal action As Action) As String
        Dim bin As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "tm-bin-" & Guid.NewGuid().ToString("N"))).FullName
        Dim record As String = Path.Combine(bin, "opened")
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "case ""$1"" in /*|*:*) echo ""$1"";; *) echo ""$PWD/$1"";; esac > """ & record & ".new"" && mv """ & record & ".new"" """ & record & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
        For i As Integer = 1 To 100
            If File.Exists(record) Then Return File.ReadAllText(record).Trim()
            Threading.Thread.Sleep(50)
        Next
        Return Nothing
    End Function

    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Clock As Timer
    Private Waited As Integer
    Private Answering As Form

    ''' <summary>
    ''' Queues the answer to the next modal dialog whose type name is formType ("MessageBoxForm" for
    ''' a message box): when it shows, action runs on it. A dialog that never comes, or one that is
    ''' not answered, is cancelled after ten seconds so that no test waits on a person.
    ''' </summary>
    Public Sub Answer(ByVal formType As String, ByVal action As Action(Of Form))
        Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(formType, action))
        If Clock Is Nothing Then Clock = New Timer With {.Interval = 50}
        Clock.Start()
    End Sub

    ''' <summary>Queues closing the next dialog of that type with the given result.</summary>
    Public Sub Answer(ByVal formType As String, ByVal result As DialogResult)
        Answer(formType, Sub(f) f.DialogResult = result)
    End Sub

    ''' <summary>Queues typing text into a text box of the next dialog of that type, then clicking a button of it.</summary>
    Public Sub Answer(ByVal formType As String, ByVal box As String, ByVal text As String, ByVal button As String)
        Answer(formType, Sub(f)
                             f.Controls.Find(box, True)(0).Text = text
                             CType(f.Controls.Find(button, True)(0), Button).PerformClick()
                         End Sub)
    End Sub

    ''' <summary>True when every queued answer was given.</summary>
    Public Function Answered() As Boolean
        Dim done As Boolean = Answers.Count = 0
        Answers.Clear()
        Return done
    End Function

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        Dim dialog As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then dialog = f
        Next
        If Answers.Count = 0 Then
            Clock.Stop()
        ElseIf dialog IsNot Nothing AndAlso dialog.GetType().Name = Answers.Peek().Key Then
            Waited = 0
            ' Kept from the finalizer: Mono's Form finalizer detaches the dialog from its owner,
            ' which fails once the owner is gone and ends the whole run.
            GC.SuppressFinalize(dialog)
            ' Run after this tick returns, so that a dialog the answer opens gets answered too.
            Answering = dialog
            dialog.BeginInvoke(Answers.Dequeue().Value, dialog)
        Else
            Waited += 1
            If Waited > 200 Then
                Waited = 0
                Answers.Clear()
                If dialog IsNot Nothing Then dialog.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs action, closing each message box that shows with no answer queued for it; returns their texts.
    ''' </summary>
    Public Function Unasked(ByVal action As Action) As List(Of String)
        Dim said As New List(Of String)
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           If Answers.Count = 0 AndAlso f IsNot Answering AndAlso f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                                               said.Add(MessageText(f))
                                               f.DialogResult = DialogResult.OK
                                           End If
                                       Next
                                   End Sub
            watch.Start()
            action()
        End Using
        Return said
    End Function

    ''' <summary>The text a message box (Mono's MessageBoxForm) shows.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    ''' <summary>Calls a member of an object that the test can't name, e.g. a Private handler.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim method As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
        Try
            Return method.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Calls a Private click handler (name) of a form with empty event arguments.</summary>
    ''' <summary>Runs action where dates are written as the named culture writes them.</summary>
    Public Sub InCulture(ByVal name As String, ByVal action As Action)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            action()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Public Sub Click(ByVal target As Object, ByVal name As String)
        CallPrivate(target, name, target, EventArgs.Empty)
    End Sub

End Module
