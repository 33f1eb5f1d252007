' Paints a user-drawn Windows Forms control that combines a background, an optional picture,
' shadowed 3D text, corner images and a frame, all driven by designer properties. Nearly every
' property setter stores its backing field and calls RePaint, which only invalidates. All drawing
' therefore happens in OnPaint, always in the same order: background (plain, linear gradient, or a
' shaped path gradient from GetGradientPath with an optional outline), DrawIcon, the rotated,
' mirrored or warped text, DrawNails, and finally DrawFrame. Mouse handlers maintain
' IsMouseInControl, IsMouseDown and mDrawFrame, and the painting code reads these to pick hot-mode
' colors, font highlight, picture zoom and whether frames are drawn. A timer tick advances the
' text rotation and steps ActivePicture through the frames of a multi-frame Picture; the
' ActivePicture setter selects the bitmap frame and raises PictureChanged.
#Region "Namespaces"


Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D

#End Region

''' <summary>
''' The ParentControlDesigner attribute gives the control container behavior at design time, so
''' other controls can be dropped onto it in the designer. Text is marked as the default property
''' and Click as the default event. The control keeps no paint cache: each property ends in an
''' invalidate, and OnPaint rebuilds every brush, path and transform from the fields on each paint.
''' </summary>
<System.ComponentModel.DefaultProperty("Text"), _
System.ComponentModel.Designer("System.Windows.Forms.Design.ParentControlDesigner,System.Design", GetType(System.ComponentModel.Design.IDesigner)), _
System.ComponentModel.DefaultEvent("Click")> _
    Public Class Text3D

    ''' <summary>
    ''' Set to True in OnMouseHover and to False on mouse leave. OnPaint, GetLinearPath and
    ''' GetGradientPath switch to the hot-mode gradient colors only when this flag, HotMode and
    ''' UseHotModeBackGradient are all True.
    ''' </summary>
    Public IsMouseInControl As Boolean = False
    ''' <summary>
    ''' Set by the MouseDown and MouseUp handlers and cleared on mouse leave. While the pointer is
    ''' inside in hot mode, a True value swaps the two hot-mode gradient colors, which gives a
    ''' pressed look.
    ''' </summary>
    Public IsMouseDown As Boolean = False

#Region "Event Konstruktor und Designer"

    ''' <summary>
    ''' Sets the paint styles that the custom OnPaint relies on and makes the background transparent
    ''' by default.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        'Fügen Sie Initialisierungscode nach dem InitializeComponent()-Aufruf hinzu

        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        ' This style must be enabled before the transparent BackColor is assigned below, because
        ' Control rejects a transparent BackColor unless the style is on.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' DoubleBuffer together with AllPaintingInWmPaint and UserPaint makes OnPaint draw
        ' everything into an off-screen buffer, so the many separate fills and strings in one
        ' paint do not flicker.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.ContainerControl, True)
        Me.SetStyle(ControlStyles.Selectable, True)
        ' StandardClick and StandardDoubleClick let the base control raise Click and DoubleClick
        ' from mouse input, which matches the default Click event declared on the class.
        Me.SetStyle(ControlStyles.StandardClick, True)
        Me.SetStyle(ControlStyles.StandardDoubleClick, True)
        Me.BackColor = System.Drawing.Color.Transparent
        'Position von links oben aus wachsend
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Left

    End Sub

    ''' <summary>
    ''' Raised by the ActivePicture setter after a frame is selected, with the new index and
    ''' PictureCount. PictureCount is the last valid index, not the number of frames, so a 4-frame
    ''' image reports 3.
    ''' </summary>
    Public Event PictureChanged(ByVal Number As Integer, ByVal PictureCount As Integer)
    ''' <summary>
    ''' Raised only from the timer tick, after the repaint request, whenever the active index is 0.
    ''' </summary>
    Public Event ShowFirstPicture()
    ''' <summary>
    ''' Raised only from the timer tick whenever the active index equals PictureCount. With a
    ''' single-frame picture both this event and ShowFirstPicture fire on every tick, because index
    ''' and PictureCount are both 0.
    ''' </summary>
    Public Event ShowLastPicture()

#End Region

#Region "Rechtecke"
    ''' <summary>
    ''' Height in pixels of a top band that the background fill, the path shapes and the frame skip.
    ''' The setter keeps it at or below half the control height.
    ''' </summary>
    Dim mFreeHeader As Integer
    Dim mRectangle As eRectangleStyle = eRectangleStyle.Standard

#Region "Freier Titelbereich"

    <Category("Hintergrund"), Description("ausgesparter Titelbereich für Hintergrundfigur")> _
    Public Property FreeBackHeader() As Integer
        Get
            Return mFreeHeader
        End Get
        Set(ByVal Value As Integer)
            ' Clamps against the current height using integer division. For example, with Height
            ' 41 a value of 30 is stored as 20. The check runs only when the value is set, so
            ' shrinking the control later does not reduce a stored value.
            If Value >= Me.Height \ 2 Then Value = Me.Height \ 2
            mFreeHeader = Value
            RePaint()
        End Set
    End Property

#End Region

#End Region

#Region "Regenbogen-Effekte"

    ''' <summary>
    ''' Chooses the color preset that GetGradientPath applies; it is read only when UseSpecialColors
    ''' is True and BackStyle is PathGradientColor.
    ''' </summary>
    Dim mSpecialColorType As eSpecialColorType = eSpecialColorType.Rainbow

    <Category("Hintergrund"), Description("Spezialfarbverläufe für erweiterten Farbverlauf")> _
    Public Property [SpecialColorType]() As eSpecialColorType
        Get
            Return mSpecialColorType
        End Get
        Set(ByVal Value As eSpecialColorType)
            mSpecialColorType = Value
            RePaint()
        End Set
    End Property

    Dim mExtendedGradientPath As Boolean = False

    <Category("Erweiterte Effekte"), Description("Erweiterte Farbverlaufseigenschaften berücksichtigen (wenn BackStyle=PathGradientColor)")> _
    Public Property [UseExtendedGradiendPath]() As Boolean
        Get
            Return mExtendedGradientPath
        End Get
        Set(ByVal Value As Boolean)
            mExtendedGradientPath = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, DrawIcon applies a luminance color matrix so the picture is drawn in gray tones.
    ''' </summary>
    Dim mShowPictureInGrayScale As Boolean = False

    <Category("Bildanzeige"), Description("farbige Grafiken standardmäßig in Graustufen ausgeben (Graustufenumwandelung)")> _
    Public Property [ShowPictureInGrayScale]() As Boolean
        Get
            Return mShowPictureInGrayScale
        End Get
        Set(ByVal Value As Boolean)
            mShowPictureInGrayScale = Value
            RePaint()
        End Set
    End Property


    ''' <summary>
    ''' When True and BackStyle is PathGradientColor, OnPaint fills the shape outline with the
    ''' linear gradient from GetLinearPath. When False, it fills with the path gradient brush
    ''' instead.
    ''' </summary>
    Dim mUseLinearGradientInExtendedMode As Boolean = True

    <Category("Hintergrund"), Description("Einfachen Farbrahmen um Effektfiguren zeichnen")> _
    Public Property [UseLinearGradientInExtendedMode]() As Boolean
        Get
            Return mUseLinearGradientInExtendedMode
        End Get
        Set(ByVal Value As Boolean)
            mUseLinearGradientInExtendedMode = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Switches GetGradientPath from a single surround color to the preset chosen by
    ''' SpecialColorType.
    ''' </summary>
    Dim mUseSpecialColors As Boolean = False

    <Category("Hintergrund"), Description("Regenbogenfarbverlauf zum füllen der erweiterten Effektfiguren einsetzen")> _
    Public Property [UseSpecialColors]() As Boolean
        Get
            Return mUseSpecialColors
        End Get
        Set(ByVal Value As Boolean)
            mUseSpecialColors = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Rahmen erweitert zu Sonderfiguren"

    ''' <summary>
    ''' Turns on the outline drawn around the path-gradient shape in OnPaint. It has effect only
    ''' when BackStyle is PathGradientColor, because only that branch builds the outline path.
    ''' </summary>
    Dim mOneColorFrame As Boolean = False

    <Category("Erweiterte Effekte"), Description("Einfachen Farbrahmen um Effektfiguren zeichnen")> _
    Public Property [DrawSimpleFrame]() As Boolean
        Get
            Return mOneColorFrame
        End Get
        Set(ByVal Value As Boolean)
            mOneColorFrame = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Main pen color of the shape outline, used by the Color, Gradient and Brush outline styles.
    ''' </summary>
    Dim mOneColorFrameColor As System.Drawing.Color = Color.DarkGray
    <Category("Erweiterte Effekte"), Description("Farbe für einfachen Farbrahmen zu erweiterten Figuren")> _
    Public Property [SimpleFrameColor]() As System.Drawing.Color
        Get
            Return mOneColorFrameColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mOneColorFrameColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Second color of the shape outline: the gradient end color for the Gradient style and the
    ''' hatch background color for the Brush style.
    ''' </summary>
    Dim mSimpleFrameSecondColor As System.Drawing.Color = Color.White

    Dim mOldBackStyle As eBackStyle
    Dim mOldBackPathGradient As eBackPathGradient

    ''' <summary>
    ''' Pen width of the shape outline in pixels.
    ''' </summary>
    Dim mSimpleFrameWidth As Integer = 1

    <Category("Erweiterte Effekte"), Description("Weite für einfachen Farbrahmen zu erweiterten Figuren (bei >1 sollte der Wert für FreeBorder erhöht werden)")> _
    Public Property [SimpleFrameWidth]() As Integer
        Get
            Return mSimpleFrameWidth
        End Get
        Set(ByVal Value As Integer)
            mSimpleFrameWidth = Value
            RePaint()
        End Set
    End Property

    <Category("Erweiterte Effekte"), Description("Zweitfarbe für einfachen Farbrahmen mit Farbverlauf zu erweiterten Figuren")> _
    Public Property [SimpleFrameSecondColor]() As System.Drawing.Color
        Get
            Return mSimpleFrameSecondColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSimpleFrameSecondColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Held as an eBackStyle even though the property exposes eStyleSimpleFrame. The property
    ''' converts through the underlying number, so a value round-trips by number; for example, Image
    ''' is stored as 3 and read back as Image.
    ''' </summary>
    Private mSimpleFrameStyle As eBackStyle = eBackStyle.ColorOrImage

    <Category("Erweiterte Effekte"), Description("Füllvariationen für einfache Rahmen um Sonderfiguren")> _
    Public Property [SimpleFrameStyle]() As eStyleSimpleFrame
        Get
            ' Converts the stored number back to the outline-style enum.
            Return CType(mSimpleFrameStyle, eStyleSimpleFrame)
        End Get
        Set(ByVal Value As eStyleSimpleFrame)
            mSimpleFrameStyle = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Texture for the Image outline style. When it is Nothing, no outline is drawn in that style.
    ''' </summary>
    Private mSimpleFrameImage As System.Drawing.Image = Nothing
    <Category("Erweiterte Effekte"), Description("Textur für einfache Rahmen um erweiterte Figuren")> _
    Public Property [SimpleFrameImage]() As System.Drawing.Image
        Get
            Return mSimpleFrameImage
        End Get
        Set(ByVal Value As System.Drawing.Image)
            mSimpleFrameImage = Value : RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Hatch pattern for the Brush outline style, drawn in SimpleFrameColor over
    ''' SimpleFrameSecondColor.
    ''' </summary>
    Dim mSimpleFrameHatchBrush As System.Drawing.Drawing2D.HatchStyle = HatchStyle.DiagonalBrick

    <Category("Erweiterte Effekte"), Description("Füllmuster für einfache Rahmen")> _
    Public Property [SimpleFrameHatchBrush]() As System.Drawing.Drawing2D.HatchStyle
        Get
            Return mSimpleFrameHatchBrush
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.HatchStyle)
            mSimpleFrameHatchBrush = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Gradient direction for the Gradient outline style.
    ''' </summary>
    Dim mSimpleFrameGradientMode As System.Drawing.Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal

    <Category("Erweiterte Effekte"), Description("Farbverlaufstyp")> _
    Public Property [SimpleFrameGradientMode]() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return mSimpleFrameGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            mSimpleFrameGradientMode = Value
            ' Repaints only when the outline currently uses the gradient, because no other outline
            ' style reads this value.
            If SimpleFrameStyle = eStyleSimpleFrame.Gradient Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Alpha channel applied to the outline colors in the Color and Gradient styles; the Brush and
    ''' Image styles do not read it.
    ''' </summary>
    Dim mSimpleFrameAlphaBlending As Byte = 255

    <Category("Erweiterte Effekte"), Description("Transparenzwert für einfache Rahmen")> _
    Public Property [SimpleFrameAlphaBlending]() As Byte
        Get
            Return mSimpleFrameAlphaBlending
        End Get
        Set(ByVal Value As Byte)
            mSimpleFrameAlphaBlending = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Farbige Bilder (Schwarz-Weiß)"

    ''' <summary>
    ''' Alpha channel for the pens and gradient brushes in DrawFrame. The second brush of
    ''' DoubleRectangleGradient is built from the plain colors and does not use it.
    ''' </summary>
    Dim mFrameAlphaBlending As Byte = 255

    <Category("Frame"), Description("Durchscheinfaktor für einfache Rahmen")> _
    Public Property [FrameAlphaBlending]() As Byte
        Get
            Return mFrameAlphaBlending
        End Get
        Set(ByVal Value As Byte)
            mFrameAlphaBlending = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Graustufen"

    ''' <summary>
    ''' Maps to the alpha scale of the color matrix in DrawIcon: None is 1, Minimum 0.8, Medium 0.6
    ''' and Maximum 0.4.
    ''' </summary>
    Dim mPictureTransparency As ePictureTransparency = ePictureTransparency.None

    <Category("Bildanzeige"), Description("Transparenzmodus für eingebundene Schaltflächengrafik")> _
    Public Property [PictureTransparency]() As ePictureTransparency
        Get
            Return mPictureTransparency
        End Get
        Set(ByVal Value As ePictureTransparency)
            mPictureTransparency = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Mapped in DrawIcon to a gamma value passed to ImageAttributes.SetGamma.
    ''' </summary>
    Dim mGammaCorrection As eGammaCorrection = eGammaCorrection.None

    <Category("Bildanzeige"), Description("Gamma-Korrekturwert zu aktuell eingebundener Schaltflächengrafik")> _
    Public Property [GammaCorrection]() As eGammaCorrection
        Get
            Return mGammaCorrection
        End Get
        Set(ByVal Value As eGammaCorrection)
            mGammaCorrection = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Selects the direction and size (1 or 2 pixels) of the gray copy that DrawPictureShadow draws
    ''' behind the picture.
    ''' </summary>
    Dim mPictureShadowStyle As ePictureShadowStyle = ePictureShadowStyle.None

    <Category("Bildanzeige"), Description("Schattierungsmodus für eingebundene Schaltflächengrafik")> _
    Public Property [PictureShadowStyle]() As ePictureShadowStyle
        Get
            Return mPictureShadowStyle
        End Get
        Set(ByVal Value As ePictureShadowStyle)
            mPictureShadowStyle = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' With Center, OnPaint measures the text and translates the origin so that the rotated text
    ''' box is centered in the client area. The text box size also depends on this value.
    ''' </summary>
    Dim mRotationType As eRotationType = eRotationType.None

    <Category("Schriftstil"), Description("Anordnung des gedrehten Textes bei aktivierter Rotation festlegen (bei Center sollte TextAlignment auf TopLeft gesetzt werden)")> _
    Public Property [RotationType]() As eRotationType
        Get
            Return mRotationType
        End Get
        Set(ByVal Value As eRotationType)
            mRotationType = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Frame dimension of the current Picture, set by the Picture setter. The ActivePicture setter
    ''' passes it to SelectActiveFrame.
    ''' </summary>
    Dim fd As System.Drawing.Imaging.FrameDimension
    ''' <summary>
    ''' Zero-based index of the displayed frame, kept between 0 and mFrameCount by the ActivePicture
    ''' setter.
    ''' </summary>
    Dim mActivePicture As Integer
    ''' <summary>
    ''' Frame count minus one, i.e. the last valid frame index. It is 0 both for a single-frame
    ''' picture and for no picture.
    ''' </summary>
    Dim mFrameCount As Integer

    Dim mAnimationMode As eAnimationMode = eAnimationMode.None

    <Category("Bildanzeige"), Description("Animationstyp")> _
    Public Property [AnimationMode]() As eAnimationMode
        Get
            Return mAnimationMode
        End Get
        Set(ByVal Value As eAnimationMode)
            mAnimationMode = Value
            If Value = eAnimationMode.rückwärts_einfach Then
                ActivePicture = PictureCount
            ElseIf Value = eAnimationMode.vorwärts_einfach Then
                ActivePicture = 0
            End If
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Clock and ClockReverse make each timer tick turn RotationDegree by 5 degrees. This happens
    ''' only while AnimationMode is not None, because the tick exits early otherwise.
    ''' </summary>
    Dim mTextRotationType As eTextRotationType = eTextRotationType.None

    <Category("Bildanzeige"), Description("Beschriftungsrotationsmodus im grafischen Animationsmodus")> _
    Public Property [TextRotationType]() As eTextRotationType
        Get
            Return mTextRotationType
        End Get
        Set(ByVal Value As eTextRotationType)
            mTextRotationType = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Drives both animations on each timer interval: first the text angle, then the picture frame,
    ''' then a repaint and the first/last events.
    ''' </summary>
    Private Sub TimerCtl_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCtl.Tick
        ' Returns before the rotation step too, so text rotation also requires an animation mode
        ' other than None.
        If AnimationMode = eAnimationMode.None Then Exit Sub
        If TextRotationType = eTextRotationType.Clock Then
            ' Wraps through the RotationDegree setter, which stores 0 for anything above 360.
            ' Trace: 355 becomes 360, the next tick gives 365, which is stored as 0, then 5, and
            ' so on.
            If RotationDegree > 360 Then RotationDegree = 0
            RotationDegree += CType(5, Short)
        ElseIf TextRotationType = eTextRotationType.ClockReverse Then
            ' Reverse trace: 5 becomes 0, then the next tick resets 0 to 360 and subtracts 5,
            ' giving 355.
            If RotationDegree <= 0 Then RotationDegree = 360
            RotationDegree -= CType(5, Short)
        End If

        ' Without a picture only the rotation step runs. The RotationDegree setter has already
        ' requested the repaint for it.
        If Picture Is Nothing Then Exit Sub
        Select Case AnimationMode
            ' Endless forward wraps from the last index back to 0. With 4 frames (PictureCount 3)
            ' the order is 0, 1, 2, 3, 0, 1 and so on.
            Case eAnimationMode.vorwärts_endlos
                If ActivePicture >= 0 And ActivePicture < PictureCount Then
                    ActivePicture = ActivePicture + 1
                Else
                    ActivePicture = 0
                End If
            ' Endless backward runs 3, 2, 1, 0 and then jumps back to 3 for a 4-frame image.
            Case eAnimationMode.rückwärts_endlos
                If ActivePicture > 0 And ActivePicture <= PictureCount Then
                    ActivePicture = ActivePicture - 1
                Else
                    ActivePicture = PictureCount
                End If
            ' Single forward pass: after the last index has been shown for one interval, the timer
            ' is switched off and the view returns to frame 0. AnimationEnabled must be set again
            ' to replay.
            Case eAnimationMode.vorwärts_einfach
                If ActivePicture >= 0 And ActivePicture < PictureCount Then
                    ActivePicture = ActivePicture + 1
                Else
                    TimerCtl.Enabled = False
                    ActivePicture = 0
                End If
            ' Single backward pass ends the same way, switching the timer off and leaving the last
            ' frame selected.
            Case eAnimationMode.rückwärts_einfach
                If ActivePicture > 0 And ActivePicture <= PictureCount Then
                    ActivePicture = ActivePicture - 1
                Else
                    TimerCtl.Enabled = False
                    ActivePicture = PictureCount
                End If
            ' Picks any index from 0 to PictureCount inclusive, so the same frame can repeat.
            Case eAnimationMode.zufällige_Bildfolge
                ActivePicture = GetRandomImage()
        End Select

        ' The first/last events are raised after the repaint request but before the actual paint,
        ' so handlers see the new index while the old frame may still be on screen.
        RePaint()
        If ActivePicture = 0 Then RaiseEvent ShowFirstPicture()
        If ActivePicture = PictureCount Then RaiseEvent ShowLastPicture()

    End Sub

    ''' <summary>
    ''' Returns the last frame index rather than the number of frames; a 10-frame animated image
    ''' reports 9.
    ''' </summary>
    <Category("Bildanzeige"), Description("Anzahl der Bilder in der geladenen Bildsequenz")> _
   Public ReadOnly Property [PictureCount]() As Integer
        Get
            Return mFrameCount
        End Get
    End Property

    ''' <summary>
    ''' RefreshProperties.All makes the property grid reread every property after a change, so other
    ''' displayed values follow the new frame.
    ''' </summary>
    <Category("Bildanzeige"), _
     Description("aktuell angezeigtes Bild der Bildsequenz"), _
     RefreshProperties(RefreshProperties.All)> _
     Public Property [ActivePicture]() As Integer
        Get
            Return mActivePicture
        End Get
        Set(ByVal Value As Integer)
            ' Accepts 0 through PictureCount inclusive. For example, with 4 frames the values 0 to
            ' 3 pass and 4 does not.
            If Value >= 0 And Value <= PictureCount Then
                mActivePicture = Value
                ' With PictureCount 0 only the field changes, so single-frame pictures never call
                ' SelectActiveFrame and no PictureChanged is raised.
                If PictureCount > 0 Then
                    ' Picture is never Nothing when PictureCount > 0, because the Picture setter
                    ' resets the count together with the image. The active frame lives in the
                    ' Bitmap itself, and DrawIcon copies Picture on every paint, so the frame
                    ' selected here is the one drawn next.
                    Picture.SelectActiveFrame(fd, ActivePicture)
                    RePaint()
                    Invalidate()
                    ' Reports the new index together with the last index, so a handler can show
                    ' progress such as "frame 2 of 0..3".
                    RaiseEvent PictureChanged(ActivePicture, PictureCount)
                End If
            Else
                ' An out-of-range value stores 0 without selecting a frame, repainting or raising
                ' PictureChanged, so the bitmap keeps whatever frame it had selected before.
                mActivePicture = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the timer interval directly. The Windows Forms Timer rejects values below 1
    ''' with an exception.
    ''' </summary>
    <Category("Bildanzeige"), Description("Interval für Bildumschaltung in Millisekunden")> _
    Public Property [AnimationInterval]() As Integer
        Get
            Return TimerCtl.Interval
        End Get
        Set(ByVal Value As Integer)
            TimerCtl.Interval = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts or stops the timer directly. The tick handler still does nothing while AnimationMode
    ''' is None, so both properties have to be set for anything to move.
    ''' </summary>
    <Category("Bildanzeige"), Description("Animation aktiv und deaktiv schalten")> _
    Public Property [AnimationEnabled]() As Boolean
        Get
            Return TimerCtl.Enabled
        End Get
        Set(ByVal Value As Boolean)
            TimerCtl.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns a random frame index in the range 0 to PictureCount inclusive.
    ''' </summary>
    Private Function GetRandomImage() As Integer

        Dim iLowerBound As Integer
        Dim iUpperBound As Integer

        iLowerBound = 0
        iUpperBound = PictureCount

        'Randomize-Funktion aufrufen, um Pseudozufallszahlgenerierung auf der Basis 
        'der Uhrzeit zu starten:
        Randomize()

        ' Rnd returns a value in [0, 1), so it is scaled by the number of indices and truncated.
        ' For PictureCount 3: Rnd * 4 lies in [0, 4), and Int yields 0, 1, 2 or 3.
        Return Int((Rnd() * (iUpperBound - iLowerBound + 1)) + iLowerBound)
    End Function

    ''' <summary>
    ''' Steps one frame forward with the same wrap rule as the endless forward animation: the last
    ''' index goes to 0.
    ''' </summary>
    Public Sub ShowNext()
        If ActivePicture >= 0 And ActivePicture < PictureCount Then
            ActivePicture = ActivePicture + 1
        Else
            ActivePicture = 0
        End If
    End Sub

    ''' <summary>
    ''' Steps one frame back and wraps from 0 to the last index, like the endless backward
    ''' animation.
    ''' </summary>
    Public Sub ShowPrevious()
        If ActivePicture > 0 And ActivePicture <= PictureCount Then
            ActivePicture = ActivePicture - 1
        Else
            ActivePicture = PictureCount
        End If
    End Sub

    ''' <summary>
    ''' Sets the index to 0. Without a picture this only stores 0, because the setter skips frame
    ''' selection when PictureCount is 0.
    ''' </summary>
    Public Sub ShowFirst()
        ActivePicture = 0
    End Sub

    ''' <summary>
    ''' Guarded so that a single-frame image or no image does not trigger a frame change.
    ''' </summary>
    Public Sub ShowLast()
        If PictureCount > 0 Then ActivePicture = PictureCount
    End Sub

    ''' <summary>
    ''' Guarded like ShowLast; with at least two frames it can still land on the frame already
    ''' shown.
    ''' </summary>
    Public Sub ShowRandom()
        If PictureCount > 0 Then ActivePicture = GetRandomImage()
    End Sub

