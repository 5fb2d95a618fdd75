''' <summary>
''' A TextBox that filters typed characters down to digits, an optional minus sign and an optional
''' single decimal point, and reformats its text on leaving.
''' </summary>
Public Class NumericTextBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private _DataFormat As String = ""

    Private _AcceptsDecimal As Boolean = False
    Private _AcceptsHyphen As Boolean = False
    Private _NumDecimalPlaces As Integer

    ''' <summary>
    ''' Empty or unparsable text gives 0 rather than an exception, so 0 cannot tell an empty box
    ''' from a typed zero. CInt rounds half to even: "2.5" gives 2, "3.5" gives 4.
    ''' </summary>
    Public ReadOnly Property IntegerValue() As Integer
        Get
            Dim iRetVal As Integer
            Try
                iRetVal = CInt(Text)
            Catch ex As Exception
                iRetVal = 0
            End Try
            Return iRetVal
        End Get
    End Property

    Public ReadOnly Property DoubleValue() As Double
        Get
            Dim dblRetVal As Double
            Try
                dblRetVal = CDbl(Text)
            Catch ex As Exception
                dblRetVal = 0.0
            End Try
            Return dblRetVal
        End Get
    End Property

    Public ReadOnly Property DecimalValue() As Decimal
        Get
            Dim decRetVal As Decimal
            Try
                decRetVal = CDec(Text)
            Catch ex As Exception
                decRetVal = 0.0
            End Try
            Return decRetVal
        End Get
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property AcceptsDecimal() As Boolean
        Get
            Return _AcceptsDecimal
        End Get
        Set(ByVal Value As Boolean)
            _AcceptsDecimal = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property NumDecimalPlaces() As Integer
        Get
            Return _NumDecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            _NumDecimalPlaces = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property AcceptsHyphen() As Boolean
        Get
            Return _AcceptsHyphen
        End Get
        Set(ByVal Value As Boolean)
            _AcceptsHyphen = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property DataFormat() As String
        Get
            Return _DataFormat
        End Get
        Set(ByVal Value As String)
            _DataFormat = Value
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Asc_KeyChar As Integer

        Asc_KeyChar = Asc(e.KeyChar)

        Select Case Asc_KeyChar
            ' A digit is blocked only when the caret is after the point and the decimals are full.
            ' With NumDecimalPlaces 2 and text "1.25", a digit at the end is refused but one
            ' before the point is accepted.
            Case 48 To 57
                'Numbers are always allowed
                If Me.SelectionStart > Me.Text.IndexOf(".") AndAlso MaxDecimalPlacesReached() Then e.Handled = True Else e.Handled = False
            ' The minus sign is accepted only at the first position, and only once.
            Case 45 'Check for minus sign by itself
                If _AcceptsHyphen AndAlso Me.SelectionStart = 0 AndAlso Me.Text.IndexOf("-", Me.SelectionLength) = -1 AndAlso Not MaxDecimalPlacesReached() Then e.Handled = False Else e.Handled = True
            Case 1, 3, 8, 13, 22, 24   'Backspace, Enter and Ctrl+A, C, V, X are allowed
                e.Handled = False
            Case 46 'Check for decimal point
                If _AcceptsDecimal Then
                    ' A second decimal point is always refused.
                    If Me.Text.IndexOf(".") <> -1 OrElse Me.Text = " " Then
                        e.Handled = True
                    Else
                        e.Handled = False
                    End If
                Else
                    e.Handled = True
                End If
            ' Only keystrokes are filtered; text assigned through the Text property or pasted never
            ' passes through here.
            Case Else
                'Do not handle all other characters
                e.Handled = True
        End Select
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>
    ''' The sign is kept, so "-12.5" is shown as a formatted -12.5. Text that fails to parse is left
    ''' as typed.
    ''' </summary>
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)

        If (_DataFormat <> "") And (Me.Text <> "") Then
            Try
                Me.Text = Format(CDbl(Me.Text), _DataFormat)
            Catch
            End Try
        End If
        MyBase.OnLeave(e)

    End Sub

    ''' <summary>
    ''' Counts the characters after the point and returns True when that count is at least
    ''' NumDecimalPlaces: "3.14" gives 2. Without a point it returns False.
    ''' </summary>
    Private Function MaxDecimalPlacesReached() As Boolean

        If Me.Text.IndexOf(".") <> -1 Then
            Dim DecimalPlaces As Integer = Me.Text.Length - (Me.Text.IndexOf(".") + 1)
            MaxDecimalPlacesReached = (DecimalPlaces >= _NumDecimalPlaces)
        Else
            'No decimal point...if we are here then decimal is allowed
        End If


    End Function
End Class
