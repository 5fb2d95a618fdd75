''' <summary>
''' Asks for the folder that holds the TestMaster databases.
''' </summary>
Public Class frmStartupFolder

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

End Class