#End Region

#Region "Hintergrundfunktionen"

    ''' <summary>
    ''' When True, OnPaint shrinks the background rectangle through SetPercentBackground before
    ''' filling, so only part of the control is filled, as in a progress bar.
    ''' </summary>
    Dim mPercentBackground As Boolean = False

    <Category("Fortschrittsanzeige"), Description("Hintergrund pronzentual füllen (für Fortschrittsanzeige)")> _
    Public Property [UsePercentBackground]() As Boolean
        Get
            Return mPercentBackground
        End Get
        Set(ByVal Value As Boolean)
            mPercentBackground = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, OnPaint draws PercentValue followed by " %" instead of Text; for example, 25 is
    ''' shown as "25 %".
    ''' </summary>
    Dim mShowPercentValue As Boolean = False

    <Category("Fortschrittsanzeige"), Description("Prozentwert als Beschriftung ausgeben")> _
    Public Property [ShowPercentValue]() As Boolean
        Get
            Return mShowPercentValue
        End Get
        Set(ByVal Value As Boolean)
            mShowPercentValue = Value
            RePaint()
        End Set
    End Property

    Dim mPercentStyle As ePercentStyle = ePercentStyle.LeftToRight

    <Category("Fortschrittsanzeige"), Description("Stil für prozentuale Hintergrundfüllung")> _
    Public Property [PercentStyle]() As ePercentStyle
        Get
            Return mPercentStyle
        End Get
        Set(ByVal Value As ePercentStyle)
            mPercentStyle = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Percentage between 0 and 100. The setter caps larger values at 100, and the Byte type
    ''' already excludes negatives.
    ''' </summary>
    Dim mPercentValue As Byte = 25

    <Category("Fortschrittsanzeige"), Description("Prozentwert für prozentuale Hintergrundfüllung (0-100)")> _
    Public Property [PercentValue]() As Byte
        Get
            Return mPercentValue
        End Get
        Set(ByVal Value As Byte)
            ' Byte inputs from 101 to 255 are stored as 100.
            If Value > 100 Then Value = 100
            mPercentValue = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Adjusts the background rectangle in place (ByRef) according to PercentStyle. The sizes are
    ''' computed from the full control size, not from the header-reduced rectangle that OnPaint
    ''' passes in.
    ''' </summary>
    Private Sub SetPercentBackground(ByRef rBack As RectangleF)
        Select Case PercentStyle
            Case ePercentStyle.LeftToRight
                ' "/" is floating-point division, so 25 % of Width 200 gives CInt(50.0) = 50
                ' pixels of width starting at the left edge.
                rBack.Width = CInt(Me.Width * (PercentValue / 100))
            Case ePercentStyle.RightToLeft
                ' Only the left edge moves; with Width 200 and 25 %, X becomes 150. The width
                ' stays at the full 200, so the fill runs to the right edge and the part beyond it
                ' is clipped.
                rBack.X = Me.Width - CInt(Me.Width * (PercentValue / 100))
            Case ePercentStyle.TopToBottom
                rBack.Height = CInt(Me.Height * (PercentValue / 100))
            Case ePercentStyle.BottomToTop
                ' Only the top edge moves, mirroring the right-to-left case; the height stays as
                ' passed in, and anything below the control is clipped.
                rBack.Y = Me.Height - CInt(Me.Height * (PercentValue / 100))
            Case ePercentStyle.CenterToFrame
                ' Centers a box that is PercentValue percent of each dimension, shifted one pixel
                ' up and left. With 200x40 at 50 %: X = 100 - 50 - 1 = 49, Y = 20 - 10 - 1 = 9,
                ' Width 100, Height 20.
                rBack.X = (Me.Width / 2) - (Me.Width * (PercentValue / 100)) / 2 - 1
                rBack.Y = (Me.Height / 2) - (Me.Height * (PercentValue / 100)) / 2 - 1
                rBack.Width = Me.Width * (PercentValue / 100)
                rBack.Height = Me.Height * (PercentValue / 100)
        End Select

    End Sub

#End Region

#Region "Rahmentexturen und Strukturen"

    ''' <summary>
    ''' Gradient direction used by the gradient frame styles in DrawFrame.
    ''' </summary>
    Dim mFrameGradientMode As System.Drawing.Drawing2D.LinearGradientMode = LinearGradientMode.Horizontal

    <Category("Frame"), Description("Farbverlaufstyp für Rahmen")> _
    Public Property [FrameGradientMode]() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return mFrameGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            mFrameGradientMode = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Color made transparent in Picture and NailPicture when AutoTransparency is False.
    ''' </summary>
    Dim mTransparencyColor As System.Drawing.Color = Color.White
    <Category("Frame"), Description("Transparente Farbe in plazierten Grafiken/Symbolen")> _
    Public Property [TransparencyColor]() As System.Drawing.Color
        Get
            Return mTransparencyColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTransparencyColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, DrawIcon and DrawNails take the color of pixel (1, 1) of the image and make every
    ''' pixel of that color transparent. Images narrower or shorter than 2 pixels throw in GetPixel,
    ''' which the surrounding Try swallows, so they are drawn unchanged.
    ''' </summary>
    Dim mAutoTransparency As Boolean = True

    <Category("Frame"), Description("Transparenzfarbe automatisch festlegen [Pixel(1,1)]")> _
    Public Property [AutoTransparency]() As Boolean
        Get
            Return mAutoTransparency
        End Get
        Set(ByVal Value As Boolean)
            mAutoTransparency = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Outside HotMode this stays True. In HotMode it is False until OnMouseHover sets it and
    ''' OnMouseLeave clears it, so it marks "pointer resting on the control". DrawFrame, the simple
    ''' outline, the picture zoom and the font highlight all read it.
    ''' </summary>
    Dim mDrawFrame As Boolean = True
    <Category("Frame"), Description("Rahmen wurde im HotMode gezeichnet (nur lesbar)")> _
    Public ReadOnly Property [HasToDrawFrame]() As Boolean
        Get
            Return mDrawFrame
        End Get
    End Property

    Dim mFrameStyle As eFrameStyle = eFrameStyle.Rectangle

    <Category("Frame"), Description("vordefinierte Rahmentypen (einschl. 3D-Variationen)")> _
    Public Property [FrameStyle]() As eFrameStyle
        Get
            Return mFrameStyle
        End Get
        Set(ByVal Value As eFrameStyle)
            mFrameStyle = Value
            RePaint()
        End Set
    End Property

    Dim mHotMode As Boolean = False
    <Category("Frame"), Description("HotMode (de)aktivieren")> _
    Public Overridable Property [HotMode]() As Boolean
        Get
            Return mHotMode
        End Get
        Set(ByVal Value As Boolean)
            ' Turning HotMode on hides the frame until the next hover; turning it off shows the
            ' frame permanently.
            mHotMode = Value
            If Not Value Then
                mDrawFrame = True
            Else
                mDrawFrame = False
            End If
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, DrawFrame and the simple shape outline are drawn even while mDrawFrame is False.
    ''' The setter does not repaint, so the change appears at the next paint.
    ''' </summary>
    Dim mDrawFrameInHotMode As Boolean = False

    <Category("Frame"), Description("Rahmen auch im Hotmode zeichnen (in diesem Zustand wird der Hotmode nur mit linearem Hintergundfarbverlauf sichtbar (z.B. entsprechend Outlook-Menüs)")> _
    Public Property [DrawFrameInHotMode]() As Boolean
        Get
            Return mDrawFrameInHotMode
        End Get
        Set(ByVal Value As Boolean)
            mDrawFrameInHotMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Selects how far DrawImageZoomable enlarges the picture while hovering in HotMode. The setter
    ''' does not repaint.
    ''' </summary>
    <Category("Frame"), Description("Bilddarstellung für HotMode")> _
    Public Property [HotModePictureStyle]() As eHotModePictureStyle
        Get
            Return mHotModePictureStyle
        End Get
        Set(ByVal Value As eHotModePictureStyle)
            mHotModePictureStyle = Value
        End Set
    End Property

    Dim mFrameColor As System.Drawing.Color = Color.DarkGray
    <Category("Frame"), Description("Hauptrahmenfarbe")> _
    Public Property [FrameColor]() As System.Drawing.Color
        Get
            Return mFrameColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFrameColor = Value
            RePaint()
        End Set
    End Property

    Dim mFrameShadowColor As System.Drawing.Color = Color.White
    <Category("Frame"), Description("Schattenfarbe für 3D-Modi")> _
    Public Property [FrameShadowColor]() As System.Drawing.Color
        Get
            Return mFrameShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFrameShadowColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' The enum's numeric value is used directly: as the number of concentric one-pixel lines for
    ''' rectangle and ellipse frames, and as the pen width for polygon and button frames.
    ''' </summary>
    Dim mOuterFrameWidth As eFrameLineWidth = eFrameLineWidth.Pixel1
    <Category("Frame"), Description("äußere bzw. Hauptrahmenlinienweite")> _
    Public Property [OuterFrameWidth]() As eFrameLineWidth
        Get
            Return mOuterFrameWidth
        End Get
        Set(ByVal Value As eFrameLineWidth)
            mOuterFrameWidth = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Number of one-pixel lines in the inner ring of the double frame styles.
    ''' </summary>
    Dim mInnerFrameWidth As eFrameLineWidth = eFrameLineWidth.Pixel1
    <Category("Frame"), Description("înnere bzw. Zweitfarbe für 3D-Rahmen")> _
    Public Property [InnerFrameWidth]() As eFrameLineWidth
        Get
            Return mInnerFrameWidth
        End Get
        Set(ByVal Value As eFrameLineWidth)
            mInnerFrameWidth = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Gap in pixels between the outer and inner ring. The inner ring starts at this gap plus
    ''' OuterFrameWidth from the outer edge.
    ''' </summary>
    Dim mFrameDistance As eFrameLineWidth = eFrameLineWidth.Pixel1
    <Category("Frame"), Description("Rahmenabstand bei Doppelrahmentypen")> _
    Public Property [FrameDistance]() As eFrameLineWidth
        Get
            Return mFrameDistance
        End Get
        Set(ByVal Value As eFrameLineWidth)
            mFrameDistance = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Inset in pixels of the frame from the control edges, applied on all four sides.
    ''' </summary>
    Dim mFreeBorderFrame As Integer = 0
    <Category("Frame"), Description("Freier Rahmenbereich für den Rahmen")> _
    Public Property [FreeBorderFrame]() As Integer
        Get
            Return mFreeBorderFrame
        End Get
        Set(ByVal Value As Integer)
            mFreeBorderFrame = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Eigenschaften Darstellung, Rotation, Spiegelung und Farbverläufe"

    ''' <summary>
    ''' Text rotation angle in degrees, passed to RotateTransform. The setter keeps it between 0 and
    ''' 360.
    ''' </summary>
    Dim m_Rotate As Short = 0
    <Category("Schriftstil"), Description("Rotationswinkel in Grad festlegen")> _
    Public Property [RotationDegree]() As Short
        Get
            Return m_Rotate
        End Get
        Set(ByVal Value As Short)
            ' Any value outside 0 to 360 is replaced by 0 rather than wrapped; both 370 and -5 are
            ' stored as 0. The timer's rotation step depends on this reset.
            If Value >= 0 And Value <= 360 Then
                m_Rotate = Value
                RePaint()
            Else
                m_Rotate = 0
                RePaint()
            End If
        End Set
    End Property

    Dim m_TextAlignment As eTextAlignment = eTextAlignment.MiddleCenter
    <Category("Darstellung"), Description("Textausrichtung bestimmen")> _
    Public Property [TextAlignment]() As eTextAlignment
        Get
            Return m_TextAlignment
        End Get
        Set(ByVal Value As eTextAlignment)
            m_TextAlignment = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, the unrotated text box starts Height + 2 pixels further right, leaving room for a
    ''' picture at the left. The box width is not reduced, and rotated layouts ignore this flag.
    ''' </summary>
    Dim mTextRightFromPicture As Boolean = False
    <Category("Darstellung"), Description("Textverschiebung zu links angeordnetem Bild")> _
    Public Property [TextRightFromPicture]() As Boolean
        Get
            Return mTextRightFromPicture
        End Get
        Set(ByVal Value As Boolean)
            mTextRightFromPicture = Value
            RePaint()
        End Set
    End Property

    Dim mSmoothingMode As System.Drawing.Drawing2D.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
    ''' <summary>
    ''' Applied to the Graphics at the start of each paint. The setter does not repaint, so the new
    ''' value takes effect on the next paint.
    ''' </summary>
    Public Property [SmoothingMode]() As System.Drawing.Drawing2D.SmoothingMode
        Get
            Return mSmoothingMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.SmoothingMode)
            mSmoothingMode = Value
        End Set
    End Property

    ''' <summary>
    ''' ColorOrImage paints no background of its own here; LinearGradientColor and PathGradientColor
    ''' fill the area below FreeBackHeader in OnPaint.
    ''' </summary>
    Dim m_BackStyle As eBackStyle = eBackStyle.ColorOrImage
    <Category("Hintergrund"), Description("Hintergrundstil festlegen")> _
    Public Property [BackStyle]() As eBackStyle
        Get
            Return m_BackStyle
        End Get
        Set(ByVal Value As eBackStyle)
            m_BackStyle = Value
            RePaint()
        End Set
    End Property

    Dim m_BackGradientMainColor As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.InactiveCaptionText)
    <Category("Hintergrund"), Description("Hauptfarbe für Hintergrundfarbverlauf festlegen")> _
    Public Property [BackGradientMainColor]() As System.Drawing.Color
        Get
            Return m_BackGradientMainColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_BackGradientMainColor = Value
            RePaint()
        End Set
    End Property

    Dim m_BackGradColor As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.InactiveCaption)
    <Category("Hintergrund"), Description("Zusatzfarbe für Hintergrundfarbverlauf")> _
    Public Property [BackGradientColor]() As System.Drawing.Color
        Get
            Return m_BackGradColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_BackGradColor = Value
            ' Repaints only when a gradient background is active, because the plain style never
            ' reads this color. The same guard appears in the other gradient setters below.
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Enables the hot-mode gradient colors while the pointer is inside a HotMode control.
    ''' </summary>
    Dim m_UseHotModeBackGradient As Boolean = False
    <Category("Hintergrund"), Description("Aktivierung der Zusatzhintergundfarbverläufe für Hotmode")> _
    Public Property [UseHotModeBackGradient]() As Boolean
        Get
            Return m_UseHotModeBackGradient
        End Get
        Set(ByVal Value As Boolean)
            m_UseHotModeBackGradient = Value
            RePaint()
        End Set
    End Property

    Dim m_BGMainColorHotMode As System.Drawing.Color = Color.Bisque


    <Category("Hintergrund"), Description("Hauptfarbe für Hintergrundfarbverlauf festlegen")> _
    Public Property [BackGradientMainColorHotMode]() As System.Drawing.Color
        Get
            Return m_BGMainColorHotMode
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_BGMainColorHotMode = Value
            RePaint()
        End Set
    End Property

    Dim m_BGColorHotMode As System.Drawing.Color = Color.DarkOrange
    <Category("Hintergrund"), Description("Zusatzfarbe für Hintergrundfarbverlauf")> _
    Public Property [BackGradientColorHotMode]() As System.Drawing.Color
        Get
            Return m_BGColorHotMode
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_BGColorHotMode = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    Dim m_BackGradientMode As System.Drawing.Drawing2D.LinearGradientMode = LinearGradientMode.Vertical
    <Category("Hintergrund"), Description("Farbverlaufstyp")> _
    Public Property [BackGradientMode]() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return m_BackGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            m_BackGradientMode = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Selects the shape built by GetGradientPath, which is used both for the path brush and for
    ''' the outline path.
    ''' </summary>
    Dim m_BackPathGradient As eBackPathGradient = eBackPathGradient.Pyramid
    <Category("Hintergrund"), Description("Spezialfarbverlaufstyp")> _
    Public Property [BackPathGradient]() As eBackPathGradient
        Get
            Return m_BackPathGradient
        End Get
        Set(ByVal Value As eBackPathGradient)
            m_BackPathGradient = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Selects where GetGradientPath places the brush's center point, i.e. where the center color
    ''' is strongest.
    ''' </summary>
    Dim m_CenterPoint As eCenterpoint = eCenterpoint.Center
    <Category("Hintergrund"), Description("Punkt für Farbverlaufszentrierung")> _
    Public Property [EllipseCenterPoint]() As eCenterpoint
        Get
            Return m_CenterPoint
        End Get
        Set(ByVal Value As eCenterpoint)
            m_CenterPoint = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Controls how far the top and bottom edges of the hexagon and octagon are inset. The values
    ''' map to 120, 100, 50, 30 and 10 pixels of total inset, so Standard is the narrowest top edge
    ''' and Maximum the widest.
    ''' </summary>
    Dim m_WideMode As eWideMode = eWideMode.Small
    <Category("Hintergrund"), Description("Dehnmodus für gestreckte Vielecke (Wide)")> _
    Public Property [PolygonWideMode]() As eWideMode
        Get
            Return m_WideMode
        End Get
        Set(ByVal Value As eWideMode)
            m_WideMode = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Chooses which half-ellipses form the Arc background shape.
    ''' </summary>
    Dim m_ArcMode As eArcMode = eArcMode.SmallTopBottom
    <Category("Hintergrund"), Description("Hintergrundmodus für Kreisbögen (Arc)")> _
    Public Property [ArcMode]() As eArcMode
        Get
            Return m_ArcMode
        End Get
        Set(ByVal Value As eArcMode)
            m_ArcMode = Value
            If Not BackStyle = eBackStyle.ColorOrImage Then RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Inset in pixels for the text box, the picture and nail positions, and the corners of the
    ''' stretch warps.
    ''' </summary>
    Dim m_FreeBorder As Integer
    <Category("3D-Darstellung"), Description("Festlegung des freien Rahmenbereiches")> _
    Public Property [FreeBorder]() As Integer
        Get
            Return m_FreeBorder
        End Get
        Set(ByVal Value As Integer)
            m_FreeBorder = Value
            RePaint()
        End Set
    End Property


