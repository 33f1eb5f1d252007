' Provides a push button built on Text3D that keeps separate bitmaps for the up, pressed, hot and
' disabled states. Mouse, keyboard and enabled-state events copy the matching bitmap into the base
' Picture. On press and release it calls Swap3DColors, whose twin swaps cancel out and restore the
' original frame and font colours. SetButtonStyle can apply a set of blue gradient presets on top
' of the base styling. OnPaint draws a focus rectangle, inset by FocusRectStyle, over whatever the
' base class painted.
Imports System.Drawing.Drawing2D

Partial Public Class Button3D
    Inherits Text3D

#Region " ENUMS "

    ''' <summary>
    ''' The values are pixel insets that OnPaint applies to each side of the focus rectangle. Border
    ''' draws the rectangle on the control edge.
    ''' </summary>
    Public Enum eFocusRectStyle
        Border = 0
        FreeBorder2 = 2
        FreeBorder4 = 4
        FreeBorder6 = 6
        FreeBorder8 = 8
        FreeBorder10 = 10
        FreeBorder12 = 12
    End Enum

    Public Enum eClickChanges
        NoneOrHotmode
        Frame
        Font
        FrameAndFont
    End Enum

    Public Enum eButtonStyle
        Standard3D
        XPDarkBlue1
        XPDarkBlue2
        XPDarkBlue3
        XPDarkBlue4
        XPLightBlue1
        XPLightBlue2
        XPLightBlue3
        XPLightBlue4
    End Enum

#End Region

#Region " MEMBERS "

    ''' <summary>
    ''' Only one of these bitmaps is visible at a time. The event handlers below copy the right one
    ''' into MyBase.Picture, so these fields are the source and the base Picture is the display.
    ''' </summary>
    Private mUpPicture, mDownPicture, mHotPicture, mInActivePicture As Bitmap
    Private mDrawFocusRectangle As Boolean = True
    Private mClickChanges As eClickChanges = eClickChanges.FrameAndFont
    Private mFocusRectStyle As eFocusRectStyle = eFocusRectStyle.FreeBorder2
    Private mButtonStyle As eButtonStyle = eButtonStyle.Standard3D
    ''' <summary>
    ''' Set between the first KeyDown and the matching KeyUp. It keeps auto-repeated KeyDown events
    ''' from swapping the colours an odd number of times.
    ''' </summary>
    Private mKeyPressed As Boolean = False

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' The base constructor and InitializeComponent run first, so these defaults override any
    ''' values they set. The final Invalidate repaints with the silver-to-white vertical gradient.
    ''' </summary>
    Public Sub New()

        MyBase.new()

        InitializeComponent()

        ' set Default values
        Me.FrameStyle = eFrameStyle.Simple3D
        Me.HotMode = False
        Me.BackStyle = eBackStyle.LinearGradientColor
        Me.BackGradientMode = LinearGradientMode.Vertical
        Me.BackGradientMainColor = Color.Silver
        Me.BackGradientColor = Color.WhiteSmoke

        Me.Invalidate()

    End Sub

#End Region

