Public Class frmEnterPassword
  Inherits System.Windows.Forms.Form

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  ''' <summary>
  ''' Returns OK only on a match; a miss clears the box and keeps the form open for another try.
  ''' </summary>
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    If txtPassword.Text = AdminPassword Then
      Me.DialogResult = DialogResult.OK
      Me.Close()
    Else
      MessageBox.Show("Incorrect Password!", "TestMaster", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtPassword.Clear()
      txtPassword.Focus()
    End If
  End Sub
End Class