#End Region

#Region "Eigenschaften der 3-D-Darstellung"
    Dim m_sColor As System.Drawing.Color = Color.White
    <Category("Darstellung"), Description("Farbe für Schattenschrift")> _
    Public Property [ShadowColor]() As System.Drawing.Color
        Get
            Return m_sColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_sColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' The overridden Text keeps its value in this field instead of the base property. OnPaint
    ''' reads it unless ShowPercentValue is True.
    ''' </summary>
    Dim m_Text As String

    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), RefreshProperties(RefreshProperties.Repaint)> _
    Public Overrides Property [Text]() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Horizontal shadow offset, used only when Mode3D is UserDefined. It also widens the shadow
    ''' text box by the same amount.
    ''' </summary>
    Dim m_xDist As Integer = 2
    <Category("3D-Darstellung"), Description("X-Verschiebung in Pixeln")> _
    Public Property [DistanceX]() As Integer
        Get
            Return m_xDist
        End Get
        Set(ByVal Value As Integer)
            m_xDist = Value
            RePaint()
        End Set
    End Property

    Dim m_yDist As Integer = 2
    <Category("3D-Darstellung"), Description("Y-Verschiebung in Pixeln")> _
    Public Property [DistanceY]() As Integer
        Get
            Return m_yDist
        End Get
        Set(ByVal Value As Integer)
            m_yDist = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Chooses the shadow text offset computed in OnPaint, from fixed 1-pixel offsets, offsets
    ''' scaled by font size, or DistanceX/DistanceY.
    ''' </summary>
    Dim m_Mode3D As eMode3D = eMode3D.Raised
    <Category("3D-Darstellung"), Description("Wahl vordefinierter und benutzerdefinierter 3D-Stile")> _
    Public Property [Mode3D]() As eMode3D
        Get
            Return m_Mode3D
        End Get
        Set(ByVal Value As eMode3D)
            m_Mode3D = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Chooses the brush family for text. Only SolidColor honors SpecialEffects; the other three
    ''' always draw plain shadow and foreground strings.
    ''' </summary>
    Dim m_BrushType As eBrushType = eBrushType.SolidColor
    <Category("Schriftstil"), Description("Fülltyp für Schriften")> _
    Public Property [BrushType]() As eBrushType
        Get
            Return m_BrushType
        End Get
        Set(ByVal Value As eBrushType)
            m_BrushType = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Alpha channel shared by the text brushes, the background gradients and the path-gradient
    ''' colors. The texture text brushes do not use it.
    ''' </summary>
    Dim m_AlphaBlending As Byte = 255
    <Category("Schriftstil"), Description("Transparenzwert für Schriftausgaben")> _
    Public Property [AlphaBlending]() As Byte
        Get
            Return m_AlphaBlending
        End Get
        Set(ByVal Value As Byte)
            m_AlphaBlending = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Flips the text drawing across the control's horizontal axis, vertical axis or both; the
    ''' background, picture, nails and frame are not flipped.
    ''' </summary>
    Dim m_MirrorEffects As eMirrorEffects = eMirrorEffects.None
    <Category("Schriftstil"), Description("Spiegeleffekte für Textausgaben")> _
    Public Property [MirrorEffects]() As eMirrorEffects
        Get
            Return m_MirrorEffects
        End Get
        Set(ByVal Value As eMirrorEffects)
            m_MirrorEffects = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Path-based text effects drawn in the SolidColor branch of OnPaint: outline only, or the text
    ''' warped toward one side or to the whole client area.
    ''' </summary>
    Dim m_SpecialEffect As eSpecialEffect = eSpecialEffect.None
    <Category("Schriftstil"), Description("Spezialeffekte für Textausgaben")> _
    Public Property [SpecialEffects]() As eSpecialEffect
        Get
            Return m_SpecialEffect
        End Get
        Set(ByVal Value As eSpecialEffect)
            m_SpecialEffect = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Scales the narrowing of the warped edge. Large gives the smallest shift and Small the
    ''' largest, as traced in GetStretchFactorHorizontal.
    ''' </summary>
    Dim m_StretchFactor As eStretchFactor = eStretchFactor.Standard
    <Category("Schriftstil"), Description("Streckfaktor für gestreckte Textausgaben")> _
    Public Property [StretchFactor]() As eStretchFactor
        Get
            Return m_StretchFactor
        End Get
        Set(ByVal Value As eStretchFactor)
            m_StretchFactor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Fill used by FillEffectFont inside the effect text outlines, taken from the shadow
    ''' properties.
    ''' </summary>
    Dim m_EffectFill As eEffectFill = eEffectFill.SolidShadowColor
    <Category("Schriftstil"), Description("Füllstil bei Effektschriften (Übernahme der Shadow-Eigenschaften)")> _
    Public Property [EffectFill]() As eEffectFill
        Get
            Return m_EffectFill
        End Get
        Set(ByVal Value As eEffectFill)
            m_EffectFill = Value
            RePaint()
        End Set
    End Property
#End Region

#Region "Eigenschaften Farbverläufe für neue Brush-Eigenschaft"
    Dim m_GradientMode As LinearGradientMode = LinearGradientMode.Horizontal
    <Category("Farbverlauf"), Description("Farbverlaufstyp")> _
    Public Property [GradientMode]() As LinearGradientMode
        Get
            Return m_GradientMode
        End Get
        Set(ByVal Value As LinearGradientMode)
            m_GradientMode = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' End color of the foreground text gradient, and the background color of the foreground hatch
    ''' brush.
    ''' </summary>
    Dim m_tGradColor As System.Drawing.Color = Color.LightGray
    <Category("Farbverlauf"), Description("Zusatzfarbe für Farbverlauf der Vordergrundschrift")> _
    Public Property [GradientMainColor]() As System.Drawing.Color
        Get
            Return m_tGradColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_tGradColor = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' End color of the shadow text gradient and of the gradient effect fill, and the background
    ''' color of the shadow hatch brush.
    ''' </summary>
    Dim m_sGradColor As System.Drawing.Color = Color.Gray
    <Category("Farbverlauf"), Description("Zusatzfarbe für Farbverlauf der Schattenschrift")> _
    Public Property [GradientShadowColor]() As System.Drawing.Color
        Get
            Return m_sGradColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_sGradColor = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Eigenschaften für Brushfüllungen"
    ''' <summary>
    ''' Texture for the foreground text. When Nothing, the texture branch falls back to a solid
    ''' ForeColor brush.
    ''' </summary>
    Dim m_BrushImage As System.Drawing.Image
    <Category("Schriftfüllung"), Description("Vordergrund-Textur")> _
    Public Property [BrushImage]() As System.Drawing.Image
        Get
            Return m_BrushImage
        End Get
        Set(ByVal Value As System.Drawing.Image)
            m_BrushImage = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Texture for the shadow text and for the ShadowTextureBrush effect fill. When Nothing, both
    ''' fall back to ShadowColor.
    ''' </summary>
    Dim m_BrushShadowImage As System.Drawing.Image
    <Category("Schriftfüllung"), Description("Hintergrund-Textur (Schatten)")> _
    Public Property [BrushShadowImage]() As System.Drawing.Image
        Get
            Return m_BrushShadowImage
        End Get
        Set(ByVal Value As System.Drawing.Image)
            m_BrushShadowImage = Value
            RePaint()
        End Set
    End Property

    Dim m_MainHatchBrush As System.Drawing.Drawing2D.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Divot
    <Category("Schriftfüllung"), Description("Vordergrund-Füllmuster")> _
    Public Property [MainHatchBrush]() As System.Drawing.Drawing2D.HatchStyle
        Get
            Return m_MainHatchBrush
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.HatchStyle)
            m_MainHatchBrush = Value
            RePaint()
        End Set
    End Property

    Dim m_ShadowHatchBrush As System.Drawing.Drawing2D.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Divot
    <Category("Schriftfüllung"), Description("Hintergrund-Füllmuster")> _
    Public Property [ShadowHatchBrush]() As System.Drawing.Drawing2D.HatchStyle
        Get
            Return m_ShadowHatchBrush
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.HatchStyle)
            m_ShadowHatchBrush = Value
            RePaint()
        End Set
    End Property
#End Region

#Region "Zusatzbild"

    ''' <summary>
    ''' Picture drawn by DrawIcon. It may be a multi-frame image; its frames are stepped through
    ''' ActivePicture.
    ''' </summary>
    Dim m_Picture As System.Drawing.Bitmap = Nothing
    <Category("Bildanzeige"), Description("Bildsymbol")> _
    Public Overridable Property [Picture]() As System.Drawing.Bitmap
        Get
            Return m_Picture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            ' Stores the new bitmap, recomputes the frame dimension and last index, and resets the
            ' index to 0. SelectActiveFrame is not called here, so the bitmap shows whichever
            ' frame it currently has selected.
            m_Picture = Value
            If Not Value Is Nothing Then
                ' Uses the first frame dimension the image reports (time for animations, page for
                ' multi-page images).
                fd = New System.Drawing.Imaging.FrameDimension(Value.FrameDimensionsList(0))
                ' For a 10-frame image this stores 9, the highest index ActivePicture accepts.
                mFrameCount = Value.GetFrameCount(fd) - 1
            Else
                mFrameCount = 0
            End If
            mActivePicture = 0
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Small image stamped at the positions chosen by NailAlignment after the text has been drawn.
    ''' </summary>
    Dim m_NailPicture As System.Drawing.Bitmap = Nothing
    <Category("Bildanzeige"), Description("Bildsymbol")> _
    Public Property [NailPicture]() As System.Drawing.Bitmap
        Get
            Return m_NailPicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            m_NailPicture = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' Reuses the text alignment enum to place the picture in one of nine positions, inset by
    ''' FreeBorder.
    ''' </summary>
    Dim m_PictureAlignment As eTextAlignment = eTextAlignment.MiddleLeft
    <Category("Bildanzeige"), Description("Bildsymbolausrichtung")> _
    Public Property [PictureAlignment]() As eTextAlignment
        Get
            Return m_PictureAlignment
        End Get
        Set(ByVal Value As eTextAlignment)
            m_PictureAlignment = Value
            RePaint()
        End Set
    End Property

    Dim m_NailAlignment As eNailAlignment = eNailAlignment.EveryCorner
    <Category("Bildanzeige"), Description("Nagelsymbolpositionierung")> _
    Public Property [NailAlignment]() As eNailAlignment
        Get
            Return m_NailAlignment
        End Get
        Set(ByVal Value As eNailAlignment)
            m_NailAlignment = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Information"

    ''' <summary>
    ''' Fixed informational strings shown under the Information category; no drawing code reads
    ''' them.
    ''' </summary>
    <Category("Information"), Description("Copyright")> _
    Public ReadOnly Property Copyright() As String
        Get
            Return "(c)2005-2006 by Example Software"
        End Get
    End Property

    <Category("Information"), Description("Information")> _
    Public ReadOnly Property Information() As String
        Get
            Return "3D-Grafiksteuerelemente für .NET"
        End Get
    End Property

#End Region

#Region "Raised-Hotstyle-Eigenschaft"

    ''' <summary>
    ''' Backing field for HotModePictureStyle. By default the picture is not enlarged in hot mode.
    ''' </summary>
    Dim mHotModePictureStyle As eHotModePictureStyle = eHotModePictureStyle.Picture

    ''' <summary>
    ''' When True, hovering in HotMode toggles the underline style of the control's Font, and
    ''' leaving toggles it back.
    ''' </summary>
    Dim mHotModeFontUnderline As Boolean = True
    <Category("Frame"), Description("Schriften automatisch im aktiven Modus unterstreichen")> _
    Public Property [HotModeFontUnderline]() As Boolean
        Get
            Return mHotModeFontUnderline
        End Get
        Set(ByVal Value As Boolean)
            mHotModeFontUnderline = Value
            RePaint()
        End Set
    End Property

    ''' <summary>
    ''' When True, OnPaint draws the text in FontHighlightColor while the pointer rests on a HotMode
    ''' control.
    ''' </summary>
    Dim mHotModeFontHighlight As Boolean = True
    <Category("Frame"), Description("Farbhervorhebung im aktiven Modus aktivieren")> _
    Public Property [HotModeFontHighlight]() As Boolean
        Get
            Return mHotModeFontHighlight
        End Get
        Set(ByVal Value As Boolean)
            mHotModeFontHighlight = Value
            RePaint()
        End Set
    End Property

    Dim mFontHighlightColor As System.Drawing.Color = Color.LightSkyBlue
    <Category("Frame"), Description("Farbe der Hervorhebung für Schriften im aktiven Modus")> _
    Public Property [FontHighlightColor]() As System.Drawing.Color
        Get
            Return mFontHighlightColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFontHighlightColor = Value
            RePaint()
        End Set
    End Property

#End Region

