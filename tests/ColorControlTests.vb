''' <summary>
''' Checks that the custom check box and radio button paint their mark in CheckColor only once they
''' are checked, and that CheckAlign moves the mark to the matching part of the control. Marked
''' renders a control and returns the bounds of every pixel in one exact colour. The tests compare
''' those bounds with fixed rectangles, or place their centre in a 3×3 grid over the control.
''' </summary>
Public Class ColorControlTests

    ''' <summary>The bounds of the pixels painted in the colour, or an empty rectangle.</summary>
    Private Shared Function Marked(ByVal box As Control, ByVal colour As Color) As Rectangle
        Dim found As Rectangle = Rectangle.Empty
        Using bmp As Bitmap = Snapshot(box)
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    If bmp.GetPixel(x, y).ToArgb = colour.ToArgb Then
                        Dim dot As New Rectangle(x, y, 1, 1)
                        ' A union with an empty rectangle would stretch the bounds to the origin,
                        ' so the first match starts the box by itself.
                        found = If(found.IsEmpty, dot, Rectangle.Union(found, dot))
                    End If
                Next
            Next
        End Using
        Return found
    End Function

    <Fact>
    Public Sub CheckBoxAndRadioButtonDrawTheirMarkInCheckColorWhenChecked()
        Dim check As New WindowsApplication4.CustomColorCheckBox With {.Size = New Size(100, 24), .CheckColor = Color.Red}
        Dim radio As New WindowsApplication4.CustomColorRadioButton With {.Size = New Size(100, 24), .CheckColor = Color.Red}
        Assert.Equal({Rectangle.Empty, Rectangle.Empty}, {Marked(check, Color.Red), Marked(radio, Color.Red)})
        check.Checked = True
        radio.Checked = True
        Assert.Equal({New Rectangle(3, 8, 7, 7), New Rectangle(4, 9, 4, 4)}, {Marked(check, Color.Red), Marked(radio, Color.Red)})
    End Sub

    <Fact>
    Public Sub MarksFollowEveryCheckAlignment()
        For Each align As ContentAlignment In [Enum].GetValues(GetType(ContentAlignment))
            For Each box As Control In {New WindowsApplication4.CustomColorCheckBox With {.CheckAlign = align, .Checked = True, .CheckColor = Color.Red}, _
                                        New WindowsApplication4.CustomColorRadioButton With {.CheckAlign = align, .Checked = True, .CheckColor = Color.Red}}
                box.Size = New Size(90, 60)
                Dim centre As Point = Marked(box, Color.Red).Location + New Size(3, 3)
                ' The centre falls into integer thirds of the 90×60 control. For example, a centre
                ' at x 80 gives column 80*3\90 = 2.
                Dim column As Integer = centre.X * 3 \ box.Width, row As Integer = centre.Y * 3 \ box.Height
                ' ContentAlignment values are powers of two, four bits per row. MiddleRight (64)
                ' gives bit 6, so column 6 Mod 4 = 2 and row 6 \ 4 = 1.
                Dim bit As Integer = CInt(Math.Log(align, 2))
                Assert.Equal(bit Mod 4, column)
                Assert.Equal(bit \ 4, row)
            Next
        Next
    End Sub

End Class
