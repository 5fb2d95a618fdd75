''' <summary>
''' Asks for the name of a category, subcategory, unit or test, for a new entry or a rename.
''' </summary>
Public Class frmTestName

  Public Sub New(ByVal Prompt As String)
    MyBase.New()
    InitializeComponent()
    lblPrompt.Text = Prompt
  End Sub

  Public Sub New(ByVal Prompt As String, ByVal CurrentName As String)
    Me.New(Prompt)
    txtName.Text = CurrentName
  End Sub

End Class
