''' <summary>
''' Caller reads the result: Retry to reconnect, Ignore to continue without connecting.
''' </summary>
Public Class frmDatabaseConnectionError
  Inherits System.Windows.Forms.Form

  Dim message As String

  Public Sub New(ByVal message As String)
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call.
    Me.message = message
  End Sub

  Private Sub frmDatabaseConnectionError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    txtError.Text = message
  End Sub

End Class
