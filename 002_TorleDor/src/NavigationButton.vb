''' <summary>
''' A button that moves the selection of its bound control to the first, last, next or previous
''' entry, wrapping around at either end.
''' </summary>
Public Class NavigationButton

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Enum Navigate
        FirstItem
        LastItem
        NextItem
        PreviousItem
    End Enum

    Private Enum ControlType
        ComboBox
        ListBox
        ListView
        DateTimePicker
    End Enum

    ''' <summary>
    ''' This returns the container holding the button, not the control set through BoundedControl.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(True)> _
    Public ReadOnly Property BoundControl() As Windows.Forms.Control
        Get
            Return Me.Parent
        End Get
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property Navigation() As NavigationButton.Navigate
        Get
            Return p_Navigation
        End Get
        Set(ByVal Value As NavigationButton.Navigate)
            p_Navigation = Value
        End Set
    End Property

    ''' <summary>
    ''' Only these four exact types are accepted, because GetType Is ignores subclasses. A rejected
    ''' control shows a message and leaves the previous binding and type unchanged; Nothing clears
    ''' the binding, and the button then does nothing.
    ''' </summary>
    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property BoundedControl() As Windows.Forms.Control
        Get
            Return p_Control
        End Get
        Set(ByVal Value As Windows.Forms.Control)
            'if the type == desired control type then
            If Value Is Nothing Then
                p_Control = Nothing
            ElseIf Value.GetType Is GetType(System.Windows.Forms.ListBox) Then
                CurControlType = ControlType.ListBox
                p_Control = Value
            ElseIf Value.GetType Is GetType(System.Windows.Forms.ComboBox) Then
                CurControlType = ControlType.ComboBox
                p_Control = Value
            ElseIf Value.GetType Is GetType(System.Windows.Forms.ListView) Then
                CurControlType = ControlType.ListView
                p_Control = Value
            ElseIf Value.GetType Is GetType(System.Windows.Forms.DateTimePicker) Then
                CurControlType = ControlType.DateTimePicker
                p_Control = Value
            Else
                MessageBox.Show("Navigation Button cannot be bound to that type of control.", "Navigation Button", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Set
    End Property

    Private CurControlType As ControlType
    Private p_Navigation As NavigationButton.Navigate
    Private p_Control As System.Windows.Forms.Control
   
    Private Sub NavigationButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If p_Control Is Nothing Then Exit Sub
        Select Case p_Navigation
            Case Navigate.FirstItem : GoFirst()
            Case Navigate.LastItem : GoLast()
            Case Navigate.NextItem : GoNext()
            Case Navigate.PreviousItem : GoPrevious()
        End Select
    End Sub

    Private Sub GoFirst()
        Dim LV As System.Windows.Forms.ListView
        Dim lvi As System.Windows.Forms.ListViewItem

        Select Case CurControlType
            Case ControlType.ComboBox
                Dim CB As System.Windows.Forms.ComboBox = p_Control
                ' A non-zero count converts to True, so an empty list is left untouched.
                If CB.Items.Count Then CB.SelectedIndex = 0
            Case ControlType.ListBox
                Dim LB As System.Windows.Forms.ListBox = p_Control
                If LB.Items.Count Then LB.SelectedIndex = 0
            Case ControlType.ListView
                LV = p_Control
                If LV.Items.Count Then
                    ' All items are cleared first because a ListView may hold several selections;
                    ' afterwards only the target item is selected and scrolled into view.
                    For Each lvi In LV.Items
                        lvi.Selected = False
                    Next
                    lvi = LV.Items(0)
                    lvi.Selected = True
                    lvi.EnsureVisible()
                End If
            Case ControlType.DateTimePicker
                Dim DP As System.Windows.Forms.DateTimePicker = p_Control
                ' For a date picker, first and last mean the picker's own MinDate and MaxDate
                ' limits.
                DP.Value = DP.MinDate
        End Select
    End Sub

    Private Sub GoLast()
        Dim LV As System.Windows.Forms.ListView
        Dim lvi As System.Windows.Forms.ListViewItem

        Select Case CurControlType
            Case ControlType.ComboBox
                Dim CB As System.Windows.Forms.ComboBox = p_Control
                If CB.Items.Count Then CB.SelectedIndex = CB.Items.Count - 1
            Case ControlType.ListBox
                Dim LB As System.Windows.Forms.ListBox = p_Control
                If LB.Items.Count Then LB.SelectedIndex = LB.Items.Count - 1
            Case ControlType.ListView
                LV = p_Control
                If LV.Items.Count Then
                    For Each lvi In LV.Items
                        lvi.Selected = False
                    Next
                    lvi = LV.Items(LV.Items.Count - 1)
                    lvi.Selected = True
                    lvi.EnsureVisible()
                End If
            Case ControlType.DateTimePicker
                Dim DP As System.Windows.Forms.DateTimePicker = p_Control
                DP.Value = DP.MaxDate
        End Select
    End Sub

    Private Sub GoNext()
        'Sub takes care of moving the control it is bound to to the next record or row
        Dim LV As System.Windows.Forms.ListView
        Dim lvi As System.Windows.Forms.ListViewItem
        Dim SelIndex As Integer

        Select Case CurControlType
            Case ControlType.ComboBox
                Dim CB As System.Windows.Forms.ComboBox = p_Control
                If CB.Items.Count Then
                    ' Stepping past the last item wraps to the first. With nothing selected,
                    ' SelectedIndex is -1, so adding 1 selects item 0.
                    If CB.SelectedIndex = CB.Items.Count - 1 Then
                        CB.SelectedIndex = 0
                    Else
                        CB.SelectedIndex += 1
                    End If
                End If
            Case ControlType.ListBox
                Dim LB As System.Windows.Forms.ListBox = p_Control
                If LB.Items.Count Then
                    If LB.SelectedIndex = LB.Items.Count - 1 Then
                        LB.SelectedIndex = 0
                    Else
                        LB.SelectedIndex += 1
                    End If
                End If
            Case ControlType.ListView
                LV = p_Control
                If LV.Items.Count Then
                    'It is possible to have more than on item selected
                    'However, we will assume that we will only do the first one
                    ' With nothing selected, SelIndex stays -1, so the first item is selected.
                    SelIndex = -1
                    If LV.SelectedItems.Count Then SelIndex = LV.SelectedItems.Item(0).Index
                    ' The selection is cleared before the neighbour is selected, so exactly one
                    ' item stays selected.
                    LV.SelectedItems.Clear()
                    If SelIndex = LV.Items.Count - 1 Then
                        lvi = LV.Items(0)
                        lvi.Selected = True
                        lvi.EnsureVisible()
                    Else
                        lvi = LV.Items(SelIndex + 1)
                        lvi.Selected = True
                        lvi.EnsureVisible()
                    End If
                End If
            Case ControlType.DateTimePicker
                Dim DP As System.Windows.Forms.DateTimePicker = p_Control
                ' Steps one day at a time and wraps to MinDate when a day's step would pass MaxDate;
                ' AddDays keeps the time of day.
                If DP.Value.AddDays(1) > DP.MaxDate Then
                    DP.Value = DP.MinDate
                Else
                    DP.Value = DP.Value.AddDays(1)
                End If
        End Select
    End Sub

    Private Sub GoPrevious()
        'Sub takes care of moving the control it is bound to to the last record or row
        Dim LV As System.Windows.Forms.ListView
        Dim lvi As System.Windows.Forms.ListViewItem
        Dim SelIndex As Integer

        Select Case CurControlType
            Case ControlType.ComboBox
                Dim CB As System.Windows.Forms.ComboBox = p_Control
                If CB.Items.Count Then
                    ' The test is <= 0 so that -1, meaning nothing selected, also wraps and
                    ' selects the last item.
                    If CB.SelectedIndex <= 0 Then
                        CB.SelectedIndex = CB.Items.Count - 1
                    Else
                        CB.SelectedIndex -= 1
                    End If
                End If
            Case ControlType.ListBox
                Dim LB As System.Windows.Forms.ListBox = p_Control
                If LB.Items.Count Then
                    If LB.SelectedIndex <= 0 Then
                        LB.SelectedIndex = LB.Items.Count - 1
                    Else
                        LB.SelectedIndex -= 1
                    End If
                End If
            Case ControlType.ListView
                LV = p_Control
                If LV.Items.Count Then
                    'It is possible to have more than on item selected
                    'However, we will assume that we will only do the first one
                    ' With nothing selected, SelIndex stays 0, so the last item is selected.
                    SelIndex = 0
                    If LV.SelectedItems.Count Then SelIndex = LV.SelectedItems.Item(0).Index
                    LV.SelectedItems.Clear()
                    ' Stepping back from the first item wraps to the last.
                    If SelIndex = 0 Then
                        lvi = LV.Items(LV.Items.Count - 1)
                        lvi.Selected = True
                        lvi.EnsureVisible()
                    Else
                        lvi = LV.Items(SelIndex - 1)
                        lvi.Selected = True
                        lvi.EnsureVisible()
                    End If
                End If
            Case ControlType.DateTimePicker
                Dim DP As System.Windows.Forms.DateTimePicker = p_Control
                ' Wraps to MaxDate when a day's step would pass MinDate, mirroring GoNext.
                If DP.Value.AddDays(-1) < DP.MinDate Then
                    DP.Value = DP.MaxDate
                Else
                    DP.Value = DP.Value.AddDays(-1)
                End If
        End Select
    End Sub

End Class