#Region "Percent Background Methode"

    ''' <summary>
    ''' Only invalidates, so any number of property changes in a row produce a single OnPaint later;
    ''' nothing is drawn synchronously.
    ''' </summary>
    Public Sub RePaint()
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws all layers in order: background, picture, text with shadow or effects, nails and
    ''' frame. Each later layer lands on top of the earlier ones.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The base call raises the Paint event first, so anything drawn by Paint handlers ends up
        ' underneath the control's own layers.
        MyBase.OnPaint(e)

        Dim rBackStyle As RectangleF
        ' Receives the shape outline from GetGradientPath through its ByRef parameter. It is used
        ' for the fill or the simple outline and disposed at the end of the path-gradient branch.
        Dim pGP As System.Drawing.Drawing2D.GraphicsPath = Nothing

        e.Graphics.SmoothingMode = SmoothingMode

#Region "Hintergrundfarbverlauf anzeigen"

        ' The background rectangle starts below the header band. For example, Height 40 with
        ' FreeBackHeader 10 gives Y 10 and Height 30.
        rBackStyle.X = 0
        rBackStyle.Y = 0 + FreeBackHeader
        rBackStyle.Height = Me.Height - FreeBackHeader
        rBackStyle.Width = Me.Width

        If UsePercentBackground Then SetPercentBackground(rBackStyle)


        ' Skips all background drawing when the rectangle is empty; for example, PercentValue 0
        ' with LeftToRight gives width 0. LinearGradientBrush throws on an empty rectangle. The
        ' picture and text are still drawn after the jump.
        If rBackStyle.Height <= 0 Or rBackStyle.Width <= 0 Then GoTo Span

        If BackStyle = eBackStyle.LinearGradientColor Then
            Dim backGradBrush As LinearGradientBrush
            ' Hot-mode colors apply only when the pointer is inside, HotMode is on and
            ' UseHotModeBackGradient is set. A pressed button reverses the gradient direction by
            ' swapping the colors.
            If IsMouseInControl And HotMode And UseHotModeBackGradient Then
                If IsMouseDown Then
                    backGradBrush = New LinearGradientBrush(rBackStyle, Color.FromArgb(AlphaBlending, BackGradientColorHotMode), Color.FromArgb(AlphaBlending, BackGradientMainColorHotMode), BackGradientMode)
                Else
                    backGradBrush = New LinearGradientBrush(rBackStyle, Color.FromArgb(AlphaBlending, BackGradientMainColorHotMode), Color.FromArgb(AlphaBlending, BackGradientColorHotMode), BackGradientMode)
                End If
            Else
                backGradBrush = New LinearGradientBrush(rBackStyle, Color.FromArgb(AlphaBlending, BackGradientMainColor), Color.FromArgb(AlphaBlending, BackGradientColor), BackGradientMode)
            End If
            e.Graphics.FillRectangle(backGradBrush, rBackStyle)
            backGradBrush.Dispose()
        ElseIf BackStyle = eBackStyle.PathGradientColor Then
            ' The path brush is created in both cases because GetGradientPath also produces the
            ' outline path. When the linear gradient is used, only the shape's interior is filled.
            If UseLinearGradientInExtendedMode Then
                Using pathBrush As PathGradientBrush = GetGradientPath(BackPathGradient, rBackStyle, pGP), linBrush As LinearGradientBrush = GetLinearPath(rBackStyle)
                    e.Graphics.FillPath(linBrush, pGP)
                End Using
            Else
                ' A PathGradientBrush paints only inside its own path, so filling the whole
                ' rectangle still leaves the area outside the shape untouched.
                Using pathBrush As PathGradientBrush = GetGradientPath(BackPathGradient, rBackStyle, pGP)
                    e.Graphics.FillRectangle(pathBrush, rBackStyle)
                End Using
            End If

            ' DrawSimpleFrame switches the simple frame; within it, the frame flag or
            ' DrawFrameInHotMode decides whether it is drawn.
            If DrawSimpleFrame And (HasToDrawFrame Or DrawFrameInHotMode) Then
                ' The outline follows the same shape path that was filled, and its pen width is
                ' SimpleFrameWidth.
                Select Case SimpleFrameStyle
                    Case eStyleSimpleFrame.Color
                        Dim pBrush As New SolidBrush(Color.FromArgb(SimpleFrameAlphaBlending, SimpleFrameColor))
                        Dim tPen As New Pen(pBrush, SimpleFrameWidth)
                        e.Graphics.DrawPath(tPen, pGP)
                    Case eStyleSimpleFrame.Gradient
                        Dim pGradBrush As New LinearGradientBrush(rBackStyle, Color.FromArgb(SimpleFrameAlphaBlending, SimpleFrameColor), Color.FromArgb(SimpleFrameAlphaBlending, SimpleFrameSecondColor), SimpleFrameGradientMode)
                        Dim tPen As New Pen(pGradBrush, SimpleFrameWidth)
                        e.Graphics.DrawPath(tPen, pGP)
                    Case eStyleSimpleFrame.Brush
                        Dim pHatchBrush As New HatchBrush(SimpleFrameHatchBrush, SimpleFrameColor, SimpleFrameSecondColor)
                        Dim tPen As New Pen(pHatchBrush, SimpleFrameWidth)
                        e.Graphics.DrawPath(tPen, pGP)
                    Case eStyleSimpleFrame.Image
                        If Not SimpleFrameImage Is Nothing Then
                            Dim pBrush As New TextureBrush(SimpleFrameImage)
                            Dim tPen As New Pen(pBrush, SimpleFrameWidth)
                            e.Graphics.DrawPath(tPen, pGP)
                        End If
                End Select
            End If
            ' Disposes the outline path; it exists only in this branch, so the linear and plain
            ' background styles have nothing to dispose.
            pGP.Dispose()
        End If

' Jump target for an empty background rectangle; the remaining layers are drawn as usual.
span:
#End Region

        ' The picture is drawn before the text, so the text always overlays it.
        DrawIcon(e.Graphics)

#Region "Dimension und Zusatzrahmen festlegen"
        Dim mDisX As Integer
        Dim mDisY As Integer
        ' Converts Mode3D into the shadow offset. The FontSize variants use (size \ 4) \ 2, so a
        ' 12-point font gives 3 \ 2 = 1 and a 20-point font gives 5 \ 2 = 2.
        Select Case Mode3D
            Case eMode3D.None
                mDisX = 0
                mDisY = 0
            Case eMode3D.Raised
                mDisX = 1
                mDisY = 1
            Case eMode3D.Sunken
                mDisX = -1
                mDisY = -1
            Case eMode3D.RaisedByFontSize
                mDisX = CInt(CInt(Me.Font.Size) \ 4) \ 2
                mDisY = CInt(CInt(Me.Font.Size) \ 4) \ 2
            Case eMode3D.SunkenByFontSize
                ' Integer division truncates toward zero, so 12-point gives -12 \ 4 = -3, then -3
                ' \ 2 = -1, the mirror of the raised case.
                mDisX = (-CInt(Me.Font.Size) \ 4) \ 2
                mDisY = (-CInt(Me.Font.Size) \ 4) \ 2
            Case eMode3D.ShadowLeft
                mDisX = -1
                mDisY = 0
            Case eMode3D.ShadowRight
                mDisX = 1
                mDisY = 0
            Case eMode3D.ShadowTop
                mDisX = 0
                mDisY = -1
            Case eMode3D.ShadowBottom
                mDisX = 0
                mDisY = 1
            Case eMode3D.ShadowLeftByFontSize
                mDisX = (-CInt(Me.Font.Size) \ 4) \ 2
                mDisY = 0
            Case eMode3D.ShadowRightByFontSize
                mDisX = (CInt(Me.Font.Size) \ 4) \ 2
                mDisY = 0
            Case eMode3D.ShadowTopByFontSize
                mDisX = 0
                mDisY = (-CInt(Me.Font.Size) \ 4) \ 2
            Case eMode3D.ShadowBottomByFontSize
                mDisX = 0
                mDisY = (CInt(Me.Font.Size) \ 4) \ 2
            Case eMode3D.UserDefined
                mDisX = DistanceX
                mDisY = DistanceY
        End Select

        Dim myConst As Integer = 0
        ' Shifts the unrotated text box right by the control height plus 2 pixels when
        ' TextRightFromPicture is set.
        If TextRightFromPicture Then myConst = Me.Height + 2
#End Region

        Dim pText As RectangleF
        Dim pShadowText As RectangleF

#Region "Textrahmen und Schattentextrahmen für Rotation berechnen"
        ' Unrotated layout: the text box is inset by FreeBorder, and the shadow box is moved and
        ' widened by the offset. For 100x30, FreeBorder 2 and Raised: text (2, 2, 96, 26), shadow
        ' (3, 3, 97, 27).
        If RotationType = eRotationType.None Or RotationDegree = 0 Then
            pText = New RectangleF(0 + FreeBorder + myConst, 0 + FreeBorder, Me.Width - 2 * FreeBorder, Me.Height - 2 * FreeBorder)
            pShadowText = New RectangleF(0 + FreeBorder + mDisX + myConst, 0 + FreeBorder + mDisY, Me.Width - 2 * FreeBorder + mDisX, Me.Height - 2 * FreeBorder + mDisY)
        Else
            ' Rotated layout ignores the picture shift. A control taller than it is wide gets a
            ' square box with the height as its side, so text rotated by 90 degrees has room along
            ' its length; 30x100 with FreeBorder 0 gives (0, 0, 100, 100).
            If Width >= Me.Height Then
                pText = New RectangleF(0 + FreeBorder, 0 + FreeBorder, Me.Width - 2 * FreeBorder, Me.Height - 2 * FreeBorder)
                pShadowText = New RectangleF(0 + FreeBorder + mDisX, 0 + FreeBorder + mDisY, Me.Width - 2 * FreeBorder + mDisX, Me.Height - 2 * FreeBorder + mDisY)
            ElseIf Me.Width < Height Then
                pText = New RectangleF(0 + FreeBorder, 0 + FreeBorder, Me.Height - 2 * FreeBorder, Me.Height - 2 * FreeBorder)
                pShadowText = New RectangleF(0 + FreeBorder + mDisX, 0 + FreeBorder + mDisY, Me.Height - 2 * FreeBorder + mDisX, Me.Height - 2 * FreeBorder + mDisY)
            End If
        End If

#End Region

        Dim formTextAlignment As New StringFormat

#Region "FormTextAlignment festlegen"
        ' Maps the nine-way alignment onto StringFormat: Alignment is horizontal and LineAlignment
        ' vertical, with Near, Center and Far for left/top, middle and right/bottom.
        Select Case TextAlignment
            Case eTextAlignment.TopLeft
                formTextAlignment.Alignment = StringAlignment.Near
                formTextAlignment.LineAlignment = StringAlignment.Near
            Case eTextAlignment.TopCenter
                formTextAlignment.Alignment = StringAlignment.Center
                formTextAlignment.LineAlignment = StringAlignment.Near
            Case eTextAlignment.TopRight
                formTextAlignment.Alignment = StringAlignment.Far
                formTextAlignment.LineAlignment = StringAlignment.Near
            Case eTextAlignment.MiddleLeft
                formTextAlignment.Alignment = StringAlignment.Near
                formTextAlignment.LineAlignment = StringAlignment.Center
            Case eTextAlignment.MiddleCenter
                formTextAlignment.Alignment = StringAlignment.Center
                formTextAlignment.LineAlignment = StringAlignment.Center
            Case eTextAlignment.MiddleRight
                formTextAlignment.Alignment = StringAlignment.Far
                formTextAlignment.LineAlignment = StringAlignment.Center
            Case eTextAlignment.BottomLeft
                formTextAlignment.Alignment = StringAlignment.Near
                formTextAlignment.LineAlignment = StringAlignment.Far
            Case eTextAlignment.BottomCenter
                formTextAlignment.Alignment = StringAlignment.Center
                formTextAlignment.LineAlignment = StringAlignment.Far
            Case eTextAlignment.BottomRight
                formTextAlignment.Alignment = StringAlignment.Far
                formTextAlignment.LineAlignment = StringAlignment.Far
        End Select

#End Region

#Region "Texte zuweisen"
        Dim origText As String = ""
        ' Percent text replaces Text entirely, for example "25 %".
        If ShowPercentValue Then
            origText = PercentValue.ToString & " %"
        Else
            origText = Text
        End If

#End Region

#Region "Text in Originalwinkel (Rotationsgrad) ausgeben"

        ' Moves the origin so that the measured text box, once rotated, is centered in the client
        ' area. At 0 degrees this is ((W - textW)/2, (H - textH)/2). At 90 degrees, with W 200, H
        ' 100, textW 80 and textH 20, it gives (110, 10), and the rotated box spans x 90 to 110
        ' and y 10 to 90, centered at (100, 50).
        If Not RotationType = eRotationType.None Then
            Dim txtW As Double = e.Graphics.MeasureString(origText, Me.Font).Width
            Dim txtH As Double = e.Graphics.MeasureString(origText, Me.Font).Height
            Dim angleN As Double = RotationDegree / 180 * Math.PI

            Dim w As Single = (Me.ClientRectangle.Width + txtH * Math.Sin(angleN) - txtW * Math.Cos(angleN)) / 2
            Dim h As Single = (Me.ClientRectangle.Height - txtH * Math.Cos(angleN) - txtW * Math.Sin(angleN)) / 2
            e.Graphics.TranslateTransform(w, h)
        End If
        ' The rotation is applied even when RotationType is None. In that case it turns around the
        ' control's top-left corner, because no centering translation was made.
        e.Graphics.RotateTransform(RotationDegree)

#End Region

        ' Each mirror translates by the control size and scales by -1. With Height 40, the
        ' horizontal flip draws a point at y 10 at y 30. These transforms prepend, so they act on
        ' the text coordinates before the rotation.
        If MirrorEffects = eMirrorEffects.Horizontal Then
            e.Graphics.TranslateTransform(0, Me.Height)
            e.Graphics.ScaleTransform(1, -1)
        ElseIf MirrorEffects = eMirrorEffects.Vertical Then
            e.Graphics.TranslateTransform(Me.Width, 0)
            e.Graphics.ScaleTransform(-1, 1)
        ElseIf MirrorEffects = eMirrorEffects.HoricontalVertical Then
            e.Graphics.TranslateTransform(Me.Width, Me.Height)
            e.Graphics.ScaleTransform(-1, -1)
        End If
        Dim intSForeColor As Color = ForeColor
        ' HotMode with mDrawFrame True means the pointer is resting on the control, so the
        ' highlight color replaces ForeColor only then.
        If HotMode And mDrawFrame And HotModeFontHighlight Then intSForeColor = FontHighlightColor

#Region "Texte ausgeben"
        If BrushType = eBrushType.SolidColor Then
            Dim gpText As New System.Drawing.Drawing2D.GraphicsPath
            ' Converts the font's point size to pixels for GraphicsPath.AddString; at 96 DPI a
            ' 12-point font gives 96 * 12 / 72 = 16.
            Dim emsize = e.Graphics.DpiX * Font.SizeInPoints / 72
            ' The outline is stroked first (2 pixels for bold fonts, 1 otherwise) and then filled
            ' by FillEffectFont, so the fill covers the inner half of the stroke. Effect text
            ' draws no offset shadow.
            If SpecialEffects = eSpecialEffect.Outlined Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            ElseIf SpecialEffects = eSpecialEffect.StretchTop Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                ' Warp maps the text bounds onto four points in the order upper-left, upper-right,
                ' lower-left, lower-right. Here the top edge is squeezed to the middle third,
                ' widened by xShift, while the bottom spans the full width. For Width 300
                ' (Standard): xShift = 20, so the top runs from 80 to 220.
                Dim xShift As Single = GetStretchFactorHorizontal()
                Dim points() As PointF = {New PointF(CType(Me.Width \ 3 - xShift, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(2 * (Me.Width \ 3) + xShift, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(FreeBorder, Single), CType(Me.Height - FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(CInt(Me.Height) - FreeBorder, Single))}
                gpText.Warp(points, gpText.GetBounds)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            ElseIf SpecialEffects = eSpecialEffect.StretchLeft Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                ' The left edge spans the full height, while the right edge is squeezed to the
                ' middle third widened by yShift. For Height 90, yShift is 0, so the right edge
                ' runs from 30 to 60.
                Dim yShift As Single = GetStretchFactorVertical()
                Dim points() As PointF = {New PointF(CType(FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(CInt(Me.Height \ 3) - yShift, Single)), _
                      New PointF(CType(FreeBorder, Single), CType(CInt(Me.Height) - FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(2 * (CInt(Me.Height \ 3)) + yShift, Single))}
                gpText.Warp(points, gpText.GetBounds)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            ElseIf SpecialEffects = eSpecialEffect.StretchRight Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                ' Mirror of the previous case: the left edge is squeezed to the middle third and
                ' the right edge spans the full height.
                Dim yShift As Single = GetStretchFactorVertical()
                Dim points() As PointF = {New PointF(CType(FreeBorder, Single), _
                      CType(CInt(Me.Height \ 3) - yShift, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(FreeBorder, Single), _
                      CType(2 * (CInt(Me.Height \ 3)) + yShift, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(CInt(Me.Height) - FreeBorder, Single))}
                gpText.Warp(points, gpText.GetBounds)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            ElseIf SpecialEffects = eSpecialEffect.StretchBottom Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                ' The bottom edge is squeezed to the middle third and the top spans the full
                ' width.
                Dim xShift As Single = GetStretchFactorHorizontal()
                Dim points() As PointF = {New PointF(CType(FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(Me.Width \ 3 - xShift, Single), CType(CInt(Me.Height) - FreeBorder, Single)), _
                      New PointF(CType(2 * (Me.Width \ 3) + xShift, Single), CType(CInt(Me.Height) - FreeBorder, Single))}
                gpText.Warp(points, gpText.GetBounds)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            ElseIf SpecialEffects = eSpecialEffect.StretchClient Then
                gpText.AddString(origText, Font.FontFamily, Font.Style, emsize, pText, formTextAlignment)
                ' Stretches the text bounds over the whole client area minus FreeBorder on each
                ' side, whatever the text alignment was.
                Dim points() As PointF = {New PointF(CType(FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(FreeBorder, Single)), _
                      New PointF(CType(FreeBorder, Single), CType(CInt(Me.Height) - FreeBorder, Single)), _
                      New PointF(CType(CInt(Me.Width) - FreeBorder, Single), CType(CInt(Me.Height) - FreeBorder, Single))}
                gpText.Warp(points, gpText.GetBounds)
                If Font.Bold = True Then e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 2), gpText) Else e.Graphics.DrawPath(New Pen(Color.FromArgb(AlphaBlending, intSForeColor), 1), gpText)
                FillEffectFont(e.Graphics, gpText)
            Else
                Dim tBrush As New SolidBrush(Color.FromArgb(AlphaBlending, intSForeColor))
                Dim sBrush As New SolidBrush(Color.FromArgb(AlphaBlending, ShadowColor))
                ' The shadow string is drawn first at the offset box, so the foreground drawn
                ' afterwards covers it except along the offset edges.
                e.Graphics.DrawString(origText, Me.Font, sBrush, pShadowText, formTextAlignment)
                e.Graphics.DrawString(origText, Me.Font, tBrush, pText, formTextAlignment)
            End If

        ElseIf BrushType = eBrushType.GradientColor Then
            ' The gradient brushes span the whole control, not the text box, so the colors change
            ' across the control rather than across each word.
            Dim rText As New System.Drawing.RectangleF
            rText.X = 0
            rText.Y = 0
            rText.Height = CSng(Me.Height)
            rText.Width = CSng(Me.Width)
            Dim fgBrush As New LinearGradientBrush(rText, Color.FromArgb(AlphaBlending, intSForeColor), Color.FromArgb(AlphaBlending, GradientMainColor), GradientMode)
            Dim bgBrush As New LinearGradientBrush(rText, Color.FromArgb(AlphaBlending, ShadowColor), Color.FromArgb(AlphaBlending, GradientShadowColor), GradientMode)
            e.Graphics.DrawString(origText, Me.Font, bgBrush, pShadowText, formTextAlignment)
            e.Graphics.DrawString(origText, Me.Font, fgBrush, pText, formTextAlignment)
        ElseIf BrushType = eBrushType.TextureBrush Then
            ' Texture brushes ignore AlphaBlending; the fallback solid brushes are also created
            ' without alpha.
            If BrushShadowImage Is Nothing Then
                Dim bgBrush As New SolidBrush(ShadowColor)
                e.Graphics.DrawString(origText, Me.Font, bgBrush, pShadowText, formTextAlignment)
            Else
                Dim bgBrush As New TextureBrush(BrushShadowImage)
                e.Graphics.DrawString(origText, Me.Font, bgBrush, pShadowText, formTextAlignment)
            End If
            If BrushImage Is Nothing Then
                Dim fgBrush As New SolidBrush(intSForeColor)
                e.Graphics.DrawString(origText, Me.Font, fgBrush, pText, formTextAlignment)
            Else
                Dim fgBrush As New TextureBrush(BrushImage)
                e.Graphics.DrawString(origText, Me.Font, fgBrush, pText, formTextAlignment)
            End If
        ElseIf BrushType = eBrushType.HatchBrush Then
            ' The foreground hatch uses ForeColor (or the highlight color) on GradientMainColor,
            ' and the shadow hatch uses ShadowColor on GradientShadowColor.
            Dim fgBrush As New HatchBrush(MainHatchBrush, intSForeColor, GradientMainColor)
            Dim bgBrush As New HatchBrush(ShadowHatchBrush, ShadowColor, GradientShadowColor)
            e.Graphics.DrawString(origText, Me.Font, bgBrush, pShadowText, formTextAlignment)
            e.Graphics.DrawString(origText, Me.Font, fgBrush, pText, formTextAlignment)

        End If
#End Region

        e.Graphics.RotateTransform(-RotationDegree)
        ' Clears every transform (centering, rotation and mirroring), so the nails and the frame
        ' are drawn in plain control coordinates.
        e.Graphics.ResetTransform()


        ' Nails and frame are drawn last, so they sit on top of the text.
        DrawNails(e.Graphics)
        DrawFrame(e.Graphics)
    End Sub
#End Region

#Region "Backgroundtranslation"
    ''' <summary>
    ''' Builds the background linear gradient for the given rectangle with the same color choice as
    ''' the LinearGradientColor branch of OnPaint. The caller owns and disposes the brush.
    ''' </summary>
    Public Function GetLinearPath(ByVal r As RectangleF) As LinearGradientBrush
        Dim ccBrushA As Color
        Dim ccBrushB As Color
        If IsMouseInControl And HotMode And UseHotModeBackGradient Then
            If IsMouseDown Then
                ccBrushA = Color.FromArgb(AlphaBlending, BackGradientColorHotMode)
                ccBrushB = Color.FromArgb(AlphaBlending, BackGradientMainColorHotMode)
            Else
                ccBrushA = Color.FromArgb(AlphaBlending, BackGradientMainColorHotMode)
                ccBrushB = Color.FromArgb(AlphaBlending, BackGradientColorHotMode)
            End If
        Else
            ccBrushA = Color.FromArgb(AlphaBlending, BackGradientMainColor)
            ccBrushB = Color.FromArgb(AlphaBlending, BackGradientColor)
        End If

        Dim backGradBrush As New LinearGradientBrush(r, ccBrushA, ccBrushB, BackGradientMode)
        Return backGradBrush
    End Function
    ''' <summary>
    ''' Shapes available for the path-gradient background; GetGradientPath builds one branch per
    ''' member.
    ''' </summary>
    Public Enum eBackPathGradient
        Pyramid = 0
        RotatedPyramid = 1
        Ellipse = 2
        Arc = 3
        Hexagon = 4
        Octagon = 5

        RoundedButton = 6
        RectangleButton = 7
        RoundCornerButton1 = 8
        RoundCornerButton2 = 9
        RoundedTopButton = 10
        RoundedBottomButton = 11
        RoundedLeftButton = 12
        RoundedRightButton = 13
    End Enum
    ''' <summary>
    ''' Top and Bottom use the full background rectangle; the Small variants use half-height boxes
    ''' in the upper or lower half of the control.
    ''' </summary>
    Public Enum eArcMode
        Top = 0
        Bottom = 1
        SmallTop = 2
        SmallBottom = 3
        SmallTopBottom = 4
    End Enum
    ''' <summary>
    ''' Builds the background shape and returns a PathGradientBrush for it, while handing back a
    ''' separate copy of the outline through fGP for filling or stroking. The shape itself is chosen
    ''' by the BackPathGradient property. After the switch it sets the center color, the surround or
    ''' interpolation colors and the center point.
    ''' </summary>
    Public Overloads Function GetGradientPath(ByVal PathType As eBackPathGradient, ByVal r As RectangleF, ByRef fGP As System.Drawing.Drawing2D.GraphicsPath) As PathGradientBrush
        Dim ccBrushA As Color
        Dim ccBrushB As Color
        Dim pgBrush As PathGradientBrush = Nothing
        ' Vertical offset applied to every shape so that it starts below the header band.
        Dim shift As Single = FreeBackHeader
        Select Case BackPathGradient
            Case eBackPathGradient.Pyramid
                ' The apex is at the top center and the base at the bottom row. With Height 40 and
                ' header 10, r.Height is 30, so the base lies at y 30 + 10 - 1 = 39, the last
                ' pixel row.
                Dim mPoints() As PointF = {New PointF(CLng(r.Width) \ 2, shift), _
                                         New PointF(0, r.Height + shift - 1), _
                                         New PointF(r.Width, r.Height + shift - 1)}
                pgBrush = New PathGradientBrush(mPoints)
                fGP = Points2GP(mPoints)
            Case eBackPathGradient.RotatedPyramid
                Dim mPoints() As PointF = {New PointF(0, shift), _
                                         New PointF(r.Width, shift), _
                                         New PointF(CLng(r.Width) \ 2, r.Height + shift - 1)}
                pgBrush = New PathGradientBrush(mPoints)
                fGP = Points2GP(mPoints)
            Case eBackPathGradient.Ellipse
                Dim gP As New System.Drawing.Drawing2D.GraphicsPath
                gP.AddEllipse(r)
                pgBrush = New PathGradientBrush(gP)
                ' The brush keeps its own path, so a clone is returned for outlining; the caller
                ' disposes the clone.
                fGP = gP.Clone
            Case eBackPathGradient.Arc
                Dim gP As New System.Drawing.Drawing2D.GraphicsPath
                ' With a negative sweep the arc turns from 0 to -180 degrees through the top,
                ' giving the upper half of the ellipse; a positive sweep gives the lower half.
                If ArcMode = eArcMode.Top Then
                    gP.AddArc(r, CType(0, Single), CType(-180, Single))
                ElseIf ArcMode = eArcMode.SmallTop Then
                    ' Declared as Object, so the AddArc overload is resolved by late binding at
                    ' run time.
                    Dim sR As Object = New RectangleF(0, shift, Me.Width, (Me.Height \ 2) - 1)
                    gP.AddArc(sR, 0, -180)
                ElseIf ArcMode = eArcMode.Bottom Then
                    gP.AddArc(r, CType(0, Single), CType(180, Single))
                ElseIf ArcMode = eArcMode.SmallBottom Then
                    Dim sR As Object = New RectangleF(0, Me.Height \ 2, Me.Width, (Me.Height \ 2) - 1)
                    gP.AddArc(sR, 0, 180)
                ElseIf ArcMode = eArcMode.SmallTopBottom Then
                    ' Both half-ellipses go into one figure, and GraphicsPath joins the end of the
                    ' upper arc to the start of the lower one with a straight line.
                    Dim sRT As Object = New RectangleF(0, shift, Me.Width, (Me.Height \ 2) - 1)
                    gP.AddArc(sRT, 0, -180)
                    Dim sRB As Object = New RectangleF(0, Me.Height \ 2, Me.Width, (Me.Height \ 2) - 1)
                    gP.AddArc(sRB, 0, 180)
                End If
                pgBrush = New PathGradientBrush(gP)
                fGP = gP.Clone
            Case eBackPathGradient.Hexagon
                ' Same width mapping as the frame polygons in DrawFrame: the larger the value, the
                ' shorter the top and bottom edges.
                Dim wide As Single
                Select Case PolygonWideMode
                    Case eWideMode.Standard
                        wide = 120
                    Case eWideMode.Small
                        wide = 100
                    Case eWideMode.Medium
                        wide = 50
                    Case eWideMode.Large
                        wide = 30
                    Case eWideMode.Maximum
                        wide = 10
                End Select
                ' The top and bottom edges run from wide/2 to Width - wide/2. For 200x60, no
                ' header and Small: wide 100, so they run from 50 to 150, and the side points sit
                ' at (0, 29) and (200, 30).
                Dim newW As Single = Me.Width - wide
                Dim points As Single = CLng(wide) \ 2
                ' Vertical middle of the area below the header: Height \ 2 plus half the header.
                ' With Height 60 and header 10 it is 35, and the bottom row becomes 35 * 2 - 10 -
                ' 1 = 59.
                Dim shift2 As Single = Me.Height \ 2 + shift * 0.5
                Dim mPoints() As PointF = {New PointF(points, shift), _
                                         New PointF(newW + points, shift), _
             New PointF(Me.Width, shift2), _
             New PointF(newW + points, shift2 * 2 - shift - 1), _
                 New PointF(points, shift2 * 2 - 1 - shift), _
                 New PointF(0, shift2 - 1), _
                 New PointF(points, shift)}
                pgBrush = New PathGradientBrush(mPoints)
                fGP = Points2GP(mPoints)
            Case eBackPathGradient.Octagon
                Dim wide As Single
                Select Case PolygonWideMode
                    Case eWideMode.Standard
                        wide = 120
                    Case eWideMode.Small
                        wide = 100
                    Case eWideMode.Medium
                        wide = 50
                    Case eWideMode.Large
                        wide = 30
                    Case eWideMode.Maximum
                        wide = 10
                End Select
                Dim newW As Single = Me.Width - wide
                Dim points As Single = CLng(wide) \ 2
                Dim shift2 As Single = Me.Height \ 2 + shift * 0.5
                ' The side vertices lie at a quarter and three quarters of 2 * shift2. For Height
                ' 60 and no header these are y 15 and 45. Several points are listed twice and the
                ' start point is repeated at the end.
                Dim mPoints() As PointF = {New PointF(points, shift), _
   New PointF(newW + points, shift), _
   New PointF(newW + points, shift), _
  New PointF(Me.Width - 1, CLng(shift2) \ 2), _
  New PointF(Me.Width - 1, CLng(shift2) \ 2), _
  New PointF(Me.Width - 1, shift2 * 1.5), _
  New PointF(Me.Width - 1, shift2 * 1.5), _
  New PointF(newW + points, shift2 * 2 - 1 - shift), _
  New PointF(points, shift2 * 2 - 1 - shift), _
  New PointF(0, shift2 * 1.5), _
  New PointF(0, CLng(shift2) \ 2), _
    New PointF(points, shift)}
                pgBrush = New PathGradientBrush(mPoints)
                fGP = Points2GP(mPoints)
            Case eBackPathGradient.RoundedButton
                ' Working rectangle below the header, one pixel smaller so that the right and
                ' bottom edges stay inside the control.
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                ' Each end cap is a half circle whose diameter equals the rectangle height. The
                ' two arcs sweep around the left and right sides, and GraphicsPath draws the
                ' straight top and bottom edges between them.
                Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height, rHeader.Height)
                Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height, rHeader.Y, rHeader.Height, rHeader.Height)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                gPa.AddArc(rLeft, 90, 180)
                gPa.AddArc(rRight, 270, 180)
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RectangleButton
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                ' Each corner box has half the rectangle height as its side, giving quarter
                ' circles of radius about a quarter height. With Height 40 and no header the box
                ' side is 39 \ 2 = 19.
                Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightTop As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightBottom As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                gPa.AddArc(rLeftBottom, 90, 90)
                gPa.AddArc(rLeftTop, 180, 90)
                gPa.AddArc(rRightTop, 270, 90)
                gPa.AddArc(rRightBottom, 360, 90)
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundCornerButton1
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightTop As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Rounds only the bottom-left and top-right corners. Straight lines run to the
                ' square top-left corner and, after the second arc, to the square bottom-right
                ' corner.
                gPa.AddArc(rLeftBottom, 90, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(0, FreeBackHeader))
                gPa.AddArc(rRightTop, 270, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, rHeader.Height + FreeBackHeader - 1))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundCornerButton2
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightTop As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightBottom As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Rounds only the top-left and bottom-right corners, with straight lines to the
                ' two square corners.
                gPa.AddArc(rLeftTop, 180, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, FreeBackHeader))
                gPa.AddArc(rRightBottom, 360, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(0, rHeader.Height + FreeBackHeader - 1))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundedTopButton
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Two quarter arcs round the top corners. The added lines go down the right side,
                ' across the bottom and up the left side, and CloseFigure joins the rest.
                gPa.AddArc(rLeft, 180, 90)
                gPa.AddArc(rRight, 270, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, rHeader.Height + FreeBackHeader - 1))
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Height + FreeBackHeader - 1))
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Height \ 2))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundedBottomButton
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Rounds the bottom corners starting at the right, then draws lines up the left
                ' side and across the top to the right.
                gPa.AddArc(rRight, 360, 90)
                gPa.AddArc(rLeft, 90, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Y))
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, rHeader.Y))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundedLeftButton
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))
                Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Rounds the two left corners and completes the shape with lines along the top and
                ' down the right side.
                gPa.AddArc(rLeftBottom, 90, 90)
                gPa.AddArc(rLeftTop, 180, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, rHeader.Y))
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.Width, rHeader.Height + FreeBackHeader - 1))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
            Case eBackPathGradient.RoundedRightButton
                Dim rHeader As Rectangle = New Rectangle(0, CInt(FreeBackHeader), CInt(Me.Width - 1), CInt(Me.Height - 1 - FreeBackHeader))

                Dim rRightTop As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim rRightBottom As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                ' Rounds the two right corners and completes the shape with lines along the bottom
                ' and up the left side.
                gPa.AddArc(rRightTop, 270, 90)
                gPa.AddArc(rRightBottom, 360, 90)
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Height + FreeBackHeader - 1))
                gPa.AddLine(gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Y))
                pgBrush = New PathGradientBrush(gPa)
                fGP = gPa.Clone
        End Select
        ' Closes the outline so that DrawPath also strokes the segment from the last point back to
        ' the first.
        fGP.CloseFigure()
        ' Default center color; the focus-scale presets replace it further down.
        pgBrush.CenterColor = Color.FromArgb(AlphaBlending, BackGradientMainColor)
        ' Opposite pairing to the linear gradient: the surround (edge) takes the additional color
        ' and the center takes the main color. Pressing in hot mode swaps the hot pair.
        If IsMouseInControl And HotMode And UseHotModeBackGradient Then
            If IsMouseDown Then
                ccBrushA = BackGradientMainColorHotMode
                ccBrushB = BackGradientColorHotMode
            Else
                ccBrushA = BackGradientColorHotMode
                ccBrushB = BackGradientMainColorHotMode
            End If
        Else
            ccBrushA = BackGradientColor
            ccBrushB = BackGradientMainColor
        End If

        ' Presets. SurroundColors are assigned to the path points in order, and the last color
        ' repeats for any remaining points; PathGradientBrush throws when given more colors than
        ' the path has points.
        If UseSpecialColors Then
            If SpecialColorType = eSpecialColorType.Rainbow Then
                Select Case BackPathGradient
                    ' Pyramid paths have three points, so they get three colors.
                    Case eBackPathGradient.Pyramid, eBackPathGradient.RotatedPyramid
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, Color.Red), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, ccBrushA)}
                    ' The octagon path has twelve points, so nine colors fit. The remaining shapes
                    ' get seven colors, and the hexagon has exactly seven points.
                    Case eBackPathGradient.Octagon
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, Color.Red), Color.FromArgb(AlphaBlending, Color.RosyBrown), Color.FromArgb(AlphaBlending, Color.Orange), Color.FromArgb(AlphaBlending, Color.Yellow), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, Color.Honeydew), Color.FromArgb(AlphaBlending, Color.Blue), Color.FromArgb(AlphaBlending, Color.Indigo), Color.FromArgb(AlphaBlending, ccBrushA)}
                    Case Else
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, Color.Red), Color.FromArgb(AlphaBlending, Color.Orange), Color.FromArgb(AlphaBlending, Color.Yellow), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, Color.Blue), Color.FromArgb(AlphaBlending, Color.Indigo), Color.FromArgb(AlphaBlending, ccBrushA)}
                End Select
            ElseIf SpecialColorType = eSpecialColorType.ReverseRainbow Then
                Select Case BackPathGradient
                    Case eBackPathGradient.Pyramid, eBackPathGradient.RotatedPyramid
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, ccBrushB), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, ccBrushA)}
                    Case eBackPathGradient.Octagon
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, ccBrushB), Color.FromArgb(AlphaBlending, Color.Indigo), Color.FromArgb(AlphaBlending, Color.Blue), Color.FromArgb(AlphaBlending, Color.Honeydew), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, Color.Yellow), Color.FromArgb(AlphaBlending, Color.Orange), Color.FromArgb(AlphaBlending, Color.RosyBrown), Color.FromArgb(AlphaBlending, ccBrushA)}
                    Case Else
                        pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, ccBrushB), Color.FromArgb(AlphaBlending, Color.Indigo), Color.FromArgb(AlphaBlending, Color.Blue), Color.FromArgb(AlphaBlending, Color.Green), Color.FromArgb(AlphaBlending, Color.Yellow), Color.FromArgb(AlphaBlending, Color.Orange), Color.FromArgb(AlphaBlending, ccBrushA)}
                End Select
            ElseIf SpecialColorType = eSpecialColorType.RainbowBlending Then
                Dim surCW() As Color = {Color.FromArgb(AlphaBlending, ccBrushB), _
                                                                  Color.FromArgb(AlphaBlending, Color.Orange), _
                                                                  Color.FromArgb(AlphaBlending, Color.Yellow), _
                                                                  Color.FromArgb(AlphaBlending, Color.Green), _
                                                                  Color.FromArgb(AlphaBlending, Color.Blue), _
                                                                  Color.FromArgb(AlphaBlending, Color.Indigo), _
                                                                  Color.FromArgb(AlphaBlending, ccBrushA)}
                ' Colors and positions must have the same count (seven each) and must start at 0
                ' and end at 1.
                Dim scrPos() As Single = {0, 0.05, 0.1, 0.15, 0.2, 0.25, 1}
                Dim cbC As New ColorBlend
                cbC.Colors = surCW
                cbC.Positions = scrPos
                pgBrush.InterpolationColors = cbC
            ElseIf SpecialColorType = eSpecialColorType.ReverseRainbowBlending Then
                Dim surCWR() As Color = {Color.FromArgb(AlphaBlending, ccBrushB), _
                                 Color.FromArgb(AlphaBlending, Color.Blue), _
                                 Color.FromArgb(AlphaBlending, Color.Green), _
                                 Color.FromArgb(AlphaBlending, Color.Yellow), _
                                 Color.FromArgb(AlphaBlending, Color.Orange), _
                                 Color.FromArgb(AlphaBlending, Color.Red), _
                                 Color.FromArgb(AlphaBlending, ccBrushA)}
                Dim scrPos() As Single = {0, 0.05, 0.1, 0.15, 0.2, 0.25, 1}
                Dim cbC As New ColorBlend
                cbC.Colors = surCWR
                cbC.Positions = scrPos
                pgBrush.InterpolationColors = cbC
            ElseIf SpecialColorType = eSpecialColorType.GrayScale Then
                ' Runs from black at the edge through the grays to near white toward the center.
                Dim surCWR() As Color = {Color.FromArgb(AlphaBlending, Color.Black), _
                                Color.FromArgb(AlphaBlending, Color.DimGray), _
                                Color.FromArgb(AlphaBlending, Color.Gray), _
                                Color.FromArgb(AlphaBlending, Color.DarkGray), _
                                Color.FromArgb(AlphaBlending, Color.Silver), _
                                Color.FromArgb(AlphaBlending, Color.LightGray), _
                                Color.FromArgb(AlphaBlending, Color.WhiteSmoke)}
                Dim scrPos() As Single = {0, 0.05, 0.1, 0.15, 0.2, 0.25, 1}
                Dim cbC As New ColorBlend
                cbC.Colors = surCWR
                cbC.Positions = scrPos
                pgBrush.InterpolationColors = cbC
            ElseIf SpecialColorType = eSpecialColorType.ReverseGreyScale Then
                ' Runs from near white at the edge to black toward the center.
                Dim surCWG() As Color = {Color.FromArgb(AlphaBlending, Color.WhiteSmoke), _
                                Color.FromArgb(AlphaBlending, Color.LightGray), _
                               Color.FromArgb(AlphaBlending, Color.Silver), _
                                 Color.FromArgb(AlphaBlending, Color.DarkGray), _
                               Color.FromArgb(AlphaBlending, Color.Gray), _
                                 Color.FromArgb(AlphaBlending, Color.DimGray), _
                               Color.FromArgb(AlphaBlending, Color.Black)}

                Dim scrPos() As Single = {0, 0.05, 0.1, 0.15, 0.2, 0.25, 1}
                Dim cbC As New ColorBlend
                cbC.Colors = surCWG
                cbC.Positions = scrPos
                pgBrush.InterpolationColors = cbC
            Else
                pgBrush.CenterColor = ccBrushB
                pgBrush.SurroundColors = New Color() {ccBrushA}
                Select Case SpecialColorType
                    Case eSpecialColorType.FocusScaleMinimum
                        ' FocusScales enlarges the area filled purely with the center color. At
                        ' 0.8, an inner region 80 % of the shape's size is solid, and the blend
                        ' happens only in the outer ring.
                        pgBrush.FocusScales() = New PointF(0.95, 0.95)
                    Case eSpecialColorType.FocusScaleSmall
                        pgBrush.FocusScales() = New PointF(0.9, 0.9)
                    Case eSpecialColorType.FocusScaleMedium
                        pgBrush.FocusScales() = New PointF(0.8, 0.8)
                    Case eSpecialColorType.FocusScaleLarge
                        pgBrush.FocusScales() = New PointF(0.7, 0.7)
                    Case eSpecialColorType.FocusScaleMaximum
                        pgBrush.FocusScales() = New PointF(0.55, 0.55)
                End Select
            End If
        Else
            ' Without presets the edge takes ccBrushA, with AlphaBlending applied.
            pgBrush.SurroundColors = New Color() {Color.FromArgb(AlphaBlending, ccBrushA)}
        End If

        ' Center points are computed from the rectangle size and measured from the control origin;
        ' only TopCenter adds the header shift. For a 200x30 rectangle, Center is (100, 15) and
        ' TopLeft is (50, 7).
        Select Case EllipseCenterPoint
            Case eCenterpoint.TopLeft
                pgBrush.CenterPoint = New PointF(CLng(r.Width) \ 4, CLng(r.Height) \ 4)
            Case eCenterpoint.TopCenter
                pgBrush.CenterPoint = New PointF(CLng(r.Width) \ 2, shift)
            Case eCenterpoint.TopRight
                pgBrush.CenterPoint = New PointF(CSng(r.Width - (CLng(r.Width) \ 4)), CLng(r.Height) \ 4)
            Case eCenterpoint.CenterLeft
                pgBrush.CenterPoint = New PointF(0, CLng(r.Height) \ 2)
            Case eCenterpoint.Center
                pgBrush.CenterPoint = New PointF(CLng(r.Width) \ 2, CLng(r.Height) \ 2)
            Case eCenterpoint.CenterRight
                pgBrush.CenterPoint = New PointF(CSng(r.Width), CLng(r.Height) \ 2)
            Case eCenterpoint.BottomLeft
                pgBrush.CenterPoint = New PointF(CLng(r.Width) \ 4, CSng(r.Height - (CLng(r.Height) \ 4)))
            Case eCenterpoint.BottomCenter
                pgBrush.CenterPoint = New PointF(CLng(r.Width) \ 2, CSng(r.Height))
            Case eCenterpoint.BottomRight
                pgBrush.CenterPoint = New PointF(CSng(r.Width - (CLng(r.Width) \ 4)), CSng(r.Height - (CLng(r.Height) \ 4)))
        End Select

        Return pgBrush
    End Function
    Public Enum eCenterpoint
        TopLeft = 0
        TopCenter = 1
        TopRight = 2
        CenterLeft = 3
        Center = 4
        CenterRight = 5
        BottomLeft = 6
        BottomCenter = 7
        BottomRight = 8
    End Enum

    ''' <summary>
    ''' AddPolygon closes the figure automatically, so the point lists need no explicit closing
    ''' segment.
    ''' </summary>
    Public Function Points2GP(ByVal pt() As PointF) As System.Drawing.Drawing2D.GraphicsPath
        Dim myGP As New System.Drawing.Drawing2D.GraphicsPath
        myGP.AddPolygon(pt)
        Return myGP
    End Function
    Public Enum eWideMode
        Standard = 0
        Small = 1
        Medium = 2
        Large = 3
        Maximum = 4
    End Enum

#End Region

#Region "Effecttranslation"
    ''' <summary>
    ''' Returns how far the narrowed edge of StretchTop and StretchBottom is widened. The width is
    ''' bucketed to 350, 200 or 100 and then divided by the stretch factor. Controls 200 pixels wide
    ''' or less get 0, i.e. an exact middle third. For Width 600: Standard gives 350 \ 5 = 70, and
    ''' Small gives 175.
    ''' </summary>
    Public Function GetStretchFactorHorizontal() As Single
        Dim wfac As Single
        If Me.Width > 500 Then
            wfac = 350
        ElseIf Me.Width > 300 Then
            wfac = 200
        ElseIf Me.Width > 200 Then
            wfac = 100
        Else
            Return 0
        End If

        Select Case StretchFactor
            Case eStretchFactor.Standard
                Return CLng(wfac) \ 5
            Case eStretchFactor.Large
                Return CLng(wfac) \ 10
            Case eStretchFactor.Medium
                Return CLng(wfac) \ 3
            Case eStretchFactor.Small
                Return CLng(wfac) \ 2
        End Select
    End Function
    ''' <summary>
    ''' Vertical counterpart for StretchLeft and StretchRight with divisors 6, 10, 5 and 3. For
    ''' Height 250 with Standard: 100 \ 6 = 16.
    ''' </summary>
    Public Function GetStretchFactorVertical() As Single
        Dim hfac As Single
        If Me.Height > 500 Then
            hfac = 350
        ElseIf Me.Height > 300 Then
            hfac = 200
        ElseIf Me.Height > 200 Then
            hfac = 100
        Else
            Return 0
        End If

        Select Case StretchFactor
            Case eStretchFactor.Standard
                Return CLng(hfac) \ 6
            Case eStretchFactor.Large
                Return CLng(hfac) \ 10
            Case eStretchFactor.Medium
                Return CLng(hfac) \ 5
            Case eStretchFactor.Small
                Return CLng(hfac) \ 3
        End Select
    End Function
#End Region

#Region "Füllung für Effektschriften"
    ''' <summary>
    ''' Fills the interior of an effect text path after its outline has been stroked. None leaves
    ''' only the outline. The solid and texture fills ignore AlphaBlending, while the gradient fill
    ''' spans just the path bounds.
    ''' </summary>
    Public Sub FillEffectFont(ByVal grf As Graphics, ByVal p As System.Drawing.Drawing2D.GraphicsPath)
        Select Case EffectFill
            Case eEffectFill.None
            Case eEffectFill.SolidShadowColor
                grf.FillPath(New SolidBrush(ShadowColor), p)
            Case eEffectFill.GradientShadowColor
                Dim rg As New LinearGradientBrush(p.GetBounds, Color.FromArgb(AlphaBlending, ShadowColor), _
        Color.FromArgb(AlphaBlending, GradientShadowColor), _
        GradientMode)
                grf.FillPath(rg, p)
            Case eEffectFill.ShadowHatchBrush
                Dim hsBrush As New HatchBrush(ShadowHatchBrush, _
                   ShadowColor, _
                   GradientShadowColor)
                grf.FillPath(hsBrush, p)
            Case eEffectFill.ShadowTextureBrush
                If BrushShadowImage Is Nothing Then
                    grf.FillPath(New SolidBrush(ShadowColor), p)
                Else
                    grf.FillPath(New TextureBrush(BrushShadowImage), p)
                End If
        End Select
    End Sub
