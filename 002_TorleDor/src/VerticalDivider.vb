' Vertical divider that starts at 4 by 100 and forces width back to four pixels on every resize.
Imports System.Drawing

Public Class VerticalDivider
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        MyClass.Size = New Size(4, 100)
        
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyClass.Width = 4        
        MyBase.OnSizeChanged(e)
    End Sub
End Class
