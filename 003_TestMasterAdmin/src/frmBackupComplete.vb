''' <summary>
''' Shows a notice that closes itself after a countdown: the load handler sets the count to five and
''' starts the timer, and each tick lowers the count and refreshes the label.
''' </summary>
Public Class frmBackupComplete
  Inherits System.Windows.Forms.Form

  Dim CurSeconds As Integer


  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call.
  End Sub

    Private Sub tmrBackup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBackup.Tick
        CurSeconds -= 1
        ' Starting at 5, the ticks show 4, 3, 2 and 1, and the fifth tick closes the form.
        If CurSeconds = 0 Then
            Me.Close()
        Else
            ShowSeconds()
        End If
    End Sub

    Private Sub ShowSeconds()
        ' The count 1 gets singular wording.
        If CurSeconds > 1 Then
      lblSeconds.Text = "This box will close in " & CurSeconds.ToString & " seconds."
    Else
      lblSeconds.Text = "This box will close in 1 second."
    End If
  End Sub

  Private Sub frmBackupComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    CurSeconds = 5
    ShowSeconds()
    tmrBackup.Start()
  End Sub
End Class