#End Region

#Region "Bilder, Rahmen und Nägel plazieren"


    ''' <summary>
    ''' Draws Picture at PictureAlignment. The bitmap is copied first, so transparency and color
    ''' changes never alter the stored image. A disabled control gets the system's grayed rendering
    ''' instead of the color adjustments.
    ''' </summary>
    Public Sub DrawIcon(ByVal grf As Graphics)
        If Not Picture Is Nothing Then
            ' Copying a multi-frame bitmap yields only the frame currently selected by
            ' SelectActiveFrame, which is how ActivePicture decides what appears.
            Dim newP As New System.Drawing.Bitmap(Picture)
            Dim centerW As Single = CInt(Me.Width) \ 2
            Dim centerH As Single = CInt(Me.Height) \ 2
            Dim centerPW As Single = CInt(newP.Width) \ 2
            Dim centerPH As Single = CInt(newP.Height) \ 2

            ' Transparency errors, such as GetPixel on an image smaller than 2x2 pixels, are
            ' swallowed, and the picture is then drawn without a transparent color.
            Try
                If AutoTransparency Then
                    Dim aC As Color = newP.GetPixel(1, 1)
                    newP.MakeTransparent(aC)
                Else
                    newP.MakeTransparent(TransparencyColor)
                End If
            Catch xex As Exception

            End Try

            Dim imgAttr As New System.Drawing.Imaging.ImageAttributes

            'Colormatrix für Graustufenfunktion
            Dim cM As New System.Drawing.Imaging.ColorMatrix

            If ShowPictureInGrayScale Then

                ' Each output channel becomes 0.3 R + 0.6 G + 0.1 B of the input; pure red (255,
                ' 0, 0) turns into gray 76.5 in all three channels, and alpha is unchanged.
                cM = New System.Drawing.Imaging.ColorMatrix(New Single()() _
                   {New Single() _
                       {0.3, 0.3, 0.3, 0, 0}, _
                       New Single() _
                       {0.6, 0.6, 0.6, 0, 0}, _
                       New Single() _
                       {0.1, 0.1, 0.1, 0, 0}, _
                       New Single() _
                       {0, 0, 0, 1, 0}, _
                       New Single() _
                       {0, 0, 0, 0, 1}})
                imgAttr.SetColorMatrix(cM)
            End If

            Dim tGF As Single

            ' Values below 1 lighten and values above 1 darken; None leaves the gamma at 1.
            Select Case GammaCorrection
                Case eGammaCorrection.None
                    tGF = 1
                Case eGammaCorrection.Lighter1
                    tGF = 0.2
                Case eGammaCorrection.Lighter2
                    tGF = 0.3
                Case eGammaCorrection.Lighter3
                    tGF = 0.4
                Case eGammaCorrection.Lighter4
                    tGF = 0.5
                Case eGammaCorrection.Lighter5
                    tGF = 0.6
                Case eGammaCorrection.Lighter6
                    tGF = 0.7
                Case eGammaCorrection.Lighter7
                    tGF = 0.8
                Case eGammaCorrection.Lighter8
                    tGF = 0.9
                Case eGammaCorrection.Darker1
                    tGF = 1.5
                Case eGammaCorrection.Darker2
                    tGF = 2
                Case eGammaCorrection.Darker3
                    tGF = 2.5
                Case eGammaCorrection.Darker4
                    tGF = 3
                Case eGammaCorrection.Darker5
                    tGF = 3.5
                Case eGammaCorrection.Darker6
                    tGF = 4
                Case eGammaCorrection.Darker7
                    tGF = 4.5
                Case eGammaCorrection.Darker8
                    tGF = 5
            End Select
            imgAttr.SetGamma(tGF)

            ' Matrix33 scales the alpha channel; for example, Medium turns an opaque pixel (alpha
            ' 255) into alpha 153.
            Select Case PictureTransparency
                Case ePictureTransparency.None
                    cM.Matrix33 = 1
                Case ePictureTransparency.Minimum
                    cM.Matrix33 = 0.8
                Case ePictureTransparency.Medium
                    cM.Matrix33 = 0.6
                Case ePictureTransparency.Maximum
                    cM.Matrix33 = 0.4
            End Select

            ' Applies the final matrix, so grayscale and the transparency scale take effect
            ' together.
            imgAttr.SetColorMatrix(cM)

            ' Enabled controls draw through DrawImageZoomable with the attributes; disabled ones
            ' use ControlPaint.DrawImageDisabled, which takes no attributes. Right and bottom
            ' positions subtract the picture size and FreeBorder; for a 200-pixel-wide control, a
            ' 32-pixel picture and FreeBorder 4, TopRight starts at x 164.
            Select Case PictureAlignment
                Case eTextAlignment.TopLeft
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(FreeBorder), CInt(FreeBorder), imgAttr, cM)
                    Else
                        ControlPaint.DrawImageDisabled(grf, newP, CInt(FreeBorder), CInt(FreeBorder), BackColor)
                    End If
                Case eTextAlignment.TopCenter
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(centerW - centerPW), CInt(FreeBorder), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(Me.Width \ 2 - newP.Width \ 2)
                        Dim xM As Integer = CInt(FreeBorder)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.TopRight
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt((CInt(Me.Width) - 2 * CInt(centerPW)) - CInt(FreeBorder)), CInt(FreeBorder), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(CInt(Me.Width) - CInt(FreeBorder) - newP.Width)
                        Dim xM As Integer = CInt(FreeBorder)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.MiddleLeft
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(FreeBorder), CInt(centerH - centerPH), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(FreeBorder)
                        Dim xM As Integer = CInt(Me.Height \ 2 - newP.Height \ 2)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.MiddleCenter
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(centerW - centerPW), CInt(centerH - centerPH), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(Me.Width \ 2 - newP.Width \ 2)
                        Dim xM As Integer = CInt(Me.Height \ 2 - newP.Height \ 2)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.MiddleRight
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt((CInt(Me.Width) - 2 * CInt(centerPW)) - CInt(FreeBorder)), CInt(centerH - centerPH), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(CInt(Me.Width) - CInt(FreeBorder) - newP.Width)
                        Dim xM As Integer = CInt(Me.Height \ 2 - newP.Height \ 2)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.BottomLeft
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(FreeBorder), CInt((CInt(Me.Height) - 2 * CInt(centerPH)) - CInt(FreeBorder)), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(FreeBorder)
                        Dim xM As Integer = CInt(CInt(Me.Height) - CInt(FreeBorder) - newP.Height)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If

                Case eTextAlignment.BottomCenter
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt(centerW - centerPW), CInt((CInt(Me.Height) - 2 * CInt(centerPH)) - CInt(FreeBorder)), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(Me.Width \ 2 - newP.Width \ 2)
                        Dim xM As Integer = CInt(CInt(Me.Height) - CInt(FreeBorder) - newP.Height)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If
                Case eTextAlignment.BottomRight
                    If Me.Enabled Then
                        DrawImageZoomable(grf, newP, CInt((CInt(Me.Width) - 2 * CInt(centerPW)) - CInt(FreeBorder)), CInt((CInt(Me.Height) - 2 * CInt(centerPH)) - CInt(FreeBorder)), imgAttr, cM)
                    Else
                        Dim xMF As Integer = CInt(CInt(Me.Width) - CInt(FreeBorder) - newP.Width)
                        Dim xM As Integer = CInt(CInt(Me.Height) - CInt(FreeBorder) - newP.Height)
                        ControlPaint.DrawImageDisabled(grf, newP, xMF, xM, BackColor)
                    End If

            End Select

            imgAttr.Dispose()
            newP.Dispose()
            newP = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Draws the gray shadow copy and then the picture itself. While the pointer rests on a HotMode
    ''' control, the picture rectangle grows around its center, but the shadow stays at the unzoomed
    ''' position.
    ''' </summary>
    Public Sub DrawImageZoomable(ByVal grf As Graphics, ByVal p As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal ia As System.Drawing.Imaging.ImageAttributes, ByVal cm As System.Drawing.Imaging.ColorMatrix)
        Dim rImg As New Rectangle(x, y, p.Width, p.Height)
        If mDrawFrame And HotMode Then
            Select Case HotModePictureStyle
                Case eHotModePictureStyle.Picture
                Case eHotModePictureStyle.ZoomIn2
                    ' Each ZoomIn step grows the picture by the enum's value in total, half on
                    ' each side; for a 32-pixel picture at (10, 10), ZoomIn4 gives (8, 8, 36, 36).
                    rImg.X -= 1
                    rImg.Y -= 1
                    rImg.Width += 2
                    rImg.Height += 2
                Case eHotModePictureStyle.ZoomIn4
                    rImg.X -= 2
                    rImg.Y -= 2
                    rImg.Width += 4
                    rImg.Height += 4
                Case eHotModePictureStyle.ZoomIn6
                    rImg.X -= 3
                    rImg.Y -= 3
                    rImg.Width += 6
                    rImg.Height += 6
                Case eHotModePictureStyle.ZoomIn8
                    rImg.X -= 4
                    rImg.Y -= 4
                    rImg.Width += 8
                    rImg.Height += 8
                Case eHotModePictureStyle.ZoomIn10
                    rImg.X -= 5
                    rImg.Y -= 5
                    rImg.Width += 10
                    rImg.Height += 10
            End Select

            DrawPictureShadow(grf, p, x, y, ia, cm)
            grf.DrawImage(p, rImg, 0, 0, p.Width, p.Height, GraphicsUnit.Pixel, ia)
        Else
            DrawPictureShadow(grf, p, x, y, ia, cm)
            grf.DrawImage(p, rImg, 0, 0, p.Width, p.Height, GraphicsUnit.Pixel, ia)
        End If
    End Sub

    ''' <summary>
    ''' Numeric values equal the total growth in pixels applied by DrawImageZoomable.
    ''' </summary>
    Public Enum eHotModePictureStyle
        Picture = 0
        ZoomIn2 = 2
        ZoomIn4 = 4
        ZoomIn6 = 6
        ZoomIn8 = 8
        ZoomIn10 = 10
    End Enum

    ''' <summary>
    ''' Draws a grayscale copy of the picture offset by 1 or 2 pixels with its own ImageAttributes.
    ''' The passed matrix object is overwritten with these gray values, and the alpha scale is set
    ''' back to 1, so the shadow ignores PictureTransparency.
    ''' </summary>
    Public Sub DrawPictureShadow(ByVal grf As Graphics, ByVal p As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal ia As System.Drawing.Imaging.ImageAttributes, ByVal cm As System.Drawing.Imaging.ColorMatrix)
        Dim myAttr As New System.Drawing.Imaging.ImageAttributes
        If Not PictureShadowStyle = ePictureShadowStyle.None Then
            cm.Matrix00 = 0.2
            cm.Matrix01 = 0.2
            cm.Matrix02 = 0.2
            cm.Matrix03 = 0
            cm.Matrix04 = 0
            cm.Matrix10 = 0.6
            cm.Matrix11 = 0.6
            cm.Matrix12 = 0.6
            cm.Matrix13 = 0
            cm.Matrix14 = 0
            cm.Matrix20 = 0.1
            cm.Matrix21 = 0.1
            cm.Matrix22 = 0.1
            cm.Matrix23 = 0
            cm.Matrix24 = 0
            cm.Matrix30 = 0
            cm.Matrix31 = 0
            cm.Matrix32 = 0
            cm.Matrix33 = 1
            cm.Matrix34 = 0
            cm.Matrix40 = 0
            cm.Matrix41 = 0
            cm.Matrix42 = 0
            cm.Matrix43 = 0
            cm.Matrix44 = 1
            myAttr.SetColorMatrix(cm)
            ' Starts at the picture position and moves in the chosen direction; BottomRight2
            ' places a picture at (10, 10) with its shadow at (12, 12).
            Dim rImg As New Rectangle(x, y, p.Width, p.Height)
            Select Case PictureShadowStyle
                Case ePictureShadowStyle.BottomRight1
                    rImg.X += 1
                    rImg.Y += 1
                Case ePictureShadowStyle.BottomLeft1
                    rImg.X -= 1
                    rImg.Y += 1
                Case ePictureShadowStyle.UpperLeft1
                    rImg.X -= 1
                    rImg.Y -= 1
                Case ePictureShadowStyle.UpperRight1
                    rImg.X += 1
                    rImg.Y -= 1
                Case ePictureShadowStyle.BottomRight2
                    rImg.X += 2
                    rImg.Y += 2
                Case ePictureShadowStyle.BottomLeft2
                    rImg.X -= 2
                    rImg.Y += 2
                Case ePictureShadowStyle.UpperLeft2
                    rImg.X -= 2
                    rImg.Y -= 2
                Case ePictureShadowStyle.UpperRight2
                    rImg.X += 2
                    rImg.Y -= 2
            End Select

            grf.DrawImage(p, rImg, 0, 0, p.Width, p.Height, GraphicsUnit.Pixel, myAttr)
        End If
    End Sub

    Public Enum ePictureShadowStyle
        None = 0
        UpperLeft1 = 1
        UpperRight1 = 2
        BottomLeft1 = 3
        BottomRight1 = 4
        UpperLeft2 = 5
        UpperRight2 = 6
        BottomLeft2 = 7
        BottomRight2 = 8
    End Enum

    ''' <summary>
    ''' Stamps a copy of NailPicture at corners or edge midpoints, using the same transparency
    ''' handling as DrawIcon but no color attributes. For 200x60, a 16-pixel nail and FreeBorder 2,
    ''' the upper-right copy lands at x 182 and the bottom copies at y 42.
    ''' </summary>
    Public Sub DrawNails(ByVal grf As Graphics)
        If Not NailPicture Is Nothing Then
            Dim newP As New System.Drawing.Bitmap(NailPicture)
            Dim centerW As Single = CInt(Me.Width) \ 2
            Dim centerH As Single = CInt(Me.Height) \ 2
            Dim centerPW As Single = CInt(newP.Width) \ 2
            Dim centerPH As Single = CInt(newP.Height) \ 2
            Try
                If AutoTransparency Then
                    Dim aC As Color = newP.GetPixel(1, 1)
                    newP.MakeTransparent(aC)
                Else
                    newP.MakeTransparent(TransparencyColor)
                End If
            Catch xex As Exception

            End Try

            Select Case NailAlignment
                Case eNailAlignment.UpperLeftCorner
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(FreeBorder))
                Case eNailAlignment.UpperRightCorner
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(FreeBorder))
                Case eNailAlignment.BottomLeftCorner
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
                Case eNailAlignment.BottomRightCorner
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
                Case eNailAlignment.LeftAndRight
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(centerH - centerPH))
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(centerH - centerPH))
                Case eNailAlignment.TopAndBottom
                    grf.DrawImage(newP, CInt(centerW - centerPW), CInt(FreeBorder))
                    grf.DrawImage(newP, CInt(centerW - centerPW), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
                Case eNailAlignment.EveryCorner
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(FreeBorder))
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(FreeBorder))
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
                Case eNailAlignment.EverySide
                    grf.DrawImage(newP, CInt(FreeBorder), CInt(centerH - centerPH))
                    grf.DrawImage(newP, CInt(CInt(Me.Width) - 2 * CInt(centerPW) - CInt(FreeBorder)), CInt(centerH - centerPH))
                    grf.DrawImage(newP, CInt(centerW - centerPW), CInt(FreeBorder))
                    grf.DrawImage(newP, CInt(centerW - centerPW), CInt(CInt(Me.Height) - 2 * CInt(centerPH) - CInt(FreeBorder)))
            End Select

            newP.Dispose()
            newP = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Draws the frame chosen by FrameStyle whenever the frame flag or DrawFrameInHotMode allows
    ''' it. Rectangle and ellipse styles use rFrame, which respects the header; the polygon and
    ''' button styles compute their own bounds.
    ''' </summary>
    Public Sub DrawFrame(ByVal e As System.Drawing.Graphics)
        If HasToDrawFrame Or DrawFrameInHotMode Then
            Dim myFreeBorder As Integer = FreeBorderFrame
            ' One pixel is subtracted because DrawRectangle covers width + 1 pixels; at 100x40
            ' with no inset and no header, the rectangle (0, 0, 99, 39) hits the last column and
            ' row exactly.
            Dim rFrame As New Rectangle(0 + myFreeBorder, 0 + myFreeBorder + FreeBackHeader, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - FreeBackHeader - 1)

            Select Case FrameStyle
                Case eFrameStyle.None
                Case eFrameStyle.SimpleRectangle
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    e.DrawRectangle(gPen, rFrame)
                    gPen.Dispose()

                Case eFrameStyle.Rectangle
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    ' Draws OuterFrameWidth concentric one-pixel rectangles, each one pixel
                    ' further in. Pixel3 on (0, 0, 99, 39) gives (0, 0, 99, 39), (1, 1, 97, 37)
                    ' and (2, 2, 95, 35); Pixel0 draws nothing.
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawRectangle(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next

                Case eFrameStyle.DoubleRectangle
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    Dim gPenShadow As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor))
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawRectangle(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next
                    ' The inner ring starts after the outer lines plus the gap. With outer 2 and
                    ' distance 1 the inset is 3, so the first inner rectangle on a 99x39 frame is
                    ' (3, 3, 93, 33).
                    Dim mDisFB As Integer = CInt(FrameDistance) + CInt(OuterFrameWidth)
                    Dim mAddFB As Integer = 2 * mDisFB
                    For x As Integer = 0 To CInt(InnerFrameWidth) - 1
                        e.DrawRectangle(gPenShadow, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - 2 * x - mAddFB, rFrame.Height - 2 * x - mAddFB)
                    Next

                Case eFrameStyle.SimpleRectangleGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    e.DrawRectangle(gPen, rFrame)

                Case eFrameStyle.RectangleGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawRectangle(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next

                Case eFrameStyle.DoubleRectangleGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    ' The inner ring's gradient runs in the opposite color order from the outer
                    ' ring.
                    Dim rGradShadowBrush As New LinearGradientBrush(rFrame, FrameShadowColor, FrameColor, Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    Dim gPenShadow As New Pen(rGradShadowBrush)
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawRectangle(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next
                    Dim mDisFB As Integer = CInt(FrameDistance) + CInt(OuterFrameWidth)
                    Dim mAddFB As Integer = 2 * mDisFB
                    For x As Integer = 0 To CInt(InnerFrameWidth) - 1
                        e.DrawRectangle(gPenShadow, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - 2 * x - mAddFB, rFrame.Height - 2 * x - mAddFB)
                    Next

                Case eFrameStyle.SimpleEllipse
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    e.DrawEllipse(gPen, rFrame)

                Case eFrameStyle.Ellipse
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawEllipse(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next

                Case eFrameStyle.DoubleEllipse
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    Dim gPenShadow As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor))
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawEllipse(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next
                    Dim mDisFB As Integer = CInt(FrameDistance) + CInt(OuterFrameWidth)
                    Dim mAddFB As Integer = 2 * mDisFB
                    For x As Integer = 0 To CInt(InnerFrameWidth) - 1
                        e.DrawEllipse(gPenShadow, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - 2 * x - mAddFB, rFrame.Height - 2 * x - mAddFB)
                    Next

                Case eFrameStyle.SimpleEllipseGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    e.DrawEllipse(gPen, rFrame)

                Case eFrameStyle.EllipseGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawEllipse(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next

                Case eFrameStyle.DoubleEllipseGradient
                    Dim rGradBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameColor), Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Me.FrameGradientMode)
                    Dim rGradSBrush As New LinearGradientBrush(rFrame, Color.FromArgb(FrameAlphaBlending, FrameShadowColor), Color.FromArgb(FrameAlphaBlending, FrameColor), Me.FrameGradientMode)
                    Dim gPen As New Pen(rGradBrush)
                    Dim gPenShadow As New Pen(rGradSBrush)

                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawEllipse(gPen, rFrame.X + x, rFrame.Y + x, rFrame.Width - 2 * x, rFrame.Height - 2 * x)
                    Next
                    Dim mDisFB As Integer = CInt(FrameDistance) + CInt(OuterFrameWidth)
                    Dim mAddFB As Integer = 2 * mDisFB
                    For x As Integer = 0 To CInt(InnerFrameWidth) - 1
                        e.DrawEllipse(gPenShadow, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - 2 * x - mAddFB, rFrame.Height - 2 * x - mAddFB)
                    Next

                Case eFrameStyle.Simple3D
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    Dim gPenShadow As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor))
                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        ' Shadow color on the top and left edges and frame color on the bottom and
                        ' right. With the defaults (white and dark gray) this looks raised. The
                        ' right and bottom edges sit at x = rFrame.Width and y = rFrame.Height,
                        ' which are the far edges only when inset and header are 0.
                        e.DrawLine(gPenShadow, rFrame.X + x, rFrame.Y + x, rFrame.Width - x, rFrame.Y + x)
                        e.DrawLine(gPenShadow, rFrame.X + x, rFrame.Y + x, rFrame.X + x, rFrame.Height - x)
                        e.DrawLine(gPen, rFrame.X + x, rFrame.Height - x, rFrame.Width - x, rFrame.Height - x)
                        e.DrawLine(gPen, rFrame.Width - x, rFrame.Y + x, rFrame.Width - x, rFrame.Height - x)
                    Next

                Case eFrameStyle.Double3D
                    Dim gPen As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor))
                    Dim gPenShadow As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor))

                    For x As Integer = 0 To CInt(OuterFrameWidth) - 1
                        e.DrawLine(gPenShadow, rFrame.X + x, rFrame.Y + x, rFrame.Width - x, rFrame.Y + x)
                        e.DrawLine(gPenShadow, rFrame.X + x, rFrame.Y + x, rFrame.X + x, rFrame.Height - x)
                        e.DrawLine(gPen, rFrame.X + x, rFrame.Height - x, rFrame.Width - x, rFrame.Height - x)
                        e.DrawLine(gPen, rFrame.Width - x, rFrame.Y + x, rFrame.Width - x, rFrame.Height - x)
                    Next
                    Dim mDisFB As Integer = CInt(FrameDistance) + CInt(OuterFrameWidth)
                    Dim mAddFB As Integer = 2 * mDisFB
                    ' The inner ring swaps the colors, so the inner step looks recessed against
                    ' the outer one.
                    For x As Integer = 0 To CInt(InnerFrameWidth) - 1
                        e.DrawLine(gPen, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - x - mDisFB, rFrame.Y + x + mDisFB)
                        e.DrawLine(gPen, rFrame.X + x + mDisFB, rFrame.Y + x + mDisFB, rFrame.X + x + mDisFB, rFrame.Height - x - mDisFB)
                        e.DrawLine(gPenShadow, rFrame.X + x + mDisFB, rFrame.Height - x - mDisFB, rFrame.Width - x - mDisFB, rFrame.Height - x - mDisFB)
                        e.DrawLine(gPenShadow, rFrame.Width - x - mDisFB, rFrame.Y + x + mDisFB, rFrame.Width - x - mDisFB, rFrame.Height - x - mDisFB)
                    Next

                Case eFrameStyle.Hexagon
                    ' Pen width comes from OuterFrameWidth. The polygon uses the full control size
                    ' without inset or header, and edges alternate between frame and shadow color.
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim wide As Single
                    Select Case PolygonWideMode
                        Case eWideMode.Standard
                            wide = 120
                        Case eWideMode.Small
                            wide = 100
                        Case eWideMode.Medium
                            wide = 50
                        Case eWideMode.Large
                            wide = 30
                        Case eWideMode.Maximum
                            wide = 10
                    End Select
                    Dim newW As Single = Me.Width - wide
                    Dim points As Single = CLng(wide) \ 2
                    ' Half the control height, without the header offset that the background
                    ' hexagon includes.
                    Dim shift2 As Single = Me.Height \ 2

                    Dim mPTop As New PointF(points, 0)
                    Dim mPTopRight As New PointF(newW + points, 0)
                    Dim mPRight As New PointF(Me.Width, shift2)
                    Dim mPBottomRight As New PointF(newW + points, shift2 * 2)
                    Dim mPBottomLeft As New PointF(points, shift2 * 2)
                    Dim mPLeft As New PointF(0, shift2)

                    e.DrawLine(hP, mPTop, mPTopRight)
                    e.DrawLine(sP, mPTopRight, mPRight)
                    e.DrawLine(hP, mPRight, mPBottomRight)
                    e.DrawLine(sP, mPBottomRight, mPBottomLeft)
                    e.DrawLine(hP, mPBottomLeft, mPLeft)
                    e.DrawLine(sP, mPLeft, mPTop)

                Case eFrameStyle.Octagon
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim wide As Single
                    Select Case PolygonWideMode
                        Case eWideMode.Standard
                            wide = 120
                        Case eWideMode.Small
                            wide = 100
                        Case eWideMode.Medium
                            wide = 50
                        Case eWideMode.Large
                            wide = 30
                        Case eWideMode.Maximum
                            wide = 10
                    End Select
                    Dim newW As Single = Me.Width - wide
                    Dim points As Single = CLng(wide) \ 2
                    Dim shift2 As Single = Me.Height \ 2

                    Dim mPTopLeft As New PointF(points, 0)
                    Dim mPTopRight As New PointF(newW + points, 0)
                    ' The side vertices sit at a quarter and three quarters of the height; for
                    ' Height 60 these are y 15 and 45.
                    Dim mPRightTop As New PointF(Me.Width, CLng(shift2) \ 2)
                    Dim mPRightBottom As New PointF(Me.Width, shift2 * 1.5)
                    Dim mPBottomRight As New PointF(newW + points, shift2 * 2)
                    Dim mPBottomLeft As New PointF(points, shift2 * 2)
                    Dim mPLeftBottom As New PointF(0, shift2 * 1.5)
                    Dim mPLeftTop As New PointF(0, CLng(shift2) \ 2)

                    e.DrawLine(hP, mPTopLeft, mPTopRight)
                    e.DrawLine(sP, mPTopRight, mPRightTop)
                    e.DrawLine(hP, mPRightTop, mPRightBottom)
                    e.DrawLine(sP, mPRightBottom, mPBottomRight)
                    e.DrawLine(hP, mPBottomRight, mPBottomLeft)
                    e.DrawLine(sP, mPBottomLeft, mPLeftBottom)
                    e.DrawLine(hP, mPLeftBottom, mPLeftTop)
                    e.DrawLine(sP, mPLeftTop, mPTopLeft)

                Case eFrameStyle.RoundedButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    ' Uses the FreeBorderFrame inset but not the header. The arcs get the frame
                    ' color and the straight top and bottom edges the shadow color.
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height, rHeader.Height)
                    Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height, rHeader.Y, rHeader.Height, rHeader.Height)
                    e.DrawArc(hP, rLeft, 90, 180)
                    e.DrawArc(hP, rRight, 270, 180)
                    e.DrawLine(sP, rHeader.X + rHeader.Height \ 2, rHeader.Y, rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y)
                    e.DrawLine(sP, rHeader.X + rHeader.Height \ 2, rHeader.Y + rHeader.Height, rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height)
                Case eFrameStyle.RectangleButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    ' These boxes divide with "/" and round with CInt, which rounds halves to
                    ' even. A rectangle height of 39 gives 19.5, rounded to 20, while gPaW uses
                    ' integer division and gives 9.
                    Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, CInt(rHeader.Y + rHeader.Height / 2), CInt(rHeader.Height / 2), CInt(rHeader.Height / 2))
                    Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, CInt(rHeader.Height / 2), CInt(rHeader.Height / 2))
                    Dim rRightTop As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height / 2), rHeader.Y, CInt(rHeader.Height / 2), CInt(rHeader.Height / 2))
                    Dim rRightBottom As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height / 2), CInt(rHeader.Y + rHeader.Height / 2), CInt(rHeader.Height / 2), CInt(rHeader.Height / 2))
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    Dim gPaW As Integer = rHeader.Height \ 4
                    e.DrawArc(hP, rLeftBottom, 90, 90)
                    ' The path collects each arc only so that GetLastPoint can return the arc's
                    ' end point; the connecting line in the shadow color starts there.
                    gPa.AddArc(rLeftBottom, 90, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(0 + myFreeBorder, gPaW + myFreeBorder))
                    e.DrawArc(hP, rLeftTop, 180, 90)
                    gPa.AddArc(rLeftTop, 180, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.Width - gPaW + myFreeBorder, 0 + myFreeBorder))
                    e.DrawArc(hP, rRightTop, 270, 90)
                    gPa.AddArc(rRightTop, 270, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.Width + myFreeBorder, rHeader.Height - gPaW + myFreeBorder))
                    e.DrawArc(hP, rRightBottom, 360, 90)
                    gPa.AddArc(rRightBottom, 360, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(gPaW + myFreeBorder, rHeader.Height + myFreeBorder))
                Case eFrameStyle.RoundCornerButton1
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, CInt(rHeader.Y + rHeader.Height \ 2), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim rRightTop As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height \ 2), CInt(rHeader.Y), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    Dim gPaW As Integer = rHeader.Height \ 4
                    e.DrawArc(hP, rLeftBottom, 90, 90)
                    gPa.AddArc(rLeftBottom, 90, 90)
                    ' The two lines meeting at the square top-left corner are drawn separately,
                    ' one from the arc to the top and one along the top edge.
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(0 + myFreeBorder, 0))
                    e.DrawLine(sP, New PointF(0, 0 + myFreeBorder), New PointF(rHeader.Width - gPaW + myFreeBorder, 0 + myFreeBorder))
                    e.DrawArc(hP, rRightTop, 270, 90)
                    gPa.AddArc(rRightTop, 270, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.Width + myFreeBorder, rHeader.Height + 2 * myFreeBorder))
                    e.DrawLine(sP, New PointF(rHeader.Width + myFreeBorder, rHeader.Height + myFreeBorder), New PointF(gPaW + myFreeBorder, rHeader.Height + myFreeBorder))
                Case eFrameStyle.RoundCornerButton2
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, CInt(rHeader.Y + rHeader.Height \ 2), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim rRightTop As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height \ 2), CInt(rHeader.Y), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim rRightBottom As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height \ 2), CInt(rHeader.Y + rHeader.Height \ 2), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    Dim gPaW As Integer = rHeader.Height \ 4
                    e.DrawArc(hP, rLeftTop, 180, 90)
                    gPa.AddArc(rLeftTop, 180, 90)
                    ' Squares off the top-right corner with two lines, then draws the bottom-right
                    ' arc and squares off the bottom-left corner the same way.
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.Width + 2 * myFreeBorder, 0 + myFreeBorder))
                    e.DrawLine(sP, New PointF(rHeader.Width + myFreeBorder, 0 + myFreeBorder), New PointF(rHeader.Width + myFreeBorder, rHeader.Height - gPaW + myFreeBorder))
                    e.DrawArc(hP, rRightBottom, 360, 90)
                    gPa.AddArc(rRightBottom, 360, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(0, rHeader.Height + myFreeBorder))
                    e.DrawLine(sP, New PointF(myFreeBorder, rHeader.Height + myFreeBorder), New PointF(0 + myFreeBorder, gPaW + myFreeBorder))
                Case eFrameStyle.RoundedTopButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim gPaW As Integer = rHeader.Height \ 4
                    Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    e.DrawArc(hP, rLeft, 180, 90)
                    gPa.AddArc(rLeft, 180, 90)
                    ' The top edge between the two arcs uses the frame color; the sides and bottom
                    ' use the shadow color and extend half the inset beyond the rectangle.
                    e.DrawLine(hP, gPa.GetLastPoint, New PointF(rHeader.X + rHeader.Width - gPaW, rHeader.Y))
                    e.DrawArc(hP, rRight, 270, 90)
                    gPa.AddArc(rRight, 270, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.X + rHeader.Width, rHeader.Y + rHeader.Height + myFreeBorder \ 2))
                    e.DrawLine(sP, New PointF(rHeader.X + rHeader.Width, rHeader.Y + rHeader.Height), New PointF(rHeader.X, rHeader.Y + rHeader.Height))
                    e.DrawLine(sP, New PointF(rHeader.X, rHeader.Y + rHeader.Height + myFreeBorder \ 2), New PointF(rHeader.X, rHeader.Y + gPaW))
                Case eFrameStyle.RoundedBottomButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim gPaW As Integer = rHeader.Height \ 4
                    Dim rLeft As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim rRight As Rectangle = New Rectangle(rHeader.X + rHeader.Width - rHeader.Height \ 2, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    e.DrawArc(hP, rRight, 360, 90)
                    gPa.AddArc(rRight, 360, 90)
                    ' The bottom edge between the two arcs uses the frame color; the top and right
                    ' side use the shadow color.
                    e.DrawLine(hP, gPa.GetLastPoint, New PointF(rHeader.X + gPaW, rHeader.Y + rHeader.Height))
                    e.DrawArc(hP, rLeft, 90, 90)
                    gPa.AddArc(rLeft, 90, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Y - myFreeBorder / 2))
                    e.DrawLine(sP, New PointF(rHeader.X, rHeader.Y), New PointF(rHeader.Width, rHeader.Y))
                    e.DrawLine(sP, New PointF(rHeader.X + rHeader.Width - myFreeBorder \ 2, rHeader.Y - myFreeBorder / 2), New PointF(rHeader.X + rHeader.Width, rHeader.Y + rHeader.Height - gPaW))
                Case eFrameStyle.RoundedLeftButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim gPaW As Integer = rHeader.Height \ 4
                    Dim rLeftBottom As Rectangle = New Rectangle(rHeader.X, rHeader.Y + rHeader.Height \ 2, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim rLeftTop As Rectangle = New Rectangle(rHeader.X, rHeader.Y, rHeader.Height \ 2, rHeader.Height \ 2)
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    e.DrawArc(hP, rLeftBottom, 90, 90)
                    gPa.AddArc(rLeftBottom, 90, 90)
                    ' The left edge between the two arcs uses the frame color; the top, right side
                    ' and bottom use the shadow color.
                    e.DrawLine(hP, gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Y + gPaW))
                    e.DrawArc(hP, rLeftTop, 180, 90)
                    gPa.AddArc(rLeftTop, 180, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.X + rHeader.Width, rHeader.Y))
                    e.DrawLine(sP, New PointF(rHeader.X + rHeader.Width, rHeader.Y - myFreeBorder / 2), New PointF(rHeader.X + rHeader.Width, rHeader.Y + rHeader.Height))
                    e.DrawLine(sP, New PointF(rHeader.X + rHeader.Width + myFreeBorder / 2, rHeader.Y + rHeader.Height), New PointF(rHeader.X + gPaW, rHeader.Y + rHeader.Height))
                Case eFrameStyle.RoundedRightButton
                    Dim hP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameColor), CType(OuterFrameWidth, Single))
                    Dim sP As New Pen(Color.FromArgb(FrameAlphaBlending, FrameShadowColor), CType(OuterFrameWidth, Single))
                    Dim rHeader As Rectangle = New Rectangle(0 + myFreeBorder, 0 + myFreeBorder, Me.Width - 2 * myFreeBorder - 1, Me.Height - 2 * myFreeBorder - 1)
                    Dim gPaW As Integer = rHeader.Height \ 4
                    Dim rRightTop As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height \ 2), CInt(rHeader.Y), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim rRightBottom As Rectangle = New Rectangle(CInt(rHeader.X + rHeader.Width - rHeader.Height \ 2), CInt(rHeader.Y + rHeader.Height \ 2), CInt(rHeader.Height \ 2), CInt(rHeader.Height \ 2))
                    Dim gPa As New System.Drawing.Drawing2D.GraphicsPath
                    e.DrawArc(hP, rRightTop, 270, 90)
                    gPa.AddArc(rRightTop, 270, 90)
                    ' The right edge between the two arcs uses the frame color; the bottom, left
                    ' side and top use the shadow color.
                    e.DrawLine(hP, gPa.GetLastPoint, New PointF(rHeader.X + rHeader.Width, rHeader.Y + rHeader.Height - gPaW))
                    e.DrawArc(hP, rRightBottom, 360, 90)
                    gPa.AddArc(rRightBottom, 360, 90)
                    e.DrawLine(sP, gPa.GetLastPoint, New PointF(rHeader.X, rHeader.Y + rHeader.Height))
                    e.DrawLine(sP, New PointF(rHeader.X, rHeader.Y + rHeader.Height + myFreeBorder / 2), New PointF(rHeader.X, rHeader.Y - myFreeBorder / 2))
                    e.DrawLine(sP, New PointF(rHeader.X, rHeader.Y), New PointF(rHeader.X + rHeader.Width - gPaW, rHeader.Y))
            End Select
        End If

    End Sub

