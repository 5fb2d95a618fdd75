' Horizontal divider that starts at 100 by 4 and forces height back to four pixels on every
' resize.
Imports System.Drawing

Public Class HorizontalDivider
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        MyClass.Size = New Size(100, 4)
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyClass.Height = 4
        MyBase.OnSizeChanged(e)
    End Sub
End Class
