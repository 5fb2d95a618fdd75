' Stand-in for the maker's report library ZentaDorReports: the report server cannot be had, so a
' report (program, message, date, system) is written to a text file in the current folder instead.
Namespace ZentaDorReports

    Public Class ErrorReport

        Private ReadOnly strProgram, strMessage As String

        Public Sub New(ByVal Program As String, ByVal Message As String)
            strProgram = Program
            strMessage = Message
        End Sub

        Public Sub Generate()
            Dim strFile As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory, strProgram & " Report " & Now.ToString("yyyyMMdd-HHmmss") & ".txt")
            IO.File.WriteAllText(strFile, "Program: " & strProgram & vbCrLf & "Message: " & strMessage & vbCrLf & _
                "Date: " & Now.ToString & vbCrLf & "System: " & Environment.OSVersion.ToString & vbCrLf)
            MessageBox.Show("The report was saved as " & strFile, strProgram, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class

    Public Class StudentObject

        Public Shared Sub SubmitErrorReport(ByVal Message As String)
            Dim rptError As New ErrorReport(Application.ProductName, Message)
            rptError.Generate()
        End Sub

    End Class

End Namespace
