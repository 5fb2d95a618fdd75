' Panel that paints its whole background as a linear gradient between two colors in one of four
' directions. It can instead mirror the gradient, running start to end over the top half and back
' over the bottom half. Each appearance property stores its value and calls Invalidate, so any
' change triggers a repaint. OnPaint maps the panel's own direction enum to the GDI+ gradient
' mode, fills with new brushes and disposes them after use.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public Class ColoredPanel

    Public Sub New()
        MyBase.New()
        InitializeComponent()        
    End Sub

    ''' <summary>
    ''' Values correspond one to one with LinearGradientMode so OnPaint can translate them case by
    ''' case.
    ''' </summary>
    Public Enum BlendDirection
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
    End Enum

    Private m_StartColor As Color = Color.White
    Private m_EndColor As Color = Color.Blue
    Private m_BlendDirection As BlendDirection = ColoredPanel.BlendDirection.Vertical
    Private m_TwoWayBlend As Boolean = False

    <CategoryAttribute("Appearance")> _
    Public Property StartColor() As Color
        Get
            Return m_StartColor
        End Get
        Set(ByVal Value As Color)
            m_StartColor = Value
            Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance")> _
    Public Property EndColor() As Color
        Get
            Return m_EndColor
        End Get
        Set(ByVal Value As Color)
            m_EndColor = Value
            Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance")> _
    Public Property Blend() As BlendDirection
        Get
            Return m_BlendDirection
        End Get
        Set(ByVal Value As BlendDirection)
            m_BlendDirection = Value
            Invalidate()
        End Set
    End Property

    <CategoryAttribute("Appearance")> _
    Public Property TwoWayBlend() As Boolean
        Get
            Return m_TwoWayBlend
        End Get
        Set(ByVal Value As Boolean)
            m_TwoWayBlend = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim dir As LinearGradientMode
        Dim g As Graphics
        Dim fore As Brush, aft As Brush

        ' A value outside the four cases leaves dir at its default, which is
        ' LinearGradientMode.Horizontal.
        Select Case m_BlendDirection
            Case BlendDirection.Horizontal
                dir = LinearGradientMode.Horizontal
            Case BlendDirection.Vertical
                dir = LinearGradientMode.Vertical
            Case BlendDirection.ForwardDiagonal
                dir = LinearGradientMode.ForwardDiagonal
            Case BlendDirection.BackwardDiagonal
                dir = LinearGradientMode.BackwardDiagonal
        End Select

        g = e.Graphics

        If m_TwoWayBlend Then
            ' Each half is one pixel taller than half the height and the bottom one starts a pixel
            ' above the middle, so the halves overlap with no seam; e.g. Height 100 gives a top
            ' band of rows 0 to 50 and a bottom band of rows 49 to 99.
            Dim topRect As New Rectangle(0, 0, Width, CInt(Height / 2 + 1))
            Dim bottomRect As New Rectangle(0, CInt(Height / 2 - 1), Width, CInt(Height / 2 + 1))
            fore = New LinearGradientBrush(topRect, m_StartColor, m_EndColor, dir)
            ' The colors are swapped here so the second half blends from EndColor back to
            ' StartColor.
            aft = New LinearGradientBrush(bottomRect, m_EndColor, m_StartColor, dir)
            g.FillRectangle(fore, topRect)
            g.FillRectangle(aft, bottomRect)
            fore.Dispose()
            aft.Dispose()
        Else
            Dim fullRect As New Rectangle(0, 0, Width, Height)
            Dim fill As Brush = New LinearGradientBrush(fullRect, m_StartColor, m_EndColor, dir)
            g.FillRectangle(fill, fullRect)
            fill.Dispose()
        End If
    End Sub

End Class
