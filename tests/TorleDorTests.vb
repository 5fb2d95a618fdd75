''' <summary>Shared steps of the control tests: hosting, painting, raising protected events.</summary>
Friend Module Ui
    ''' <summary>
    ''' Shows a new form holding the given controls, then pumps pending messages once so that they
    ''' have handles and are laid out before the test uses them. The caller owns the form and
    ''' disposes it, which every test here does with Using.
    ''' </summary>
    Function Hosted(ByVal ParamArray controls() As Control) As Form
        Dim f As New Form
        f.Controls.AddRange(controls)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Paints a control at location 0,0 into a bitmap of its size.</summary>
    Function Snapshot(ByVal c As Control) As Bitmap
        ' A control of zero width or height makes the Bitmap constructor throw, so every control
        ' snapshotted here is given a size first.
        Dim bmp As New Bitmap(c.Width, c.Height)
        c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
        Return bmp
    End Function

    ''' <summary>
    ''' Compares channel by channel and ignores alpha, allowing for gradient steps and
    ''' anti-aliasing. For example, Red (255,0,0) against (230,20,10) differs by 25, 20 and 10, so
    ''' it counts as near. CInt widens the first Byte so that a negative difference stays an
    ''' Integer.
    ''' </summary>
    Function Near(ByVal expected As Color, ByVal actual As Color) As Boolean
        Return Math.Abs(CInt(expected.R) - actual.R) < 40 AndAlso Math.Abs(CInt(expected.G) - actual.G) < 40 AndAlso Math.Abs(CInt(expected.B) - actual.B) < 40
    End Function

    ''' <summary>
    ''' Finds a protected or private instance method such as OnKeyPress, inherited ones included,
    ''' and calls it with the one argument. Unlike CallPrivate, an exception from that method
    ''' arrives wrapped in a TargetInvocationException.
    ''' </summary>
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub
End Module

Public Class TorleDorTests

    ''' <summary>
    ''' The direction has to be set before the click, because the click is what moves the bound
    ''' control.
    ''' </summary>
    Private Shared Sub Go(ByVal nav As NavigationButton, ByVal way As NavigationButton.Navigate)
        nav.Navigation = way
        nav.PerformClick()
    End Sub

    <Fact>
    Public Sub NavigationButtonMovesItsListSelectionWithWrapAround()
        ' The list starts with nothing selected (index -1). Next selects 0. Previous from 0 wraps
        ' to 2, and Next from 2 wraps to 0. Last gives 2, Previous gives 1 and First gives 0.
        Dim list As New ListBox
        list.Items.AddRange(New Object() {"a", "b", "c"})
        Dim nav As New NavigationButton With {.BoundedControl = list}
        Dim seen As New List(Of Integer)
        Using f As Form = Hosted(list, nav)
            For Each way As NavigationButton.Navigate In {NavigationButton.Navigate.NextItem, NavigationButton.Navigate.PreviousItem, _
                    NavigationButton.Navigate.NextItem, NavigationButton.Navigate.LastItem, NavigationButton.Navigate.PreviousItem, NavigationButton.Navigate.FirstItem}
                Go(nav, way)
                seen.Add(list.SelectedIndex)
            Next
        End Using
        Assert.Equal({0, 2, 0, 2, 1, 0}, seen)
    End Sub

    <Fact>
    Public Sub NavigationButtonWrapsComboBoxListViewAndDatePicker()
        Dim combo As New ComboBox
        combo.Items.AddRange(New Object() {"a", "b"})
        Dim view As New ListView
        view.Items.Add("a")
        view.Items.Add("b")
        Dim picker As New DateTimePicker With {.MinDate = #1/1/2020#, .MaxDate = #1/3/2020#, .Value = #1/1/2020#}
        Dim nav As New NavigationButton
        Using f As Form = Hosted(combo, view, picker, nav)
            ' No control is bound yet, so this click only has to return without throwing.
            Go(nav, NavigationButton.Navigate.NextItem)
            nav.BoundedControl = combo
            ' The combo has no selection and two items, so Previous wraps to the last index, 1.
            ' Next from 1 then wraps to 0.
            Go(nav, NavigationButton.Navigate.PreviousItem)
            Assert.Equal(1, combo.SelectedIndex)
            Go(nav, NavigationButton.Navigate.NextItem)
            Assert.Equal(0, combo.SelectedIndex)

            nav.BoundedControl = view
            ' With nothing selected, Next selects item 0. Last then gives 1, Next from 1 wraps to
            ' 0, and Previous from 0 wraps back to 1. Each check also requires exactly one
            ' selected item.
            Go(nav, NavigationButton.Navigate.NextItem)
            Assert.Equal({0}, view.SelectedIndices.Cast(Of Integer))
            Go(nav, NavigationButton.Navigate.LastItem)
            Go(nav, NavigationButton.Navigate.NextItem)
            Assert.Equal({0}, view.SelectedIndices.Cast(Of Integer))
            Go(nav, NavigationButton.Navigate.PreviousItem)
            Assert.Equal({1}, view.SelectedIndices.Cast(Of Integer))

            nav.BoundedControl = picker
            ' The picker's range is 1 to 3 January. Previous from the minimum wraps to the
            ' maximum. Then two Next clicks go 3 → 1 → 2.
            Go(nav, NavigationButton.Navigate.PreviousItem)
            Assert.Equal(#1/3/2020#, picker.Value)
            Go(nav, NavigationButton.Navigate.NextItem)
            Go(nav, NavigationButton.Navigate.NextItem)
            Assert.Equal(#1/2/2020#, picker.Value)
            ' Time of day counts. Noon on the 2nd plus a day is noon on the 3rd, which lies past
            ' the midnight maximum, so Next wraps to the exact minimum.
            picker.Value = #1/2/2020 12:00:00 PM#
            Go(nav, NavigationButton.Navigate.NextItem)
            Assert.Equal(#1/1/2020#, picker.Value)
            ' Noon on the 1st minus a day falls before the minimum, so the value wraps to the
            ' exact maximum, midnight on the 3rd.
            picker.Value = #1/1/2020 12:00:00 PM#
            Go(nav, NavigationButton.Navigate.PreviousItem)
            Assert.Equal(#1/3/2020#, picker.Value)
        End Using
    End Sub

    <Fact>
    Public Sub NavigationButtonRefusesOtherControlsAndKeepsItsBinding()
        Dim list As New ListBox
        Dim nav As New NavigationButton With {.BoundedControl = list}
        Dim titles As New List(Of String)
        ' Binding a TextBox opens a modal dialog that blocks the setter. This timer ticks inside
        ' that dialog's message loop, records the modal form's title and closes it. On the
        ' single-line If, both statements after Then run only for modal forms.
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If open.Modal Then titles.Add(open.Text) : open.Close()
                                    Next
                                End Sub
        answer.Start()
        nav.BoundedControl = New TextBox
        ' Disposed as soon as the setter returns, so that it can't close dialogs of later tests.
        answer.Dispose()
        Assert.Equal({"Navigation Button"}, titles)
        ' The refused control leaves the earlier binding in place.
        Assert.Same(list, nav.BoundedControl)
    End Sub

    ''' <summary>
    ''' Raises OnKeyPress once per character, in order, and keeps those the box did not mark
    ''' Handled. The characters are only offered, not typed, so each check sets Text and
    ''' SelectionStart itself to set up the case.
    ''' </summary>
    Private Shared Function Accepted(ByVal box As NumericTextBox, ByVal keys As String) As String
        Return String.Concat(keys.Where(Function(c)
                                            Dim e As New KeyPressEventArgs(c)
                                            Raise(box, "OnKeyPress", e)
                                            Return Not e.Handled
                                        End Function))
    End Function

    <Fact>
    Public Sub NumericTextBoxFiltersKeysAndGivesItsValues()
        Dim box As New NumericTextBox With {.AcceptsDecimal = True}
        ' With an empty box the digit, the point, backspace, Enter and Ctrl+V (code 22) are kept.
        ' The letter, the hyphen (hyphens are not accepted on this box) and the space are refused.
        Assert.Equal("5." & vbBack & vbCr & ChrW(22), Accepted(box, "5a.- " & vbBack & vbCr & ChrW(22)))
        box.Text = "2.5"
        ' The array literal is typed as Double, so IntegerValue is compared as 2.0. Text that
        ' doesn't parse yields zero from all three properties rather than an exception.
        Assert.Equal({2.0, 2.5, 2.5}, {box.IntegerValue, box.DoubleValue, box.DecimalValue})
        box.Text = "two"
        Assert.Equal({0.0, 0.0, 0.0}, {box.IntegerValue, box.DoubleValue, box.DecimalValue})
    End Sub

    <Fact>
    Public Sub NumericTextBoxLimitsPointsDecimalsAndSignsAndFormatsOnLeaving()
        Dim box As New NumericTextBox With {.AcceptsDecimal = True, .AcceptsHyphen = True, .NumDecimalPlaces = 2, .Text = "1.25"}
        Dim heard As New List(Of String)
        ' KeyPress subscribers hear every offered key, refused ones included, which is why the
        ' expected list at the end repeats each character offered.
        AddHandler box.KeyPress, Sub(sender, e) heard.Add(e.KeyChar)
        AddHandler box.Leave, Sub(sender, e) heard.Add(box.Text)
        ' With the caret at the end of "1.25", the 7 is refused because both decimal places are
        ' used. The point is refused because one is already there, and the hyphen because the
        ' caret is not at the start.
        box.SelectionStart = 4
        Assert.Equal("", Accepted(box, "7.-"))
        box.Text = "1.257"
        box.SelectionStart = 5
        Assert.Equal("", Accepted(box, "7"))
        box.Text = "1.25"
        ' The caret before the point inserts into the integer part, so the two-decimal limit
        ' doesn't apply and the 7 is accepted.
        box.SelectionStart = 0
        Assert.Equal("7", Accepted(box, "7"))
        box.Text = "1"
        box.SelectionStart = 1
        ' A hyphen is accepted only at position 0.
        Assert.Equal("", Accepted(box, "-"))
        box.SelectionStart = 0
        Assert.Equal("-", Accepted(box, "-"))
        box.AcceptsDecimal = False
        Assert.Equal("", Accepted(box, "."))

        ' Leaving the box reformats a number with DataFormat, so -3.5 becomes "-3.50". Text that
        ' is not a number is left as it is, and Leave is still raised for it.
        box.DataFormat = "0.00"
        box.Text = "-3.5"
        Raise(box, "OnLeave", EventArgs.Empty)
        Assert.Equal("-3.50", box.Text)
        box.Text = "x"
        Raise(box, "OnLeave", EventArgs.Empty)
        Assert.Equal("x", box.Text)
        Assert.Equal({"7", ".", "-", "7", "7", "-", "-", ".", "-3.50", "x"}, heard)
    End Sub

    <Fact>
    Public Sub AutoEntryComboBoxCompletesTypedTextFromItsItems()
        Dim combo As New AutoEntryComboBox
        combo.Items.AddRange(New Object() {"Banana", "Apple"})
        Using f As Form = Hosted(combo)
            ' Typing "Ap" completes to "Apple" and selects the added "ple" (start 2, length 3), so
            ' the next keystroke replaces the guess.
            combo.Text = "Ap"
            Raise(combo, "OnKeyUp", New KeyEventArgs(Keys.P))
            Assert.Equal("Apple", combo.Text)
            Assert.Equal({2, 3}, {combo.SelectionStart, combo.SelectionLength})

            combo.Text = "ba"
            ' A Backspace key-up doesn't complete, so "ba" stays even though "Banana" is an item.
            ' Text that matches no item stays unchanged.
            Raise(combo, "OnKeyUp", New KeyEventArgs(Keys.Back))
            Assert.Equal("ba", combo.Text)
            combo.Text = "x"
            Raise(combo, "OnKeyUp", New KeyEventArgs(Keys.X))
            Assert.Equal("x", combo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DividersKeepTheirFourPixelThickness()
        ' Each divider keeps its length but is forced to a thickness of 4 pixels, whatever height
        ' or width is asked for.
        Dim across As New HorizontalDivider With {.Size = New Size(50, 30)}
        Dim down As New VerticalDivider With {.Size = New Size(30, 50)}
        Assert.Equal(New Size(50, 4), across.Size)
        Assert.Equal(New Size(4, 50), down.Size)
        Assert.Equal(BorderStyle.Fixed3D, down.BorderStyle)
        Dim told As New List(Of Size)
        AddHandler across.SizeChanged, Sub(sender, e) told.Add(across.Size)
        AddHandler down.Resize, Sub(sender, e) told.Add(down.Size)
        across.Width = 60
        down.Height = 70
        ' Exactly one event per change is heard, and each size reported already has the thickness
        ' 4.
        Assert.Equal({New Size(60, 4), New Size(4, 70)}, told)
    End Sub

    <Fact>
    Public Sub IndentedTextBoxPassesTextColourMarginsAndKeysThrough()
        ' Colours are compared by Name because Color equality looks at more than the ARGB value.
        Dim box As New IndentedTextBox With {.TextBoxText = "hi", .ForeColor = Color.Red, .LeftMargin = 10, .TopMargin = 6}
        Dim got As New List(Of Object)
        AddHandler box.KeyDown, Sub(sender, e) got.AddRange({sender, e.KeyCode})
        AddHandler box.KeyPress, Sub(sender, e) got.AddRange({sender, e.KeyChar})
        Using f As Form = Hosted(box)
            box.BackColor = Color.Yellow
            Assert.Equal({"hi", Color.Red.Name, Color.Yellow.Name}, {box.TextBox.Text, box.TextBox.ForeColor.Name, box.TextBox.BackColor.Name})
            ' The inner TextBox sits at LeftMargin, TopMargin.
            Assert.Equal(New Point(10, 6), box.TextBox.Location)
            Raise(box.TextBox, "OnKeyDown", New KeyEventArgs(Keys.F2))
            Raise(box.TextBox, "OnKeyPress", New KeyPressEventArgs("q"c))
        End Using
        ' Key events raised on the inner TextBox reach the outer box's handlers with the inner
        ' TextBox as sender.
        Assert.Equal(New Object() {box.TextBox, Keys.F2, box.TextBox, "q"c}, got)
    End Sub

    ''' <summary>
    ''' Saves counts the calls to Update, which reflect how many times a reorder touched this
    ''' object.
    ''' </summary>
    Private Class Sortable
        Inherits SortableObject
        Public Saves As Integer

        ''' <summary>
        ''' Passes the items created earlier, before adding itself, so each new object follows those
        ''' already in the list: a, b, c, d get positions 0 to 3.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal list As List(Of Object))
            MyBase.New(name, list.ToArray)
            list.Add(Me)
        End Sub

        Public Overrides Sub Update()
            Saves += 1
        End Sub

        Public Sub Move(ByVal up As Boolean, ByVal list As List(Of Object))
            If up Then IncreasePosition(list.ToArray) Else DecreasePosition(list.ToArray)
        End Sub

        ''' <summary>
        ''' Passes Nothing through unchanged, so that the base can be checked with no list at all.
        ''' </summary>
        Public Shared Sub Removed(ByVal list As List(Of Object), ByVal position As Integer)
            ReorderPositions(If(list Is Nothing, Nothing, list.ToArray), position)
        End Sub
    End Class

    Private Shared Function Order(ByVal list As List(Of Object)) As String
        ' Lists the objects by position, each as its position followed by its name, e.g. "0a 1c 2b
        ' 3d".
        Return String.Join(" ", list.Cast(Of Sortable).OrderBy(Function(s) s.Position).Select(Function(s) s.Position & s.Name))
    End Function

    <Fact>
    Public Sub SortableObjectKeepsPositionsContiguousOnMovesAndRemoval()
        Dim list As New List(Of Object)
        For Each name As String In {"a", "b", "c", "d"}
            Dim s As New Sortable(name, list)
        Next
        Dim b As Sortable = list(1), c As Sortable = list(2)
        ' Raising b from 1 swaps it with c, its neighbour at 2. Both are updated once.
        b.Move(True, list)
        Assert.Equal("0a 1c 2b 3d", Order(list))
        Assert.Equal({1, 1}, {b.Saves, c.Saves})
        b.Move(False, list)
        Assert.Equal("0a 1b 2c 3d", Order(list))
        list.Remove(b)
        ' Once b at position 1 is removed, those after it close the gap: c goes from 2 to 1 and d
        ' from 3 to 2.
        Sortable.Removed(list, 1)
        Assert.Equal("0a 1c 2d", Order(list))
    End Sub

    <Fact>
    Public Sub SortableObjectStaysPutAtEitherEnd()
        Dim list As New List(Of Object)
        Dim first As New Sortable("a", list), last As New Sortable("b", list)
        ' Lowering the first item or raising the last changes nothing and updates neither. A
        ' Nothing list is accepted without error.
        first.Move(False, list)
        last.Move(True, list)
        Sortable.Removed(Nothing, 0)
        Assert.Equal("0a 1b", Order(list))
        Assert.Equal({0, 0}, {first.Saves, last.Saves})
    End Sub

    <Fact>
    Public Sub DateRangeContainsBothEndDaysButNotLaterThatDay()
        Dim range As New DateRange(#3/1/2024#, #3/5/2024#)
        ' Both end days count at midnight, but 1 PM on the end day does not, since the end is not
        ' stretched to the end of its day.
        Assert.Equal({True, True, False, False}, {range.Contains(#3/1/2024#), range.Contains(#3/5/2024#), _
                                                  range.Contains(#3/5/2024 1:00:00 PM#), range.Contains(#2/29/2024#)})
        ' A range whose start is after its end contains no day.
        Assert.False(New DateRange(#3/5/2024#, #3/1/2024#).Contains(#3/3/2024#))
    End Sub

    <Fact>
    Public Sub RandomCycleYieldsEachValueOncePerCycle()
        Dim cycle As New RandomCycle(1, 6)
        For round As Integer = 1 To 3
            ' Six draws per round must give each of 1 to 6 exactly once. Checking three rounds
            ' shows that each cycle starts afresh. ToList forces all six calls before the check.
            Dim values As List(Of Integer) = Enumerable.Range(1, 6).Select(Function(i) cycle.GetNext).ToList
            Assert.Equal({1, 2, 3, 4, 5, 6}, values.OrderBy(Function(v) v))
        Next
    End Sub

    <Fact>
    Public Sub ColoredPanelPaintsItsGradientOneOrTwoWays()
        Dim panel As New ColoredPanel With {.Size = New Size(20, 100), .StartColor = Color.Red, .EndColor = Color.Blue}
        Using bmp As Bitmap = Snapshot(panel)
            ' Rows 1 and 98 are read, one pixel in from each edge. The start colour is at the top
            ' and the end colour at the bottom.
            Assert.True(Near(Color.Red, bmp.GetPixel(10, 1)) And Near(Color.Blue, bmp.GetPixel(10, 98)))
        End Using
        panel.TwoWayBlend = True
        Using bmp As Bitmap = Snapshot(panel)
            ' A two-way blend runs start → end → start, so the end colour sits in the middle.
            Assert.True(Near(Color.Red, bmp.GetPixel(10, 1)) And Near(Color.Blue, bmp.GetPixel(10, 50)) And Near(Color.Red, bmp.GetPixel(10, 98)))
        End Using
        panel.TwoWayBlend = False
        panel.Blend = ColoredPanel.BlendDirection.Horizontal
        Using bmp As Bitmap = Snapshot(panel)
            Assert.True(Near(Color.Red, bmp.GetPixel(0, 50)) And Near(Color.Blue, bmp.GetPixel(19, 50)))
        End Using
    End Sub

    <Fact>
    Public Sub RoundedButtonPaintsARoundedGradient()
        ' Both gradient colours are red, so any painted pixel inside the shape should be red.
        Dim button As New RoundedButton With {.Size = New Size(64, 24), .ButtonText = "Go", .Radius = 6, .BackColorStart = Color.Red, .BackColorEnd = Color.Red}
        Using f As Form = Hosted(button)
            button.Refresh()
            Application.DoEvents()
            ' The 6-pixel radius cuts the corner (0,0) out of the region, while the centre and
            ' (12,0), past the curve on the top edge, stay inside.
            Assert.False(button.Region.IsVisible(0, 0))
            Assert.True(button.Region.IsVisible(32, 12) And button.Region.IsVisible(12, 0))
            Using screen As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(screen)
                ' Reads the real screen, so the form must be shown and painted. That is why
                ' Refresh and DoEvents come first. The colour read is passed as the failure
                ' message.
                g.CopyFromScreen(button.PointToScreen(New Point(50, 4)), Point.Empty, New Size(1, 1))
                Assert.True(Near(Color.Red, screen.GetPixel(0, 0)), screen.GetPixel(0, 0).ToString)
            End Using
            Using bmp As Bitmap = Snapshot(button)
                Assert.True(Near(Color.Red, bmp.GetPixel(50, 4)), bmp.GetPixel(50, 4).ToString)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ScriptureTabsSplitTheirScriptureAndAreFoundByName()
        Dim tab As New ScriptureTab With {.TabName = "John", .CorrectScripture = "For God  so", .BackColor = Color.Green}
        ' The scripture is split on single spaces, so the double space yields an empty word
        ' between "God" and "so".
        Assert.Equal({"For", "God", "", "so"}, tab.Answers)
        Dim tabs As New ScriptureTabControl With {.Size = New Size(200, 100)}
        tabs.TabPages.Add(New ScriptureTab With {.TabName = "Acts"})
        tabs.TabPages.Add(tab)
        ' The tab lookup is by TabName and is found by reflection. An unknown name gives Nothing.
        Dim find As Reflection.MethodInfo = GetType(ScriptureTabControl).GetMethod("GetTabPage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Assert.Same(tab, find.Invoke(tabs, New Object() {"John"}))
        Assert.Null(find.Invoke(tabs, New Object() {"Mark"}))
        Using f As Form = Hosted(tabs)
            tabs.SelectedTab = tab
            Using bmp As Bitmap = Snapshot(tab)
                Assert.Equal(Color.Green.ToArgb, bmp.GetPixel(tab.Width \ 2, tab.Height \ 2).ToArgb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub GradientProgressBarFillsItsShareWithAGradient()
        ' With no border and a width of 100, a progress value of 40 fills exactly columns 0 to 39.
        ' The gradient spans only that filled part, and the rest shows the white back colour.
        Dim bar As New GradientProgressBar With {.Size = New Size(100, 10), .BorderStyle = BorderStyle.None, .BackColor = Color.White, _
                                                 .BeginColor = Color.Red, .EndColor = Color.Blue, .ProgressValue = 40}
        Using bmp As Bitmap = Snapshot(bar)
            Assert.True(Near(Color.Red, bmp.GetPixel(0, 5)) And Near(Color.Blue, bmp.GetPixel(39, 5)))
            Assert.Equal({Color.White.ToArgb, Color.White.ToArgb}, {bmp.GetPixel(40, 5).ToArgb, bmp.GetPixel(99, 5).ToArgb})
        End Using
        ' At zero nothing is filled, so even column 0 is white.
        bar.ProgressValue = 0
        Using bmp As Bitmap = Snapshot(bar)
            Assert.Equal(Color.White.ToArgb, bmp.GetPixel(0, 5).ToArgb)
        End Using
    End Sub

End Class
