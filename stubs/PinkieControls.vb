' Stand-in for the outside control library PinkieControls: ButtonXP is a plain Button that takes the
' scheme settings the designers give it and a transparent BackColor.
Namespace PinkieControls

    Public Class ButtonXP
        Inherits Button

        Public Enum Schemes
            Blue
            OliveGreen
            Silver
        End Enum

        Public Property Scheme As Schemes
        Public Property DefaultScheme As Boolean
        Public Property Hint As String

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

    End Class

End Namespace
