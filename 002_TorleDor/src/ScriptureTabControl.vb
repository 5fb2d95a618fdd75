''' <summary>
''' Tab control with a private lookup returning the first ScriptureTab whose TabName matches
''' exactly, or Nothing; any other page type makes the cast throw.
''' </summary>
Public Class ScriptureTabControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    Private Function GetTabPage(ByVal TabName As String) As ScriptureTab
        Dim i As Integer
        Dim sp As ScriptureTab
        For i = 0 To Me.TabCount - 1
            sp = CType(Me.TabPages(i), ScriptureTab)
            If sp.TabName = TabName Then
                Return sp
            End If
        Next
        Return Nothing
    End Function

End Class
