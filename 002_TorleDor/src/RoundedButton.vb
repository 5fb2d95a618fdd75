''' <summary>
''' Paints a button as a rounded rectangle with a diagonal two-colour gradient and centred text.
''' Each paint builds a path of four straight edges joined by quarter-circle arcs of the chosen
''' radius. That path becomes the control's Region, so both drawing and mouse hits are clipped to
''' the rounded shape. Setting the text, the radius or either gradient colour, and resizing, all
''' invalidate the control so the next paint rebuilds the shape.
''' </summary>
Public Class RoundedButton

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.MouseOverColor1 = System.Drawing.SystemColors.Control
        Me.MouseOverColor2 = System.Drawing.Color.WhiteSmoke
        ' A radius of 10 gives corner arcs drawn in 20 by 20 squares, since each arc's bounding
        ' box is twice the radius on a side.
        Me.rad = 10

    End Sub

    Private RegularColor1 As System.Drawing.Color
    Private RegularColor2 As System.Drawing.Color
    Private MouseOverColor1 As System.Drawing.Color
    Private MouseOverColor2 As System.Drawing.Color
    Private MouseDownColor1 As System.Drawing.Color
    Private MouseDownColor2 As System.Drawing.Color

    Private rad As Single
    Private strText As String

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property ButtonText() As String
        Get
            Return Me.strText
        End Get
        Set(ByVal Value As String)
            Me.strText = Value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property Radius() As Single
        Get
            Return Me.rad
        End Get
        Set(ByVal Value As Single)
            Me.rad = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The gradient start and end properties are kept in the two MouseOver colour fields because
    ''' those are the fields OnPaint reads.
    ''' </summary>
    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property BackColorStart() As System.Drawing.Color
        Get
            Return Me.MouseOverColor1
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.MouseOverColor1 = Value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Appearance")> _
    Public Property BackColorEnd() As System.Drawing.Color
        Get
            Return Me.MouseOverColor2
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.MouseOverColor2 = Value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim gp As System.Drawing.Drawing2D.GraphicsPath
        Dim sb As System.Drawing.Brush
        Dim sz As System.Drawing.Size
        Dim rect As System.Drawing.Rectangle
        Dim sX As Single
        Dim sY As Single
        Dim sbf As System.Drawing.SolidBrush = New SolidBrush(Me.ForeColor)

        rect = New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
        sb = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Me.MouseOverColor1, Me.MouseOverColor2, System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)

        gp = New System.Drawing.Drawing2D.GraphicsPath()

        ' The path runs clockwise from the top edge. With Width 100 and rad 10, the top line runs
        ' from x=10 to x=80, and the arc then fills x 80 to 100, starting at 270 degrees and
        ' sweeping 90 degrees down to the right side. The path joins each line's end to the next
        ' arc's start.
        gp.AddLine(rad, 0, Me.Width - (rad * 2), 0)
        gp.AddArc(Me.Width - (rad * 2), 0, rad * 2, rad * 2, 270, 90)

        gp.AddLine(Me.Width, rad, Me.Width, Me.Height - (rad * 2))
        gp.AddArc(Me.Width - (rad * 2), Me.Height - (rad * 2), rad * 2, rad * 2, 0, 90)

        gp.AddLine(Me.Width - (rad * 2), Me.Height, rad, Me.Height)
        gp.AddArc(0, Me.Height - (rad * 2), rad * 2, rad * 2, 90, 90)


        gp.AddLine(0, Me.Height - (rad * 2), 0, rad)
        gp.AddArc(0, 0, rad * 2, rad * 2, 180, 90)

        gp.CloseFigure()

        Dim rg As New System.Drawing.Region(gp)
        Dim oldRegion As System.Drawing.Region = Me.Region
        ' The new region is set before the old one is disposed, so the control never holds a
        ' disposed region.
        Me.Region = rg
        If Not oldRegion Is Nothing Then oldRegion.Dispose()
        gp.Dispose()

        sz = e.Graphics.MeasureString(strText, Me.Font).ToSize()
        sX = ((Me.Width / 2) - (sz.Width / 2))
        ' The text is centred from its measured size. In a 100 by 30 button with text measuring 40
        ' by 14, sX is 50 - 20 = 30 and sY is 15 - 7 - 0.15 = 7.85.
        sY = ((Me.Height / 2) - (sz.Height / 2) - 0.15)

        g.FillRectangle(sb, rect)
        g.DrawString(strText, Me.Font, sbf, sX, sY)
        sb.Dispose()
        sbf.Dispose()

    End Sub

    Private Sub RoundedButton_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Resizing changes every coordinate of the path, so the control is repainted to rebuild
        ' its shape.
        Me.Invalidate()
    End Sub

End Class