#End Region

#Region "Name Eigenschaften"
    ''' <summary>
    ''' Grouped as plain, multi-line and double versions for rectangles and ellipses, their gradient
    ''' counterparts, two 3D styles, two polygons and eight button shapes; each member has a branch
    ''' in DrawFrame.
    ''' </summary>
    Public Enum eFrameStyle
        None = 0

        SimpleRectangle = 1
        Rectangle = 2
        DoubleRectangle = 3

        SimpleRectangleGradient = 4
        RectangleGradient = 5
        DoubleRectangleGradient = 6

        SimpleEllipse = 7
        Ellipse = 8
        DoubleEllipse = 9

        SimpleEllipseGradient = 10
        EllipseGradient = 11
        DoubleEllipseGradient = 12

        Simple3D = 13
        Double3D = 14

        Hexagon = 15
        Octagon = 16

        RoundedButton = 17
        RectangleButton = 18
        RoundCornerButton1 = 19
        RoundCornerButton2 = 20
        RoundedTopButton = 21
        RoundedBottomButton = 22
        RoundedLeftButton = 23
        RoundedRightButton = 24
    End Enum

    Public Enum eBackStyle
        ColorOrImage = 0
        LinearGradientColor = 1
        PathGradientColor = 2
    End Enum

    Public Enum ePictureTransparency
        None = 0
        Minimum = 1
        Medium = 2
        Maximum = 3
    End Enum

    Public Enum eRectangleStyle
        Standard = 2
        Large = 4
        Medium = 6
        Small = 8
    End Enum

    Public Enum eRotationType
        None = 0
        Center = 1
    End Enum

    Public Enum eTextRotationType
        None = 0
        Clock = 1
        ClockReverse = 2
    End Enum

    Public Enum eAnimationMode
        None = 0
        vorwärts_endlos = 1
        rückwärts_endlos = 2
        vorwärts_einfach = 3
        rückwärts_einfach = 4
        zufällige_Bildfolge = 5
    End Enum

    Public Enum eSpecialColorType
        Rainbow = 0
        ReverseRainbow = 1
        RainbowBlending = 2
        ReverseRainbowBlending = 3
        GrayScale = 4
        ReverseGreyScale = 5
        FocusScaleMinimum = 6
        FocusScaleSmall = 7
        FocusScaleMedium = 8
        FocusScaleLarge = 9
        FocusScaleMaximum = 10
    End Enum

    Public Enum ePercentStyle
        LeftToRight = 0
        RightToLeft = 1
        TopToBottom = 2
        BottomToTop = 3
        CenterToFrame = 4
    End Enum

    Public Enum eStyleSimpleFrame
        Color = 0
        Gradient = 1
        Brush = 2
        Image = 3
    End Enum

    ''' <summary>
    ''' No explicit values are given, so Raised is 0 and None is 12; a zeroed value therefore means
    ''' Raised.
    ''' </summary>
    Public Enum eMode3D
        Raised
        Sunken
        RaisedByFontSize
        SunkenByFontSize
        ShadowLeft
        ShadowRight
        ShadowTop
        ShadowBottom
        ShadowLeftByFontSize
        ShadowRightByFontSize
        ShadowTopByFontSize
        ShadowBottomByFontSize
        [None]
        UserDefined
    End Enum

    Public Enum eMirrorEffects
        [None]
        Horizontal
        Vertical
        HoricontalVertical
    End Enum

    Public Enum eSpecialEffect
        None = 0
        Outlined
        StretchTop
        StretchLeft
        StretchRight
        StretchBottom
        StretchClient
    End Enum

    Public Enum eTextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' <summary>
    ''' No explicit values are given, so LeftAndRight is 0; the field default EveryCorner is set
    ''' explicitly.
    ''' </summary>
    Public Enum eNailAlignment
        LeftAndRight
        TopAndBottom
        UpperLeftCorner
        UpperRightCorner
        BottomLeftCorner
        BottomRightCorner
        EveryCorner
        EverySide
    End Enum

    ''' <summary>
    ''' Large gives the smallest edge shift and Small the largest, according to the divisors in the
    ''' stretch functions.
    ''' </summary>
    Public Enum eStretchFactor
        Standard = 0
        Small = 1
        Medium = 2
        Large = 3
    End Enum

    Public Enum eEffectFill
        None = 0
        SolidShadowColor
        GradientShadowColor
        ShadowHatchBrush
        ShadowTextureBrush
    End Enum

    ''' <summary>
    ''' Lighter1 to Lighter8 map to gamma 0.2 to 0.9, and Darker1 to Darker8 map to 1.5 to 5.
    ''' </summary>
    Public Enum eGammaCorrection
        None = 0
        Lighter1 = 1
        Lighter2 = 2
        Lighter3 = 3
        Lighter4 = 4
        Lighter5 = 5
        Lighter6 = 6
        Lighter7 = 7
        Lighter8 = 8
        Darker1 = 9
        Darker2 = 10
        Darker3 = 11
        Darker4 = 12
        Darker5 = 13
        Darker6 = 14
        Darker7 = 15
        Darker8 = 16
    End Enum

    ''' <summary>
    ''' The numeric value is the pixel count that DrawFrame uses as loop count or pen width.
    ''' </summary>
    Public Enum eFrameLineWidth
        Pixel0 = 0
        Pixel1 = 1
        Pixel2 = 2
        Pixel3 = 3
        Pixel4 = 4
        Pixel5 = 5
        Pixel6 = 6
        Pixel7 = 7
        Pixel8 = 8
        Pixel9 = 9
        Pixel10 = 10
    End Enum

    Public Enum eBrushType
        SolidColor
        GradientColor
        HatchBrush
        TextureBrush
    End Enum

