''' <summary>
''' A progress bar that fills ProgressValue percent (0 to 100) of its inner width, from the left,
''' with a horizontal gradient from BeginColor to EndColor; the rest shows BackColor.
''' </summary>
Public Class GradientProgressBar

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private m_BeginColor As Color = Color.White
    Private m_EndColor As Color = Color.Blue
    Private m_ProgressValue As Integer = 0

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property BeginColor() As Color
        Get
            Return m_BeginColor
        End Get
        Set(ByVal Value As Color)
            m_BeginColor = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property EndColor() As Color
        Get
            Return m_EndColor
        End Get
        Set(ByVal Value As Color)
            m_EndColor = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Behavior")> _
    Public Property ProgressValue() As Integer
        Get
            Return m_ProgressValue
        End Get
        Set(ByVal Value As Integer)
            m_ProgressValue = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The gradient runs across the filled part only, so its right edge is always EndColor:
        ' ProgressValue 25 on a client width of 400 fills columns 0 to 99. Nothing is filled at
        ' width 0, where a gradient brush cannot be made.
        Dim fillRect As New Rectangle(0, 0, ClientSize.Width * m_ProgressValue \ 100, ClientSize.Height)
        If fillRect.Width > 0 AndAlso fillRect.Height > 0 Then
            Dim fill As New System.Drawing.Drawing2D.LinearGradientBrush(fillRect, m_BeginColor, m_EndColor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(fill, fillRect)
            fill.Dispose()
        End If
    End Sub

End Class