#Region " PROPERTIES "

    ''' <summary>
    ''' Storing the value and then calling SetButtonStyle means the getter can read Standard3D again
    ''' after a preset is chosen, because SetButtonStyle writes Standard3D back through this
    ''' property.
    ''' </summary>
    Public Overloads Property ButtonStyle() As eButtonStyle
        Get
            Return mButtonStyle
        End Get
        Set(ByVal Value As eButtonStyle)

            mButtonStyle = Value

            SetButtonStyle(Value)

        End Set
    End Property

    ''' <summary>
    ''' Standard3D leaves the current look untouched. Every other value first applies the shared
    ''' settings: path gradient, rounded top, blue bold font with hot-mode highlight and underline,
    ''' and a 1-pixel coloured frame. The Select then sets only the gradient direction and the two
    ''' colours.
    ''' </summary>
    Public Sub SetButtonStyle(ByVal cs As eButtonStyle)


        If cs = eButtonStyle.Standard3D Then Exit Sub

        ' Pfadgradientbackcolor aktivieren
        Me.BackStyle = eBackStyle.PathGradientColor

        ' MPC aktiveren
        Me.UseLinearGradientInExtendedMode = True

        ' Hot mode aktiveren
        Me.ForeColor = Color.FromArgb(33, 93, 198)

        Me.FontHighlightColor = Color.FromArgb(66, 142, 255)
        Me.HotMode = True
        Me.HotModeFontHighlight = True
        Me.HotModeFontUnderline = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)

        ' Framestyle einstellen
        Me.SimpleFrameStyle = eStyleSimpleFrame.Color
        Me.SimpleFrameColor = Color.FromArgb(99, 117, 222)
        Me.SimpleFrameWidth = 1

        ' Back Pfadgradient FormStyle abstimmen
        Me.BackPathGradient = eBackPathGradient.RoundedTopButton

        Select Case cs

            Case eButtonStyle.XPDarkBlue1
                Me.BackGradientMode = LinearGradientMode.Horizontal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

            Case eButtonStyle.XPDarkBlue2
                Me.BackGradientMode = LinearGradientMode.Vertical
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

            Case eButtonStyle.XPDarkBlue3
                Me.BackGradientMode = LinearGradientMode.ForwardDiagonal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

            Case eButtonStyle.XPDarkBlue4
                Me.BackGradientMode = LinearGradientMode.BackwardDiagonal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

            Case eButtonStyle.XPLightBlue1
                Me.BackGradientMode = LinearGradientMode.Horizontal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

            Case eButtonStyle.XPLightBlue2
                Me.BackGradientMode = LinearGradientMode.Vertical
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

            Case eButtonStyle.XPLightBlue3
                Me.BackGradientMode = LinearGradientMode.BackwardDiagonal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

            Case eButtonStyle.XPLightBlue4
                Me.BackGradientMode = LinearGradientMode.ForwardDiagonal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

        End Select

        ' This re-enters the ButtonStyle setter with Standard3D. That call returns at the first
        ' check, so the preset colours stay while mButtonStyle ends as Standard3D.
        ButtonStyle = eButtonStyle.Standard3D

    End Sub

    ''' <summary>
    ''' Hidden from the property grid so the designer sets UpPicture and the other state bitmaps
    ''' instead. The handlers still write the shown image through MyBase.Picture.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overloads Overrides Property Picture() As Bitmap
        Get
            Return MyBase.Picture
        End Get
        Set(ByVal Value As Bitmap)
            MyBase.Picture = Value
        End Set
    End Property

    ' Normal angezeigte Grafik
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Bildsymbol der nicht gedrückten Schaltfläche")> _
    Public Property UpPicture() As Bitmap
        Get
            Return mUpPicture
        End Get
        Set(ByVal Value As Bitmap)
            mUpPicture = Value
            ' The new bitmap is shown at once only while enabled. When disabled, the inactive
            ' image stays until OnEnabledChanged runs.
            If Me.Enabled = True Then MyBase.Picture = Value
        End Set
    End Property

    ' Beim Druecken angezeigte Grafik
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Bildsymbol der gedrückten Schaltfläche")> _
    Public Overridable Property DownPicture() As Bitmap
        Get
            Return mDownPicture
        End Get
        Set(ByVal Value As Bitmap)
            mDownPicture = Value
        End Set
    End Property

    ' Angezeigte Graifk bei HotMode
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Bildsymbol für HotModus der Schaltfläche")> _
    Public Overridable Property HotPicture() As Bitmap
        Get
            Return mHotPicture
        End Get
        Set(ByVal Value As Bitmap)
            mHotPicture = Value
        End Set
    End Property

    ' Inaktive anzeige (Disable)
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Bildsymbol für inaktiven Modus (Enabled) der Schaltfläche")> _
    Public Overridable Property InActivePicture() As Bitmap
        Get
            Return mInActivePicture
        End Get
        Set(ByVal Value As Bitmap)
            mInActivePicture = Value
            ' Shown at once only while disabled. Otherwise it waits for the next change to
            ' Enabled.
            If Me.Enabled = False Then MyBase.Picture = Value
        End Set
    End Property

    ' Fokusrahmen aktivieren
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Fokusrahmen zeichnen")> _
   Public Overridable Property DrawFocusRectangle() As Boolean
        Get
            Return mDrawFocusRectangle
        End Get
        Set(ByVal Value As Boolean)
            mDrawFocusRectangle = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Fokusrahmen Rahmentyp (freier Randbereich)")> _
    Public Property FocusRectStyle() As eFocusRectStyle
        Get
            Return mFocusRectStyle
        End Get
        Set(ByVal Value As eFocusRectStyle)
            mFocusRectStyle = Value
        End Set
    End Property

    ' Optische Aenderungen bei Klick aktivieren
    <System.ComponentModel.Category("Schaltflächengrafiken"), _
    System.ComponentModel.Description("Optische Änderungen bei gedrücktem Status")> _
    Public Overridable Property ClickChanges() As eClickChanges
        Get
            Return mClickChanges
        End Get
        Set(ByVal Value As eClickChanges)
            mClickChanges = Value
        End Set
    End Property

#End Region

