''' <summary>
''' A menu item of the question-number menu; its Tag holds the question number it jumps to.
''' </summary>
Public Class TaggedMenuItem
    Inherits MenuItem
End Class
