Public Class LibraryTests
    <Fact>
    Public Sub ColorCheckBoxKeepsCheckColor()
        Dim box As New WindowsApplication4.CustomColorCheckBox With {.CheckColor = Color.Red}
        Assert.Equal(Color.Red, box.CheckColor)
    End Sub
End Class