#Region " OVERRIDE METHODS "

    ''' <summary>
    ''' The first KeyDown swaps the colours once and the next KeyUp swaps them back. Repeated
    ''' KeyDown events before a KeyUp do not swap again.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Taking focus lets OnPaint draw the focus rectangle and keeps the matching KeyUp coming
        ' to this button.
        Me.Focus()

        If DownPicture Is Nothing = False Then MyBase.Picture = DownPicture

        If Not mKeyPressed Then
            mKeyPressed = True
            Swap3DColors()
        End If

        MyBase.OnKeyDown(e)

    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)

        ' UpPicture is restored unconditionally, even if no DownPicture was shown on KeyDown.
        MyBase.Picture = UpPicture

        If mKeyPressed Then
            mKeyPressed = False
            Swap3DColors()
        End If

        MyBase.OnKeyUp(e)

    End Sub

    ''' <summary>
    ''' Without a HotPicture the current image is kept, and OnMouseLeave later sets UpPicture back.
    ''' </summary>
    Protected Overrides Sub OnMouseHover(ByVal e As System.EventArgs)

        If HotPicture Is Nothing = False Then MyBase.Picture = HotPicture

        MyBase.OnMouseHover(e)

    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)

        MyBase.Picture = UpPicture

        MyBase.OnMouseLeave(e)

    End Sub

    ''' <summary>
    ''' When disabled, InActivePicture is used if present, otherwise UpPicture. Invalidate then
    ''' forces the repaint of the new image.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)

        If Me.Enabled = True Then
            MyBase.Picture = UpPicture
        ElseIf Not InActivePicture Is Nothing Then
            MyBase.Picture = InActivePicture
        Else
            MyBase.Picture = UpPicture
        End If

        Me.Invalidate()

        MyBase.OnEnabledChanged(e)

    End Sub

    ''' <summary>
    ''' The base paint runs first so the dotted focus rectangle lands on top of the background,
    ''' frame and text.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Fokus ermitteln
        MyBase.OnPaint(e)

        If (Me.Focused And DrawFocusRectangle) Then

            Dim r As New Rectangle

            ' The inset is taken from the whole control, not from the clip rectangle. On a full
            ' repaint of 144x96 with FreeBorder4, the rectangle is at (4,4) with size 136x88.
            r = Me.ClientRectangle

            r.X += CType(Me.FocusRectStyle, Integer)
            r.Y += CType(Me.FocusRectStyle, Integer)
            r.Width -= 2 * CType(Me.FocusRectStyle, Integer)
            r.Height -= 2 * CType(Me.FocusRectStyle, Integer)

            ControlPaint.DrawFocusRectangle(e.Graphics, r)

        End If

    End Sub

    ''' <summary>
    ''' Repainting on focus loss removes the focus rectangle, since OnPaint draws it only while
    ''' Focused.
    ''' </summary>
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        Me.Invalidate()
        MyBase.OnLostFocus(e)
    End Sub

    ''' <summary>
    ''' Unlike OnKeyDown, there is no pressed flag here: each MouseDown swaps and each MouseUp swaps
    ''' back. If DownPicture is Nothing, UpPicture is shown, so a press without a down image looks
    ''' like the normal state apart from the colours.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)

        Me.Focus()

        MyBase.OnMouseDown(e)

        ' Picture ändern und beachten
        If DownPicture Is Nothing Then
            MyBase.Picture = UpPicture
        Else
            MyBase.Picture = DownPicture
        End If

        Swap3DColors()

    End Sub

    ''' <summary>
    ''' Pairs with the swap in OnMouseDown, which restores the original frame and font colours.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)

        MyBase.Picture = UpPicture

        MyBase.OnMouseUp(e)

        Swap3DColors()

    End Sub

#End Region

#Region " PRIVATE METHODS "

    ''' <summary>
    ''' Swaps FrameColor with FrameShadowColor and/or ForeColor with ShadowColor, depending on
    ''' ClickChanges. Example: with FrameAndFont, ForeColor A and ShadowColor B become B and A, and
    ''' a second call returns them to A and B. NoneOrHotmode changes nothing. The press and release
    ''' handlers rely on calls coming in pairs.
    ''' </summary>
    Public Sub Swap3DColors()

        ' Vorder- und Schattenfarbe abstimmen (auch bei GradientMode)
        If (Me.ClickChanges = eClickChanges.Frame Or Me.ClickChanges = eClickChanges.FrameAndFont) Then

            Dim _f As Color = Me.FrameColor
            Dim _fs As Color = Me.FrameShadowColor

            Me.FrameColor = _fs
            Me.FrameShadowColor = _f
        End If

        If (Me.ClickChanges = eClickChanges.Font Or Me.ClickChanges = eClickChanges.FrameAndFont) Then

            Dim _fc As Color = Me.ForeColor
            Dim _fsc As Color = Me.ShadowColor

            Me.ForeColor = _fsc
            Me.ShadowColor = _fc

        End If

    End Sub

#End Region

End Class
