''' <summary>
''' Asks for a student's first and last name, for a new student or a rename.
''' </summary>
Public Class frmStudentName

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Public Sub New(ByVal FirstName As String, ByVal LastName As String)
    Me.New()
    txtFirstName.Text = FirstName
    txtLastName.Text = LastName
  End Sub

End Class
