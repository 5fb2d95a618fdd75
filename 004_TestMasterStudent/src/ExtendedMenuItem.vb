' A Windows Forms MenuItem that measures and paints itself: gradient background, image sidebar,
' highlight, image with an optional drop shadow, caption and shortcut. OnDrawItem first stores the
' item, image, background and text rectangles in fields and mirrors them for right-to-left menus.
' It then calls the Draw helpers, which all read those fields, so the helpers only draw correctly
' after OnDrawItem has set them. Colours live in a nested MenuItemColors object that tells the
' designer's change service when edited; its converter shows it in the Properties window as one
' expandable entry. An attached DataRow can supply the caption.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.ComponentModel

Public Class ExtendedMenuItem
    Inherits System.Windows.Forms.MenuItem

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The row this item stands for. It is read and written only through DatabaseRow.
    ''' </summary>
    Private CurDatabaseRow As DataRow

#Region "Windows Declarations"

    ''' <summary>
    ''' Called only from IsXPThemed, which checks the OS version first, so this is reached only on
    ''' version 5.1 or later.
    ''' </summary>
    <DllImport("uxtheme.dll", EntryPoint:="IsAppThemed", CallingConvention:=CallingConvention.Cdecl)> _
    Private Shared Function IsAppThemed() As Boolean
        ' Ignore the warning, this function gets used in the property definition below
    End Function

    <DllImport("user32.dll", EntryPoint:="GetSysColor", CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function GetSysColor(ByVal index As Integer) As Integer
    End Function

    ''' <summary>
    ''' Index passed to GetSysColor in DrawMenuBar. The returned colour value is turned into a Color
    ''' with ColorTranslator.FromOle.
    ''' </summary>
    Private Const COLOR_MENUBAR As Int32 = 30
#End Region

#Region "Locally Declared Member Variables"

    ' Image And List members
    Dim m_Image As Image = Nothing
    ''' <summary>
    ''' Created with Me as owner, so its setters can reach this item's designer services through
    ''' GetService.
    ''' </summary>
    Dim m_ItemColors As MenuItemColors = New MenuItemColors(Me)
    Dim m_Font As Font = SystemInformation.MenuFont
    Dim m_HiliteStyle As HiliteStyles = HiliteStyles.Flat
    Dim m_ImageIndex As Integer = -1
    Dim m_Imagelist As ImageList = Nothing
    ''' <summary>
    ''' Shadow silhouette cached by DrawImage. The Image, ImageList and ImageIndex setters each
    ''' dispose and clear it, so it is rebuilt from the new picture.
    ''' </summary>
    Dim m_ShadowImage As Image

    ' Normaly cached workarea dimensions
    Dim m_IsXPThemed As Boolean = IsXPThemed
    ''' <summary>
    ''' These four rectangles are recomputed by OnDrawItem on every paint and then read by the Draw
    ''' helpers.
    ''' </summary>
    Dim m_ItemRect As Rectangle
    Dim m_ImageRect As Rectangle
    Dim m_BackRect As Rectangle
    Dim m_TextRect As Rectangle

#End Region

    ' Basic enum for hilite style
    Public Enum HiliteStyles
        Flat
        Shadow
        Box
    End Enum

#Region "Constructor"

    ' Just some standard constructors to mimic the regular MenuItem
    Public Sub New()
        ' InitializeComponent turns on OwnerDraw, which makes Windows Forms call OnMeasureItem and
        ' OnDrawItem for this item.
        MyBase.New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The row must have a TestName column. A Nothing row throws NullReferenceException when Text
    ''' is read from it.
    ''' </summary>
    Public Sub New(ByVal CurDatabaseRow As DataRow)
        MyBase.New()

        Me.DatabaseRow = CurDatabaseRow

        Text = CurDatabaseRow("TestName").ToString

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OwnerDraw = True
    End Sub

#End Region

    Public Property DatabaseRow() As DataRow
        Get
            Return CurDatabaseRow
        End Get
        Set(ByVal value As DataRow)
            CurDatabaseRow = value
        End Set
    End Property

    Public Sub New(ByVal caption As String)
        ' Chains to the caption-and-image constructor with no image.
        MyClass.New(caption, Nothing)
    End Sub

    Public Sub New(ByVal caption As String, ByVal image As Image)
        MyBase.New()
        m_Image = image
        Text = caption
    End Sub

#Region "Imagelist Properties"

    <Category("Appearance"), DefaultValue(GetType(Image), Nothing)> Property Image() As Image
        Get
            ' Get the image from the imagelist if present
            If Not IsNothing(m_Imagelist) Then
                ' An ImageList with a non-negative index wins over m_Image. For example,
                ' ImageIndex 2 returns the list's third image, while index -1 falls back to
                ' m_Image. An index past the list's count throws from Images.
                If m_ImageIndex > -1 Then Return m_Imagelist.Images(m_ImageIndex)
            End If

            ' Default to image if no imagelist is set
            Return m_Image
        End Get
        Set(ByVal Value As Image)
            m_Image = Value
            ' The shadow of the old image is dropped, to be made again from the new one.
            If Not IsNothing(m_ShadowImage) Then m_ShadowImage.Dispose() : m_ShadowImage = Nothing
        End Set
    End Property

    <Category("Appearance"), DefaultValue(GetType(ImageList), Nothing)> Overloads Property ImageList() As ImageList
        Get
            Return m_Imagelist
        End Get
        Set(ByVal Value As ImageList)
            m_Imagelist = Value
            If Not IsNothing(m_ShadowImage) Then m_ShadowImage.Dispose() : m_ShadowImage = Nothing
        End Set
    End Property

    <Category("Appearance"), DefaultValue(-1), TypeConverter(GetType(ImageIndexConverter)), Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", "System.Drawing.Design.UITypeEditor")> Overloads Property ImageIndex() As Integer
        Get
            ' Reading this with no ImageList writes -1 into m_ImageIndex. An index assigned before
            ' the list is therefore lost if it is read in between.
            If m_Imagelist Is Nothing Then m_ImageIndex = -1
            Return m_ImageIndex
        End Get
        Set(ByVal Value As Integer)
            m_ImageIndex = Value
            If Not IsNothing(m_ShadowImage) Then m_ShadowImage.Dispose() : m_ShadowImage = Nothing
        End Set
    End Property

#End Region

#Region "Basic Appearance Properties"

    <Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Property ItemColors() As MenuItemColors
        Get
            Return m_ItemColors
        End Get
        Set(ByVal Value As MenuItemColors)
            m_ItemColors = Value
        End Set
    End Property

    <Description("The Font that displays in this MenuItem."), Category("Appearance")> Property Font() As Font
        Get
            Return m_Font
        End Get
        Set(ByVal Value As Font)
            ' Assigning the same font does nothing. Assigning Nothing fails Equals and restores
            ' the system menu font.
            If Not m_Font.Equals(Value) Then
                If IsNothing(Value) Then
                    ResetFont()
                Else
                    m_Font = Value
                End If
            End If
        End Set
    End Property

    ' Tells the designer whether the font differs from the default
    Private Function ShouldSerializeFont() As Boolean
        ' The designer finds ShouldSerializeFont and ResetFont by their names. Only a font that
        ' differs from SystemInformation.MenuFont is written to generated code.
        Return Not m_Font.Equals(SystemInformation.MenuFont)
    End Function

    ' Restores the default menu font
    Private Sub ResetFont()
        m_Font = SystemInformation.MenuFont
    End Sub

    ' Change hilite style here
    <Category("Behavior"), DefaultValue(GetType(HiliteStyles), "Flat")> Public Property HiliteStyle() As HiliteStyles
        Get
            Return m_HiliteStyle
        End Get
        Set(ByVal Value As HiliteStyles)
            m_HiliteStyle = Value
        End Set
    End Property

#End Region

#Region "Helper Properties"

    ' Check for theming in XP/2003 and later
    Private ReadOnly Property IsXPThemed() As Boolean
        Get
            ' Version 5.0 returns False without touching uxtheme. Version 5.1 or 6.1 asks
            ' IsAppThemed.
            If (Environment.OSVersion.Version.Major = 5 And Environment.OSVersion.Version.Minor >= 1) Or Environment.OSVersion.Version.Major > 5 Then
                Return IsAppThemed()
            Else
                Return False
            End If
        End Get
    End Property

    ' Check for RightToLeft graphics
    Private ReadOnly Property RTLMenu() As Boolean
        Get
            ' Returns true if RightToLeft is set
            If IsNothing(GetContextMenu) Then
                ' With no context menu, the main menu's RightToLeft is used. CBool turns No (0)
                ' into False, and both Yes and Inherit into True.
                Return CBool(GetMainMenu.RightToLeft)
            Else
                Return CBool(GetContextMenu.RightToLeft)
            End If
        End Get
    End Property

#End Region

#Region "Overridden Methods"

    Protected Overloads Overrides Sub OnMeasureItem(ByVal e As MeasureItemEventArgs)

        Dim str As String
        Dim sf As StringFormat
        Dim key As Keys
        Dim rt As SizeF

        str = Me.Text
        ' With a shortcut set and shown, two spaces and its converter name, such as "Ctrl+S", are
        ' measured with the caption.
        If ShowShortcut AndAlso Me.Shortcut <> 0 Then
            key = CType(Me.Shortcut, Keys)
            str &= "  " & TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(key)
        End If

        sf = New StringFormat(StringFormatFlags.DisplayFormatControl)
        sf.HotkeyPrefix = HotkeyPrefix.Show

        ' strings with '&' set the width correctly, so never need to recompute
        rt = e.Graphics.MeasureString(str, m_Font, New SizeF, sf)
        sf.Dispose()
        e.ItemWidth = CInt(rt.Width)


        ' Change height and width for separator and standard item
        If Me.Text = "-" Then
            e.ItemHeight = 3
        Else
            ' Popup items get a fixed height of 22 and 44 extra pixels for the image column and
            ' margins, so text measuring 80 gives 124. Main menu items keep the measured width and
            ' the default height.
            If Not TypeOf Parent Is MainMenu Then
                e.ItemHeight = 22
                e.ItemWidth += 44
            End If
        End If


    End Sub

    Protected Overloads Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        ' Grab the item rectangle
        m_ItemRect = e.Bounds

        ' Default image rect
        m_ImageRect = New Rectangle(e.Bounds.Location, New Size(24, e.Bounds.Height))
        m_BackRect = New Rectangle(e.Bounds.Left + 24, e.Bounds.Top, e.Bounds.Width - 24, e.Bounds.Height)
        m_TextRect = New Rectangle(e.Bounds.Left + 34, e.Bounds.Top, e.Bounds.Width - 52, e.Bounds.Height)

        ' Check and flip for RightToLeft
        If RTLMenu Then
            ' Mirrors the layout. With the same 150-wide bounds: image 126–150, background 0–126,
            ' text 20–118.
            m_ImageRect.Offset(e.Bounds.Width - 24, 0)
            m_BackRect.Offset(-24, 0)
            m_TextRect.Offset(-14, 0)
        End If

        ' We have two different layouts for mainmenu vs popups.
        ' Separators
        If Me.Text = "-" Then

            DrawSideBar(e.Graphics)
            DrawBackground(e.Graphics)
            DrawSeparator(e.Graphics)

        Else

            ' Popup items
            If Not TypeOf Parent Is MainMenu Then

                DrawSideBar(e.Graphics)
                DrawBackground(e.Graphics)
                If CBool(e.State And DrawItemState.Selected) Then DrawHilite(e.Graphics)
                ' The shadowed image is used only when the item is selected and the style is
                ' Shadow.
                DrawImage(e.Graphics, CBool(e.State And DrawItemState.Selected) And m_HiliteStyle = HiliteStyles.Shadow)
                ' The hotkey underline is hidden when the state carries NoAccelerator.
                DrawText(e.Graphics, Not CBool(e.State And DrawItemState.NoAccelerator))

            Else
                ' MainMenu items
                m_TextRect = e.Bounds

                DrawMenuBar(e.Graphics)
                ' Hilite when selected or just dropped
                If CBool(e.State And DrawItemState.Selected) OrElse CBool(e.State And DrawItemState.HotLight) Then DrawHilite(e.Graphics)
                DrawText(e.Graphics, Not CBool(e.State And DrawItemState.NoAccelerator))

            End If
        End If

    End Sub

#End Region

    ' Menu Bar items
    Public Sub DrawMenuBar(ByVal g As Graphics)
        Dim bg As New SolidBrush(SystemColors.Menu)

        ' Get the MenuBar color... For some reason it is different than any other color
        If m_IsXPThemed Then
            ' When the app is themed, the menu bar colour comes from GetSysColor. Otherwise
            ' SystemColors.Menu is used.
            bg.Color = ColorTranslator.FromOle(GetSysColor(COLOR_MENUBAR))
        End If
        g.FillRectangle(bg, m_ItemRect)

        bg.Dispose()
    End Sub

#Region "DrawSeparator"

    Public Sub DrawSeparator(ByVal g As Graphics)

        Dim pen As New Pen(m_ItemColors.ForeColor)

        ' The line sits one pixel below the top and runs from the text's left edge to the
        ' background's right edge minus one. For 150-wide bounds that is x 34 to 149. Right to
        ' left, the ends move 20 and 10 pixels further left.
        Dim left As New Point(m_TextRect.Left, m_TextRect.Top + 1)
        Dim right As New Point(m_BackRect.Right - 1, m_BackRect.Top + 1)

        If RTLMenu Then
            left.Offset(-20, 0)
            right.Offset(-10, 0)
        End If

        g.DrawLine(pen, left, right)

        pen.Dispose()
    End Sub

#End Region

#Region "DrawSidebar"

    Public Sub DrawSideBar(ByVal g As Graphics)
        Dim bg As New SolidBrush(m_ItemColors.ImageBarColor)
        g.FillRectangle(bg, m_ImageRect)
        bg.Dispose()
    End Sub

#End Region

#Region "DrawBackground"

    Public Sub DrawBackground(ByVal g As Graphics)

        Dim brush As Brush

        ' Paint background with specified gradient
        If RTLMenu Then
            ' Start and end colours are swapped, so the start colour stays next to the image
            ' column on whichever side it is.
            brush = New LinearGradientBrush(m_BackRect, m_ItemColors.GradientEndColor, m_ItemColors.GradientStartColor, LinearGradientMode.Horizontal)
        Else
            brush = New LinearGradientBrush(m_BackRect, m_ItemColors.GradientStartColor, m_ItemColors.GradientEndColor, LinearGradientMode.Horizontal)
        End If


        g.FillRectangle(brush, m_BackRect)

        brush.Dispose()
    End Sub

#End Region

#Region "DrawHilite"

    Public Sub DrawHilite(ByVal g As Graphics)
        Dim brush As New SolidBrush(m_ItemColors.HiliteColor)
        Dim rect As Rectangle = m_ItemRect

        ' Box style on popups leaves the 24-pixel image column out of the highlight and gives it
        ' its own bevel. Left to right, the box is moved right by 24. Right to left, it keeps its
        ' x, so the excluded column is on the right.
        If m_HiliteStyle = HiliteStyles.Box AndAlso _
          Not TypeOf Parent Is MainMenu Then
            ' Shorten box
            rect.Width -= 24

            ' Offset box for LTR
            If Not RTLMenu Then
                rect.Offset(24, 0)
            End If

            ' Draw the box for the image
            BoxImage(g)
        End If

        ' Fill the hilite area
        g.FillRectangle(brush, rect)

        ' Draw the border for the menu item
        Dim pen As New Pen(m_ItemColors.HiliteBorderColor)

        ' Compensate for last pixel
        rect.Width -= 1
        ' DrawRectangle covers width plus one pixel. After shrinking, a 150-wide item gets a
        ' border spanning x 0 to 149, inside the item.
        rect.Height -= 1
        g.DrawRectangle(pen, rect)

        brush.Dispose()
        pen.Dispose()
    End Sub

#End Region

#Region "BoxImage"

    Public Sub BoxImage(ByVal g As Graphics)
        ' Items without an image get no bevel.
        If Image Is Nothing Then Exit Sub

        Dim pen As New Pen(ControlPaint.LightLight(m_ItemColors.ImageBarColor))
        Dim rect As Rectangle = m_ImageRect

        ' For an image column at 0,0 with width 24, this gives 1,1 with width 22.
        rect.Inflate(-1, -1) ' Shrink by one pixel all around for starting rect

        g.DrawRectangle(pen, rect)

        ' The dark right and bottom lines are drawn over the light rectangle, so the image column
        ' looks raised.
        pen.Color = ControlPaint.Dark(m_ItemColors.ImageBarColor)
        g.DrawLine(pen, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom)

        g.DrawLine(pen, rect.Left, rect.Bottom, rect.Right - 1, rect.Bottom)

        pen.Dispose()
    End Sub

#End Region

#Region "DrawText"

    Public Overloads Sub DrawText(ByVal g As Graphics, ByVal ShowHotKey As Boolean)

        Dim brush As New SolidBrush(m_ItemColors.ForeColor)

        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Near
        If ShowHotKey Then
            sf.HotkeyPrefix = HotkeyPrefix.Show
        Else
            sf.HotkeyPrefix = HotkeyPrefix.Hide
        End If

        Dim shortcut_text As String
        If Me.ShowShortcut AndAlso Me.Shortcut <> 0 Then
            Dim k As Keys = DirectCast(Me.Shortcut, Keys)
            shortcut_text = TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(k)
        Else
            shortcut_text = ""
        End If

        If RTLMenu Then sf.FormatFlags = StringFormatFlags.DirectionRightToLeft

        If TypeOf Parent Is MainMenu Then
            ' Main menu captions are centred. The shortcut pass below still switches to Far.
            sf.Alignment = StringAlignment.Center
        End If

        ' Caption and shortcut share the text rectangle. The caption is Near (Center on the main
        ' menu), and the shortcut is then drawn Far, which is the left side when the right-to-left
        ' flag is set. An empty shortcut draws nothing. Disabled items pass the gradient end
        ' colour to DrawStringDisabled.
        If Enabled Then

            g.DrawString(Me.Text, m_Font, brush, m_TextRect, sf)

            sf.Alignment = StringAlignment.Far
            g.DrawString(shortcut_text, m_Font, brush, m_TextRect, sf)
        Else

            ControlPaint.DrawStringDisabled(g, Me.Text, m_Font, m_ItemColors.GradientEndColor, _
                 m_TextRect, sf)
            sf.Alignment = StringAlignment.Far
            ControlPaint.DrawStringDisabled(g, shortcut_text, m_Font, m_ItemColors.GradientEndColor, _
                 m_TextRect, sf)

        End If

        brush.Dispose()
        sf.Dispose()
    End Sub

#End Region

#Region "DrawImages"

    Public Overloads Sub DrawImage(ByVal g As Graphics, ByVal Shadow As Boolean)
        If Image Is Nothing Then Exit Sub
        Dim rect As Rectangle = m_ImageRect

        ' Compensate for borders (4 pix on all sides)
        rect.Inflate(-4, -4)

        If Shadow Then

            ' Create shadow image if it is not there yet
            If m_ShadowImage Is Nothing Then
                ' Cache the image, it is transparent
                Using NewShadow As Bitmap = CreateShadowImage(Image)
                    ' The Using block disposes the bitmap from CreateShadowImage. Only this copy
                    ' is kept in the cache.
                    m_ShadowImage = New Bitmap(NewShadow)
                End Using
            End If

            ' Draw the dropshadow offset by one pixel in both directions
            rect.Offset(1, 1)
            ' With the sample rectangle, the shadow is drawn at 5,5 and the image below at 3,3, so
            ' the shadow shows one pixel past the right and bottom edges.
            g.DrawImage(m_ShadowImage, rect)
            ' Now draw the original, covering the shadow, except for the offset in two sides
            rect.Offset(-2, -2)

        End If

        g.DrawImage(Image, rect)

    End Sub

#End Region

#Region "CreateShadowImage"

    Public Function CreateShadowImage(ByVal bmp As Image) As Bitmap
        ' The source is scaled to 16 by 16 whatever its size, which matches the 0 to 15 loops.
        Dim newImage As New Bitmap(bmp, 16, 16)
        Dim i As Integer
        Dim j As Integer

        ' Make the background in the hilite color so it does create a seethrough shadow
        Dim SolidBackground As Color = ControlPaint.Dark(m_ItemColors.HiliteColor)

        ' Replace all visible pixels with the SolidBackground colors
        For i = 0 To 15
            For j = 0 To 15
                ' Pixels with alpha above 32 become the darkened highlight colour. Fainter pixels
                ' keep their scaled colour.
                If newImage.GetPixel(i, j).A > 32 Then
                    newImage.SetPixel(i, j, SolidBackground)
                End If
            Next
        Next

        Return newImage
    End Function

#End Region

    Friend Overloads Function GetService(ByVal service As Type) As Object
        ' Widens the protected Component.GetService to Friend, so MenuItemColors.updateProperties
        ' can call it on its owner.
        Return MyBase.GetService(service)
    End Function

    <TypeConverter(GetType(MenuItemColorsStringConverter))> _
    Public Class MenuItemColors
        ''' <summary>
        ''' The item whose designer change service is told about colour edits.
        ''' </summary>
        Private Owner As ExtendedMenuItem = Nothing

        Sub New(ByVal parent As ExtendedMenuItem)
            Owner = parent
        End Sub

        ' Default colors
        Private m_StartColor As Color = Color.Ivory
        ''' <summary>
        ''' These match the DefaultValue attributes on the properties below. The designer uses those
        ''' attributes to tell which colours differ from their defaults.
        ''' </summary>
        Private m_EndColor As Color = Color.PowderBlue
        Private m_ImageBarColor As Color = Color.PowderBlue
        Private m_HiliteColor As Color = Color.Moccasin
        Private m_HiliteBorderColor As Color = Color.Coral
        Private m_ForeColor As Color = Color.OrangeRed

        <DefaultValue(GetType(Color), "Ivory")> _
        Property GradientStartColor() As Color
            Get
                Return m_StartColor
            End Get

            Set(ByVal Value As Color)
                m_StartColor = Value
                updateProperties()
            End Set
        End Property
        <DefaultValue(GetType(Color), "PowderBlue")> _
        Property GradientEndColor() As Color
            Get
                Return m_EndColor
            End Get

            Set(ByVal Value As Color)
                m_EndColor = Value
                updateProperties()
            End Set
        End Property
        <DefaultValue(GetType(Color), "PowderBlue")> _
        Property ImageBarColor() As Color
            Get
                Return m_ImageBarColor
            End Get

            Set(ByVal Value As Color)
                m_ImageBarColor = Value
                updateProperties()
            End Set
        End Property
        <DefaultValue(GetType(Color), "Moccasin")> _
        Property HiliteColor() As Color
            Get
                Return m_HiliteColor
            End Get

            Set(ByVal Value As Color)
                m_HiliteColor = Value
                updateProperties()
            End Set
        End Property
        <DefaultValue(GetType(Color), "Coral")> _
        Property HiliteBorderColor() As Color
            Get
                Return m_HiliteBorderColor
            End Get

            Set(ByVal Value As Color)
                m_HiliteBorderColor = Value
                updateProperties()
            End Set
        End Property
        <DefaultValue(GetType(Color), "OrangeRed")> _
        Property ForeColor() As Color
            Get
                Return m_ForeColor
            End Get

            Set(ByVal Value As Color)
                m_ForeColor = Value
                updateProperties()
            End Set
        End Property

        ' This should be called after setting values in properties
        Public Sub updateProperties()

            ' Outside a designer the item usually has no site, so GetService returns Nothing and
            ' nothing is reported.
            If Owner Is Nothing Then
                Return
            End If

            Dim changeSvc As System.ComponentModel.Design.IComponentChangeService = DirectCast(Owner.GetService(GetType(System.ComponentModel.Design.IComponentChangeService)), System.ComponentModel.Design.IComponentChangeService)

            If changeSvc Is Nothing Then
                Return
            End If

            ' Tell the designer that something has changed
            changeSvc.OnComponentChanged(Owner.ItemColors, Nothing, Nothing, Nothing)
        End Sub

    End Class

    ' Use a TypeConverter for expandable objects to string 
    Friend Class MenuItemColorsStringConverter
        Inherits ExpandableObjectConverter

        ' Override ConvertTo. ConvertTo is called when the value of the 
        ' sub-properties need to be displayed in the Properties window. 
        ' We return a fixed caption for the colors.
        Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, _
               ByVal culture As System.Globalization.CultureInfo, _
               ByVal value As Object, _
               ByVal destinationType As System.Type) As Object
            ' The Properties window shows this fixed caption in place of a value string.
            If destinationType Is GetType(String) Then
                Return "MenuItem Colors"
            End If

            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

        'States that the sub-properties can be listed.
        Public Overloads Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        'Overrides GetProperties to supply the property descriptors for the sub-properties.
        Public Overloads Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, _
             ByVal attributes() As Attribute) As PropertyDescriptorCollection
            ' For a property of type MenuItemColors, the six colour descriptors are returned
            ' sorted in the listed order, so ImageBarColor comes first.
            If context.PropertyDescriptor.PropertyType.Name.Equals("MenuItemColors") Then

                Dim pdc As PropertyDescriptorCollection = TypeDescriptor.GetProperties(GetType(ExtendedMenuItem.MenuItemColors), attributes)

                ' Sort the properties and return
                Dim str(5) As String
                str(0) = "ImageBarColor"
                str(1) = "GradientStartColor"
                str(2) = "GradientEndColor"
                str(3) = "HiliteColor"
                str(4) = "HiliteBorderColor"
                str(5) = "ForeColor"

                Return pdc.Sort(str)
            Else

                Return MyBase.GetProperties(context, value, attributes)

            End If
        End Function
    End Class

End Class
