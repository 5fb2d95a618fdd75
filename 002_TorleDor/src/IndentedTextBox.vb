''' <summary>
''' Wraps a text box inside a background panel and exposes the panel's dock padding as four margin
''' properties, so the inset around the text box is set from outside. Text, fore colour, focus and
''' clearing are passed to the inner text box. The panel's back colour is copied onto the text box
''' whenever it changes, so the two read as one surface. The inner box's KeyDown and KeyPress are
''' raised again as this control's own events, with the inner box as sender and the same event
''' arguments.
''' </summary>
Public Class IndentedTextBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Height = 20

    End Sub

    Private _TopMargin As Integer
    Private _BottomMargin As Integer
    Private _LeftMargin As Integer
    Private _RightMargin As Integer

    Public Event KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property TextBoxText() As String
        Get
            Return TextBox.Text
        End Get
        Set(ByVal Value As String)
            TextBox.Text = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return TextBox.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            TextBox.ForeColor = Value
        End Set
    End Property

    ''' <summary>
    ''' The margins have no storage of their own. Each one reads and writes one side of the panel's
    ''' DockPadding, so a value set directly on the panel shows up here too.
    ''' </summary>
    <System.ComponentModel.CategoryAttribute("Appearance")> _
   Public Property TopMargin() As Integer
        Get
            Return pnlBackground.DockPadding.Top
        End Get
        Set(ByVal Value As Integer)
            pnlBackground.DockPadding.Top = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property BottomMargin() As Integer
        Get
            Return pnlBackground.DockPadding.Bottom
        End Get
        Set(ByVal Value As Integer)
            pnlBackground.DockPadding.Bottom = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property LeftMargin() As Integer
        Get
            Return pnlBackground.DockPadding.Left
        End Get
        Set(ByVal Value As Integer)
            pnlBackground.DockPadding.Left = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property RightMargin() As Integer
        Get
            Return pnlBackground.DockPadding.Right
        End Get
        Set(ByVal Value As Integer)
            pnlBackground.DockPadding.Right = Value
        End Set
    End Property

    Public Function Focus() As Boolean
        ' Focus goes to the inner text box rather than to this container, so typing starts there;
        ' the returned value is the inner box's result.
        Return TextBox.Focus()
    End Function

    Public Sub Clear()
        TextBox.Clear()
    End Sub

    Private Sub pnlBackground_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBackground.BackColorChanged
        TextBox.BackColor = pnlBackground.BackColor
        ' Refresh repaints the text box at once, so the new colour shows without waiting for the
        ' next paint.
        TextBox.Refresh()
    End Sub

    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.Enter
        ' Selecting everything on entry means the first keystroke after tabbing in replaces the
        ' whole text.
        TextBox.SelectAll()
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
        RaiseEvent KeyDown(sender, e)
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        RaiseEvent KeyPress(sender, e)
    End Sub
End Class