#End Region

    ''' <summary>
    ''' MouseHover fires only after the pointer has rested for the system hover time, so the hot
    ''' state starts after a short delay rather than on entry. Xor toggles the underline style, so
    ''' this must stay paired with the toggle on leave.
    ''' </summary>
    Protected Overrides Sub OnMouseHover(ByVal e As System.EventArgs)
        IsMouseInControl = True
        If HotMode Then
            If HotModeFontUnderline Then
                Me.Font = New System.Drawing.Font(Me.Font, Me.Font.Style Xor FontStyle.Underline)
            End If
            mDrawFrame = True
            RePaint()
        End If
        MyBase.OnMouseHover(e)
    End Sub

    ''' <summary>
    ''' Toggles the underline back and hides the frame. The base call then raises MouseLeave, which
    ''' runs the handler further down.
    ''' </summary>
    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        IsMouseInControl = False
        If HotMode Then
            If HotModeFontUnderline Then
                ' If the pointer leaves before MouseHover fired, this Xor adds an underline
                ' instead of removing it; the MouseLeave handler, raised afterwards by the base
                ' call, then removes it again.
                Me.Font = New System.Drawing.Font(Me.Font, Me.Font.Style Xor FontStyle.Underline)
            End If
            mDrawFrame = False
            RePaint()
        End If
        MyBase.OnMouseLeave(e)
    End Sub

    ''' <summary>
    ''' Full repaint on resize, in addition to the ResizeRedraw style set in the constructor.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        Me.Invalidate()
        MyBase.OnResize(e)
    End Sub

    Private Sub Text3D_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Invalidates the parent so that the area around a transparent control is redrawn after a
        ' size change.
        If Not Me.Parent Is Nothing Then Me.Parent.Invalidate()
        Me.Invalidate()
    End Sub

    Private Sub Text3D_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Runs after OnMouseLeave. It removes an underline left in place, clears the pressed state so
    ''' the next entry does not start with swapped colors, and repaints.
    ''' </summary>
    Private Sub Text3D_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        IsMouseInControl = False

        If HotModeFontUnderline And Me.Font.Underline Then
            Me.Font = New System.Drawing.Font(Me.Font, Me.Font.Style Xor FontStyle.Underline)
        End If

        IsMouseDown = False

        Invalidate()
    End Sub

    Protected Overrides Sub OnMove(ByVal e As System.EventArgs)
        ' Invalidates the parent so the old location is repainted. The base call then raises Move,
        ' whose handler repaints this control.
        If Not Me.Parent Is Nothing Then Me.Parent.Invalidate()
        MyBase.OnMove(e)
    End Sub

    ''' <summary>
    ''' With a transparent BackColor, the base call paints the parent's background into this control
    ''' before OnPaint draws on top.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
    End Sub

    ''' <summary>
    ''' Releasing the button restores the normal hot-mode gradient order.
    ''' </summary>
    Private Sub Text3D_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        IsMouseDown = False
        Invalidate()
    End Sub
    ''' <summary>
    ''' Pressing swaps the hot-mode gradient colors; the repaint shows the change immediately.
    ''' </summary>
    Private Sub Text3D_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        IsMouseDown = True
        Invalidate()
    End Sub

    Private Sub Text3D_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub


End Class
