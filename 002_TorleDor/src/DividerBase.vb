' Abstract base giving every divider control a fixed three-dimensional border.
Imports System.Windows.Forms

Public MustInherit Class DividerBase
    
    Public Sub New()
        MyBase.New()
        InitializeComponent()    
        MyClass.BorderStyle = BorderStyle.Fixed3D               
    End Sub
    
End Class
