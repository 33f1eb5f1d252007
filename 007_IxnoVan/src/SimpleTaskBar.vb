' Implements a collapsible container panel whose top strip is the header button ButtonCtl, and
' whose height follows that button's collapse and expand events. A collapse saves the current
' height in OldHeight and then either shrinks the panel at once or starts TimerCtl. Each tick
' moves the height one pixel toward the header height or back toward OldHeight, and ExpandMode
' tells the tick which way to go. A restore in Normal mode needs an earlier collapse to have set
' HeightSaved. Most members relay ButtonCtl's appearance under Button-prefixed names, apply blue
' gradient presets to the panel, and turn scroll messages into a Scroll event.
<System.ComponentModel.Designer("System.Windows.Forms.Design.ParentControlDesigner,System.Design", GetType(System.ComponentModel.Design.IDesigner))> _
Partial Public Class SimpleTaskBar

    ''' <summary>
    ''' InitializeComponent runs first so that ButtonCtl and TimerCtl exist before the header height
    ''' is read and its state is set below.
    ''' </summary>
    Public Sub New()    ' 11.05.05

        MyBase.New()

        'Dieser Aufruf ist für den Komponenten-Designer erforderlich.
        InitializeComponent()

        ' ResizeRedraw makes every height change during the Rising animation repaint the whole
        ' surface instead of only the newly exposed strip.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        ' This style has to be set before the transparent BackColor further down, because Windows
        ' Forms throws an ArgumentException when a control without it is given a transparent back
        ' color.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.SetStyle(ControlStyles.Selectable, True)
        ' DoubleBuffer together with AllPaintingInWmPaint and UserPaint draws each frame off
        ' screen inside WM_PAINT alone, which keeps the one-pixel animation steps from flickering.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.ContainerControl, True)

        'Die Panel3D-Eigenschaften einschalten
        Me.AutoScroll = True
        Me.BackColor = Color.Transparent

        ' Taken from the header height minus two, so a 24-pixel header gives 22. The value is
        ' computed once here and is not updated if the header height changes later.
        FreeBackHeader = Me.ButtonCtl.Height - 2
        ' Puts the header into its expanded state to match mDisplayMode's default of Expanded,
        ' then repaints it so the expanded picture is shown from the start.
        Me.ButtonCtl.ButtonState = TaskBarButton.eState.Expanded
        Me.ButtonCtl.Invalidate()

    End Sub

    ''' <summary>
    ''' Each Reverse member applies the same preset as its partner and then swaps the two gradient
    ''' colours. The digit picks the direction: 1 horizontal, 2 vertical, 3 backward diagonal, 4
    ''' forward diagonal. None makes SetColorStyle return without changes.
    ''' </summary>
    Enum eColorStyle
        None = 0
        XPDarkBlue1
        XPDarkBlueReverse1
        XPDarkBlue2
        XPDarkBlueReverse2
        XPDarkBlue3
        XPDarkBlueReverse3
        XPDarkBlue4
        XPDarkBlueReverse4
        XPLightBlue1
        XPLightBlueReverse1
        XPLightBlue2
        XPLightBlueReverse2
        XPLightBlue3
        XPLightBlueReverse3
        XPLightBlue4
        XPLightBlueReverse4
    End Enum

    Enum eDisplayMode
        Expanded = 0
        Collapsed
    End Enum

    ''' <summary>
    ''' Normal resizes in one step, while Rising moves the height one pixel per TimerCtl tick.
    ''' </summary>
    Enum eExpandCollapseMode
        Normal = 0
        Rising
    End Enum

    ''' <summary>
    ''' Tells Scroll subscribers which scroll bar produced the message.
    ''' </summary>
    Enum eScrollBar
        Vertical = 0
        Horizontal
    End Enum
    ''' <summary>
    ''' Raised at the end of every expand request, after the height is restored (Normal) or the
    ''' timer is started (Rising), so with Rising the panel is still growing when handlers run.
    ''' </summary>
    Public Event TaskbarExanded()
    ''' <summary>
    ''' Raised at the end of every collapse request; with Rising the panel has not shrunk yet when
    ''' handlers run.
    ''' </summary>
    Public Event TaskbarCollapsed()

    ''' <summary>
    ''' Shadows any inherited Scroll member. WndProc raises it before the base class processes the
    ''' scroll message, so handlers see the scroll position from before the scroll.
    ''' </summary>
    Public Shadows Event Scroll(ByVal sender As Object, ByVal Type As eScrollBar)

    ''' <summary>
    ''' This is the height to return to when expanding. Field initializers run after the base
    ''' constructor and before InitializeComponent, so it starts with the height the base class
    ''' left, not the designer's 168. Each collapse that does not interrupt a Rising animation
    ''' overwrites it with the current height. It only
    ''' ever receives values copied from Height, so the whole-pixel comparisons in the tick handler
    ''' can become exactly equal.
    ''' </summary>
    Dim OldHeight As Single = Me.Height

    ''' <summary>
    ''' This is True once a collapse has saved a height into OldHeight.
    ''' </summary>
    Dim HeightSaved As Boolean = False


    ''' <summary>
    ''' Backing field for ColorStyle. Its initial value is only stored and is not applied to the
    ''' background until the setter runs, and SetColorStyle resets it to None after applying any
    ''' preset.
    ''' </summary>
    Dim mColorStyle As eColorStyle = eColorStyle.XPDarkBlue1


    ''' <summary>
    ''' Setting the mode runs the same handlers that the header button's events use, so a value
    ''' assigned in code resizes the panel just as a click would.
    ''' </summary>
    <System.ComponentModel.Category("Aufgabenbreichsdarstellung"), _
    System.ComponentModel.Description("Anzeigemodus (ein- oder ausgeklappt)")> _
   Public Property DisplayMode() As eDisplayMode
        Get
            Return mDisplayMode
        End Get
        Set(ByVal Val As eDisplayMode)
            ' mDisplayMode changes only through this setter. Header clicks go straight to the
            ' handlers, so after a click the getter can still return the value last assigned here.
            mDisplayMode = Val

            ' Only Expanded takes the expand path; every other value, including an out-of-range
            ' cast, takes the collapse path.
            If Val = eDisplayMode.Expanded Then
                ButtonCtl_ButtonExpanded()
            Else
                ButtonCtl_ButtonCollapsed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Defaults to Expanded, matching the header state set in the constructor.
    ''' </summary>
    Dim mDisplayMode As eDisplayMode = eDisplayMode.Expanded

    ''' <summary>
    ''' Applies a preset as soon as it is assigned. Example: assigning XPDarkBlue2 stores it, and
    ''' SetColorStyle paints a vertical dark gradient. The preset's last line then assigns None,
    ''' whose nested SetColorStyle call returns at once, so the getter afterwards reports None.
    ''' </summary>
    <System.ComponentModel.Category("Aufgabenbreichsanordnung"), _
    System.ComponentModel.Description("vordefinierter Farbstil")> _
   Public Property ColorStyle() As eColorStyle
        Get
            Return mColorStyle
        End Get
        Set(ByVal Val As eColorStyle)
            mColorStyle = Val
            SetColorStyle(Val)
        End Set
    End Property

    ''' <summary>
    ''' Declared as Byte, so the range is 0 to 255. It is only stored and returned, and nothing in
    ''' this class reads it.
    ''' </summary>
    Dim mSortIndex As Byte = 0

    <System.ComponentModel.Category("Aufgabenbreichsanordnung"), _
    System.ComponentModel.Description("Index für automatische Aufgabenbereichssortierung in einem Panel3D-Steuerelement")> _
   Public Property SortIndex() As Byte
        Get
            Return mSortIndex
        End Get
        Set(ByVal Val As Byte)
            mSortIndex = Val
        End Set
    End Property


    ''' <summary>
    ''' Writes a fixed gradient onto the panel's own background properties, not onto ButtonCtl.
    ''' Every preset forces a linear gradient back style, picks a direction and a colour pair, and
    ''' sets an opaque one-pixel simple frame.
    ''' </summary>
    Overloads Sub SetColorStyle(ByVal cs As eColorStyle)
        ' None is the stop value. Returning here ends the nested call that the ColorStyle
        ' assignment at the end of this method triggers.
        If cs = eColorStyle.None Then Exit Sub

        Me.BackStyle = IxnoVan.Text3D.eBackStyle.LinearGradientColor


        ' Dark presets use 123,162,239 as BackGradientColor and 99,117,222 as
        ' BackGradientMainColor; light presets pair white with 214,223,247. Every case sets the
        ' direction, then both colours, then the optional swap, then the frame.
        Select Case cs
            Case eColorStyle.XPDarkBlue1, eColorStyle.XPDarkBlueReverse1
                Me.BackGradientMode = Drawing2D.LinearGradientMode.Horizontal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

                ' The swap has to follow both colour assignments; done earlier, the next
                ' assignment would overwrite the swapped value.
                If cs = eColorStyle.XPDarkBlueReverse1 Then
                    SwapColors()
                End If

                ' An alpha of 255 makes the simple frame fully opaque.
                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPDarkBlue2, eColorStyle.XPDarkBlueReverse2
                Me.BackGradientMode = Drawing2D.LinearGradientMode.Vertical
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

                If cs = eColorStyle.XPDarkBlueReverse2 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPDarkBlue3, eColorStyle.XPDarkBlueReverse3
                Me.BackGradientMode = Drawing2D.LinearGradientMode.BackwardDiagonal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

                If cs = eColorStyle.XPDarkBlueReverse3 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPDarkBlue4, eColorStyle.XPDarkBlueReverse4
                Me.BackGradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
                Me.BackGradientColor = Color.FromArgb(123, 162, 239)
                Me.BackGradientMainColor = Color.FromArgb(99, 117, 222)

                If cs = eColorStyle.XPDarkBlueReverse4 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPLightBlue1, eColorStyle.XPLightBlueReverse1
                Me.BackGradientMode = Drawing2D.LinearGradientMode.Horizontal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

                If cs = eColorStyle.XPLightBlueReverse1 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPLightBlue2, eColorStyle.XPLightBlueReverse2
                Me.BackGradientMode = Drawing2D.LinearGradientMode.Vertical
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

                If cs = eColorStyle.XPLightBlueReverse2 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPLightBlue3, eColorStyle.XPLightBlueReverse3
                Me.BackGradientMode = Drawing2D.LinearGradientMode.BackwardDiagonal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

                If cs = eColorStyle.XPLightBlueReverse3 Then
                    SwapColors()
                End If


                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

            Case eColorStyle.XPLightBlue4, eColorStyle.XPLightBlueReverse4
                Me.BackGradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
                Me.BackGradientColor = Color.White
                Me.BackGradientMainColor = Color.FromArgb(214, 223, 247)

                If cs = eColorStyle.XPLightBlueReverse4 Then
                    SwapColors()
                End If

                Me.SimpleFrameAlphaBlending = 255
                Me.SimpleFrameWidth = 1

        End Select

        ' Clears the stored preset through the property, which calls back into this method; the
        ' None check at the top ends that nested call. As a result ColorStyle reads None once any
        ' preset has been applied.
        ColorStyle = eColorStyle.None
    End Sub

    Private Sub SimpleTaskBar_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Every child added to the panel, including those added by the designer, moves to the top
        ' of the z-order, so the most recently added control is drawn above the earlier ones.
        e.Control.BringToFront()
    End Sub


#Region " Verknüpfung der ButtonCtl-Eigenschaften mit der Hauptprojekteigenschaftenliste "

    #Region "Erweiterte Effekte"

    ''' <summary>
    ''' Each Button-prefixed property in this region is a direct relay: the getter reads and the
    ''' setter writes the member of the same name on ButtonCtl. Nothing is stored in this class, and
    ''' the Category and Description attributes only group and label the entries in the property
    ''' grid.
    ''' </summary>
    <System.ComponentModel.Category("Header"), System.ComponentModel.Description("Spezialfarbverläufe für erweiterten Farbverlauf")> Public Property ButtonSpecialColorType() As IxnoVan.Text3D.eSpecialColorType
        Get
            Return Me.ButtonCtl.SpecialColorType
        End Get
        Set(ByVal Value As IxnoVan.Text3D.eSpecialColorType)
            Me.ButtonCtl.SpecialColorType = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Erweiterte Farbverlaufseigenschaften berücksichtigen (wenn BackStyle=PathGradientColor)")> Public Property ButtonUseExtendedGradiendPath() As Boolean
        Get
            Return Me.ButtonCtl.UseExtendedGradiendPath
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.UseExtendedGradiendPath = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Einfachen Farbrahmen um Effektfiguren zeichnen")> Public Property ButtonUseLinearGradientInExtendedMode() As Boolean
        Get
            Return Me.ButtonCtl.UseLinearGradientInExtendedMode
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.UseLinearGradientInExtendedMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Regenbogenfarbverlauf zum Füllen der erweiterten Effektfiguren einsetzen")> Public Property ButtonUseSpecialColors() As Boolean
        Get
            Return Me.ButtonCtl.UseSpecialColors
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.UseSpecialColors = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Einfachen Farbrahmen um Effektfiguren zeichnen")> Public Property ButtonDrawSimpleFrame() As Boolean
        Get
            Return Me.ButtonCtl.DrawSimpleFrame
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.DrawSimpleFrame = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Farbe für einfachen Farbrahmen zu erweiterten Figuren")> Public Property ButtonSimpleFrameColor() As Color
        Get
            Return Me.ButtonCtl.SimpleFrameColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.SimpleFrameColor = Value
        End Set
    End Property

    ''' <summary>
    ''' No limit is applied here; ButtonCtl receives the width exactly as given.
    ''' </summary>
    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Weite für einfachen Farbrahmen zu erweiterten Figuren (bei >1 sollte der Wert für FreeBorder erhöht werden)")> Public Property ButtonSimpleFrameWidth() As Integer
        Get
            Return Me.ButtonCtl.SimpleFrameWidth
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.SimpleFrameWidth = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Zweitfarbe für einfachen Farbrahmen mit Farbverlauf zu erweiterten Figuren")> Public Property ButtonSimpleFrameSecondColor() As Color
        Get
            Return Me.ButtonCtl.SimpleFrameSecondColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.SimpleFrameSecondColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Füllvariationen für einfache Rahmen um Sonderfiguren")> Public Property ButtonSimpleFrameStyle() As IxnoVan.Text3D.eStyleSimpleFrame
        Get
            Return Me.ButtonCtl.SimpleFrameStyle
        End Get
        Set(ByVal Value As IxnoVan.Text3D.eStyleSimpleFrame)
            Me.ButtonCtl.SimpleFrameStyle = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Textur für einfache Rahmen um erweiterte Figuren")> Public Property ButtonSimpleFrameImage() As Image
        Get
            Return Me.ButtonCtl.SimpleFrameImage
        End Get
        Set(ByVal Value As Image)
            Me.ButtonCtl.SimpleFrameImage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Füllmuster für einfache Rahmen")> Public Property ButtonSimpleFrameHatchBrush() As Drawing2D.HatchStyle
        Get
            Return Me.ButtonCtl.SimpleFrameHatchBrush
        End Get
        Set(ByVal Value As Drawing2D.HatchStyle)
            Me.ButtonCtl.SimpleFrameHatchBrush = Value
        End Set
    End Property

    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Farbverlaufstyp")> Public Property ButtonSimpleFrameGradientMode() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return Me.ButtonCtl.SimpleFrameGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            Me.ButtonCtl.SimpleFrameGradientMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Byte, so values from 0 to 255 reach ButtonCtl. SetColorStyle sets the panel's
    ''' own SimpleFrameAlphaBlending, not this header property.
    ''' </summary>
    <System.ComponentModel.Category("Erweiterte Effekte"), System.ComponentModel.Description("Transparenzwert für einfache Rahmen")> Public Property ButtonSimpleFrameAlphaBlending() As Byte
        Get
            Return Me.ButtonCtl.SimpleFrameAlphaBlending
        End Get
        Set(ByVal Value As Byte)
            Me.ButtonCtl.SimpleFrameAlphaBlending = Value
        End Set
    End Property

    #End Region

    #Region "Frame"

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Durchscheinfaktor für einfache Rahmen")> Public Property ButtonFrameAlphaBlending() As Byte
        Get
            Return Me.ButtonCtl.FrameAlphaBlending
        End Get
        Set(ByVal Value As Byte)
            Me.ButtonCtl.FrameAlphaBlending = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Transparenzmodus für eingebundene Schaltflächengrafik")> _
       Public Property ButtonPictureTransparency() As Text3D.ePictureTransparency

        Get
            Return Me.ButtonCtl.PictureTransparency
        End Get
        Set(ByVal Value As Text3D.ePictureTransparency)
            Me.ButtonCtl.PictureTransparency = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Gamma-Korrekturwert zu aktuell eingebundener Schaltflächengrafik")> _
      Public Property ButtonGammaCorrection() As Text3D.eGammaCorrection

        Get
            Return Me.ButtonCtl.GammaCorrection
        End Get
        Set(ByVal Value As Text3D.eGammaCorrection)
            Me.ButtonCtl.GammaCorrection = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Schattierungsmodus für eingebundene Schaltflächengrafik")> _
     Public Property ButtonPictureShadowStyle() As Text3D.ePictureShadowStyle
        Get
            Return Me.ButtonCtl.PictureShadowStyle
        End Get
        Set(ByVal Value As Text3D.ePictureShadowStyle)
            Me.ButtonCtl.PictureShadowStyle = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Anordnung des gedrehten Textes bei aktivierter Rotation festlegen (bei Center sollte TextAlignment auf TopLeft gesetzt werden)")> _
Public Property ButtonRotationType() As Text3D.eRotationType
        Get
            Return Me.ButtonCtl.RotationType
        End Get
        Set(ByVal Value As Text3D.eRotationType)
            Me.ButtonCtl.RotationType = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Beschriftungsrotationsmodus im grafischen Animationsmodus")> _
    Public Property ButtonTextRotationType() As Text3D.eTextRotationType
        Get
            Return Me.ButtonCtl.TextRotationType
        End Get
        Set(ByVal Value As Text3D.eTextRotationType)
            Me.ButtonCtl.TextRotationType = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Schriften automatisch im aktiven Modus unterstreichen")> Public Property ButtonHotModeFontUnderline() As Boolean
        Get
            Return Me.ButtonCtl.HotModeFontUnderline
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.HotModeFontUnderline = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Farbhervorhebung im aktiven Modus aktivieren")> Public Property ButtonHotModeFontHighlight() As Boolean
        Get
            Return Me.ButtonCtl.HotModeFontHighlight
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.HotModeFontHighlight = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Farbe der Hervorhebung für Schriften im aktiven Modus")> Public Property ButtonFontHighlightColor() As Color
        Get
            Return Me.ButtonCtl.FontHighlightColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.FontHighlightColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no setter, so the property grid shows it read-only. The count comes straight from
    ''' ButtonCtl each time it is read.
    ''' </summary>
    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Anzahl der Bilder in der geladenen Bildsequenz")> _
    Public ReadOnly Property ButtonPictureCount() As Integer
        Get
            Return Me.ButtonCtl.PictureCount
        End Get

    End Property

    ''' <summary>
    ''' RefreshProperties(All) makes the property grid re-read every property after this one
    ''' changes, so any values that depend on the active picture are shown up to date.
    ''' </summary>
    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("aktuell angezeigtes Bild der Bildsequenz"), System.ComponentModel.RefreshProperties(ComponentModel.RefreshProperties.All)> _
   Public Property ButtonActivePicture() As Integer
        Get
            Return Me.ButtonCtl.ActivePicture
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.ActivePicture = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Animationstyp")> _
     Public Property ButtonAnimationMode() As Text3D.eAnimationMode
        Get
            Return Me.ButtonCtl.AnimationMode
        End Get
        Set(ByVal Value As Text3D.eAnimationMode)
            Me.ButtonCtl.AnimationMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Interval für Bildumschaltung in Millisekunden")> _
    Public Property ButtonAnimationInterval() As Integer
        Get
            Return Me.ButtonCtl.AnimationInterval
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.AnimationInterval = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Animation aktiv und deaktiv schalten")> _
   Public Property ButtonAnimationEnabled() As Boolean
        Get
            Return Me.ButtonCtl.AnimationEnabled
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.AnimationEnabled = Value
        End Set
    End Property

    ''' <summary>
    ''' These five methods forward picture-sequence navigation to ButtonCtl and add no checks of
    ''' their own.
    ''' </summary>
    Public Sub ButtonShowNext()
        Me.ButtonCtl.ShowNext()
    End Sub
    Public Sub ButtonShowPrevious()
        Me.ButtonCtl.ShowPrevious()
    End Sub
    Public Sub ButtonShowFirst()
        Me.ButtonCtl.ShowFirst()
    End Sub
    Public Sub ButtonShowLast()
        Me.ButtonCtl.ShowLast()
    End Sub
    Public Sub ButtonShowRandom()
        Me.ButtonCtl.ShowRandom()
    End Sub

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Farbverlaufstyp für Rahmen")> Public Property ButtonFrameGradientMode() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return Me.ButtonCtl.FrameGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            Me.ButtonCtl.FrameGradientMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Transparente Farbe in plazierten Grafiken/Symbolen")> Public Property ButtonTransparencyColor() As Color
        Get
            Return Me.ButtonCtl.TransparencyColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.TransparencyColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Transparenzfarbe automatisch festlegen [Pixel(1,1)]")> Public Property ButtonAutoTransparency() As Boolean
        Get
            Return Me.ButtonCtl.AutoTransparency
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.AutoTransparency = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only pass-through; this class only reports ButtonCtl's value.
    ''' </summary>
    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Rahmen wurde im HotMode gezeichnet (nur lesbar)")> Public ReadOnly Property ButtonHasToDrawFrame() As Boolean
        Get
            Return Me.ButtonCtl.HasToDrawFrame
        End Get

    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("vordefinierte Rahmentypen (einschl. 3D-Variationen)")> Public Property ButtonFrameStyle() As Text3D.eFrameStyle
        Get
            Return Me.ButtonCtl.FrameStyle
        End Get
        Set(ByVal Value As Text3D.eFrameStyle)
            Me.ButtonCtl.FrameStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Overridable, so a derived class can intercept hot-mode changes before they reach ButtonCtl.
    ''' </summary>
    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("HotMode (de)aktivieren")> Public Overridable Property ButtonHotMode() As Boolean
        Get
            Return Me.ButtonCtl.HotMode
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.HotMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Bilddarstellung für HotMode")> Public Property ButtonHotModePictureStyle() As Text3D.eHotModePictureStyle
        Get
            Return Me.ButtonCtl.HotModePictureStyle
        End Get
        Set(ByVal Value As Text3D.eHotModePictureStyle)
            Me.ButtonCtl.HotModePictureStyle = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Hauptrahmenfarbe")> Public Property ButtonFrameColor() As Color
        Get
            Return Me.ButtonCtl.FrameColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.FrameColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Schattenfarbe für 3D-Modi")> Public Property ButtonFrameShadowColor() As Color
        Get
            Return Me.ButtonCtl.FrameShadowColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.FrameShadowColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("äußere bzw. Hauptrahmenlinienweite")> Public Property ButtonOuterFrameWidth() As Text3D.eFrameLineWidth
        Get
            Return Me.ButtonCtl.OuterFrameWidth
        End Get
        Set(ByVal Value As Text3D.eFrameLineWidth)
            Me.ButtonCtl.OuterFrameWidth = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("înnere bzw. Zweitfarbe für 3D-Rahmen")> Public Property ButtonInnerFrameWidth() As Text3D.eFrameLineWidth
        Get
            Return Me.ButtonCtl.InnerFrameWidth
        End Get
        Set(ByVal Value As Text3D.eFrameLineWidth)
            Me.ButtonCtl.InnerFrameWidth = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Rahmenabstand bei Doppelrahmentypen")> Public Property ButtonFrameDistance() As Text3D.eFrameLineWidth
        Get
            Return Me.ButtonCtl.FrameDistance
        End Get
        Set(ByVal Value As Text3D.eFrameLineWidth)
            Me.ButtonCtl.FrameDistance = Value
        End Set
    End Property

    <System.ComponentModel.Category("Frame"), System.ComponentModel.Description("Freier Rahmenbereich für den Rahmen")> Public Property ButtonFreeBorderFrame() As Integer
        Get
            Return Me.ButtonCtl.FreeBorderFrame
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.FreeBorderFrame = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Short, so the range is -32768 to 32767 degrees; nothing here wraps the value
    ''' into 0 to 359.
    ''' </summary>
    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Rotationswinkel in Grad festlegen")> Public Property ButtonRotationDegree() As Short
        Get
            Return Me.ButtonCtl.RotationDegree
        End Get
        Set(ByVal Value As Short)
            Me.ButtonCtl.RotationDegree = Value
        End Set
    End Property

    <System.ComponentModel.Category("Darstellung"), System.ComponentModel.Description("Textausrichtung bestimmen")> Public Property ButtonTextAlignment() As Text3D.eTextAlignment
        Get
            Return Me.ButtonCtl.TextAlignment
        End Get
        Set(ByVal Value As Text3D.eTextAlignment)
            Me.ButtonCtl.TextAlignment = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Hintergrundstil festlegen")> Public Property ButtonBackStyle() As Text3D.eBackStyle
        Get
            Return Me.ButtonCtl.BackStyle
        End Get
        Set(ByVal Value As Text3D.eBackStyle)
            Me.ButtonCtl.BackStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' The ButtonBack colour and mode properties affect only the header. The panel's own background
    ''' colours come from SetColorStyle and SwapColors.
    ''' </summary>
    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Hauptfarbe für Hintergrundfarbverlauf festlegen")> Public Property ButtonBackGradientMainColor() As Color 'Get|Set
        Get
            Return Me.ButtonCtl.BackGradientMainColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.BackGradientMainColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Zusatzfarbe für Hintergrundfarbverlauf")> Public Property ButtonBackGradientColor() As Color 'Get|Set
        Get
            Return Me.ButtonCtl.BackGradientColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.BackGradientColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Farbverlaufstyp")> Public Property ButtonBackGradientMode() As System.Drawing.Drawing2D.LinearGradientMode 'Get|Set
        Get
            Return Me.ButtonCtl.BackGradientMode
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LinearGradientMode)
            Me.ButtonCtl.BackGradientMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Spezialfarbverlaufstyp")> Public Property ButtonBackPathGradient() As Text3D.eBackPathGradient 'Get|Set
        Get
            Return Me.ButtonCtl.BackPathGradient
        End Get
        Set(ByVal Value As Text3D.eBackPathGradient)
            Me.ButtonCtl.BackPathGradient = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Punkt für Farbverlaufszentrierung")> Public Property ButtonEllipseCenterPoint() As Text3D.eCenterpoint ' Get/Set
        Get
            Return Me.ButtonCtl.EllipseCenterPoint
        End Get
        Set(ByVal Value As Text3D.eCenterpoint)
            Me.ButtonCtl.EllipseCenterPoint = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Dehnmodus für gestreckte Vielecke (Wide)")> Public Property ButtonPolygonWideMode() As Text3D.eWideMode 'Get/Set
        Get
            Return Me.ButtonCtl.PolygonWideMode
        End Get
        Set(ByVal Value As Text3D.eWideMode)
            Me.ButtonCtl.PolygonWideMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Hintergrund"), System.ComponentModel.Description("Hintergrundmodus für Kreisbögen (Arc)")> Public Property ButtonArcMode() As Text3D.eArcMode 'Get/Set
        Get
            Return Me.ButtonCtl.ArcMode
        End Get
        Set(ByVal Value As Text3D.eArcMode)
            Me.ButtonCtl.ArcMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Relays ButtonCtl.FreeBorder, which is a separate setting from the ButtonFreeBorderFrame
    ''' relay above.
    ''' </summary>
    <System.ComponentModel.Category("3D-Darstellung"), System.ComponentModel.Description("Festlegung des freien Rahmenbereiches")> Public Property ButtonFreeBorder() As Integer 'Get/Set
        Get
            Return Me.ButtonCtl.FreeBorder
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.FreeBorder = Value
        End Set
    End Property

    <System.ComponentModel.Category("Darstellung"), System.ComponentModel.Description("Farbe für Schattenschrift")> Public Property ButtonShadowColor() As Color
        Get
            Return Me.ButtonCtl.ShadowColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.ShadowColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(True) keeps the header caption in the property grid. This is ButtonCtl.Text,
    ''' separate from the panel's own Text, which the Load handler clears.
    ''' </summary>
    <System.ComponentModel.Category("Darstellung"), System.ComponentModel.Description("Titelzeilentext (Überschrift")> _
    <System.ComponentModel.Browsable(True)> Public Property ButtonText() As String
        Get
            Return Me.ButtonCtl.Text
        End Get
        Set(ByVal Value As String)
            Me.ButtonCtl.Text = Value
        End Set
    End Property

    <System.ComponentModel.Category("3D-Darstellung"), System.ComponentModel.Description("X-Verschiebung in Pixeln")> Public Property ButtonDistanceX() As Integer ' Get/Set
        Get
            Return Me.ButtonCtl.DistanceX
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.DistanceX = Value
        End Set
    End Property

    <System.ComponentModel.Category("3D-Darstellung"), System.ComponentModel.Description("Y-Verschiebung in Pixeln")> Public Property ButtonDistanceY() As Integer ' Get/Set
        Get
            Return Me.ButtonCtl.DistanceY
        End Get
        Set(ByVal Value As Integer)
            Me.ButtonCtl.DistanceY = Value
        End Set
    End Property

    <System.ComponentModel.Category("3D-Darstellung"), System.ComponentModel.Description("Wahl vordefinierter und benutzerdefinierter 3D-Stile")> Public Property ButtonMode3D() As Text3D.eMode3D 'Get/Set
        Get
            Return Me.ButtonCtl.Mode3D
        End Get
        Set(ByVal Value As Text3D.eMode3D)
            Me.ButtonCtl.Mode3D = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Fülltyp für Schriften")> Public Property ButtonBrushType() As Text3D.eBrushType ' Get/Set
        Get
            Return Me.ButtonCtl.BrushType
        End Get
        Set(ByVal Value As Text3D.eBrushType)
            Me.ButtonCtl.BrushType = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Byte, so transparency values from 0 to 255 are passed on.
    ''' </summary>
    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Transparenzwert für Schriftausgaben")> Public Property ButtonAlphaBlending() As Byte ' Get/Set
        Get
            Return Me.ButtonCtl.AlphaBlending
        End Get
        Set(ByVal Value As Byte)
            Me.ButtonCtl.AlphaBlending = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Spiegeleffekte für Textausgaben")> Public Property ButtonMirrorEffects() As Text3D.eMirrorEffects ' Get/Set
        Get
            Return Me.ButtonCtl.MirrorEffects
        End Get
        Set(ByVal Value As Text3D.eMirrorEffects)
            Me.ButtonCtl.MirrorEffects = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Spezialeffekte für Textausgaben")> Public Property ButtonSpecialEffects() As Text3D.eSpecialEffect ' Get/Set
        Get
            Return Me.ButtonCtl.SpecialEffects
        End Get
        Set(ByVal Value As Text3D.eSpecialEffect)
            Me.ButtonCtl.SpecialEffects = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Streckfaktor für gestreckte Textausgaben")> Public Property ButtonStretchFactor() As Text3D.eStretchFactor ' Get/Set
        Get
            Return Me.ButtonCtl.StretchFactor
        End Get
        Set(ByVal Value As Text3D.eStretchFactor)
            Me.ButtonCtl.StretchFactor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftstil"), System.ComponentModel.Description("Füllstil bei Effektschriften (Übernahme der Shadow-Eigenschaften)")> Public Property ButtonEffectFill() As Text3D.eEffectFill ' Get/Set
        Get
            Return Me.ButtonCtl.EffectFill
        End Get
        Set(ByVal Value As Text3D.eEffectFill)
            Me.ButtonCtl.EffectFill = Value
        End Set
    End Property

    <System.ComponentModel.Category("Farbverlauf"), System.ComponentModel.Description("Farbverlaufstyp")> Public Property ButtonGradientMode() As Drawing2D.LinearGradientMode ' Get/Set
        Get
            Return Me.ButtonCtl.GradientMode
        End Get
        Set(ByVal Value As Drawing2D.LinearGradientMode)
            Me.ButtonCtl.GradientMode = Value
        End Set
    End Property

    <System.ComponentModel.Category("Farbverlauf"), System.ComponentModel.Description("Zusatzfarbe für Farbverlauf der Vordergrundschrift")> Public Property ButtonGradientMainColor() As Color ' Get/Set
        Get
            Return Me.ButtonCtl.GradientMainColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.GradientMainColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Farbverlauf"), System.ComponentModel.Description("Zusatzfarbe für Farbverlauf der Schattenschrift")> Public Property ButtonGradientShadowColor() As Color ' Get/Set
        Get
            Return Me.ButtonCtl.GradientShadowColor
        End Get
        Set(ByVal Value As Color)
            Me.ButtonCtl.GradientShadowColor = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftfüllung"), System.ComponentModel.Description("Vordergrund-Textur")> Public Property ButtonBrushImage() As Image ' Get/Set
        Get
            Return Me.ButtonCtl.BrushImage
        End Get
        Set(ByVal Value As Image)
            Me.ButtonCtl.BrushImage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftfüllung"), System.ComponentModel.Description("Hintergrund-Textur (Schatten)")> Public Property ButtonBrushShadowImage() As Image ' Get/Set
        Get
            Return Me.ButtonCtl.BrushShadowImage
        End Get
        Set(ByVal Value As Image)
            Me.ButtonCtl.BrushShadowImage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftfüllung"), System.ComponentModel.Description("Vordergrund-Füllmuster")> Public Property ButtonMainHatchBrush() As Drawing2D.HatchStyle ' Get/Set
        Get
            Return Me.ButtonCtl.MainHatchBrush
        End Get
        Set(ByVal Value As Drawing2D.HatchStyle)
            Me.ButtonCtl.MainHatchBrush = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schriftfüllung"), System.ComponentModel.Description("Hintergrund-Füllmuster")> Public Property ButtonShadowHatchBrush() As Drawing2D.HatchStyle ' Get/Set
        Get
            Return Me.ButtonCtl.ShadowHatchBrush
        End Get
        Set(ByVal Value As Drawing2D.HatchStyle)
            Me.ButtonCtl.ShadowHatchBrush = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Bildsymbol")> Public Property ButtonNailPicture() As Bitmap ' Get/Set
        Get
            Return Me.ButtonCtl.NailPicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.NailPicture = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Bildsymbolausrichtung")> Public Property ButtonPictureAlignment() As Text3D.eTextAlignment
        Get
            Return Me.ButtonCtl.PictureAlignment
        End Get
        Set(ByVal Value As Text3D.eTextAlignment)
            Me.ButtonCtl.PictureAlignment = Value
        End Set
    End Property

    <System.ComponentModel.Category("Bildanzeige"), System.ComponentModel.Description("Nagelsymbolpositionierung")> Public Property ButtonNailAlignment() As Text3D.eNailAlignment
        Get
            Return Me.ButtonCtl.NailAlignment
        End Get
        Set(ByVal Value As Text3D.eNailAlignment)
            Me.ButtonCtl.NailAlignment = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Invalidates only the header; the panel around it is not repainted by this call.
    ''' </summary>
    Private Sub ButtonRePaint()
        Me.ButtonCtl.Invalidate()
    End Sub

    ''' <summary>
    ''' Shadows an inherited ButtonStyle, so code holding a base-class reference reaches the
    ''' inherited member instead of ButtonCtl's.
    ''' </summary>
    Public Shadows Property ButtonStyle() As Button3D.eButtonStyle
        Get
            Return Me.ButtonCtl.ButtonStyle
        End Get
        Set(ByVal Value As Button3D.eButtonStyle)
            Me.ButtonCtl.ButtonStyle = Value

        End Set
    End Property

    ''' <summary>
    ''' Forwards to ButtonCtl's own SetButtonStyle; Overloads marks this as an overload of an
    ''' inherited name.
    ''' </summary>
    Public Overloads Sub SetButtonStyle(ByVal cs As IxnoVan.Button3D.eButtonStyle)
        Me.ButtonCtl.SetButtonStyle(cs)
    End Sub


    ''' <summary>
    ''' The Collapse and Expand picture properties only feed ButtonCtl; this class stores none of
    ''' them and never reads them itself.
    ''' </summary>
    <System.ComponentModel.Category("Schaltflächengrafiken"), System.ComponentModel.Description("Bildsymbol der nicht gedrückten Schaltfläche")> Public Property CollapsePicture() As Bitmap
        Get
            Return Me.ButtonCtl.CollapsePicture

        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.CollapsePicture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für HotModus der Schaltfläche"), System.ComponentModel.Category("Schaltflächengrafiken")> Public Overridable Property CollapseHotPicture() As Bitmap
        Get
            Return Me.ButtonCtl.CollapseHotPicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.CollapseHotPicture = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schaltflächengrafiken"), System.ComponentModel.Description("Bildsymbol für inaktiven Modus (Enabled) der Schaltfläche")> Public Overridable Property CollapseInActivePicture() As Bitmap
        Get
            Return Me.ButtonCtl.CollapseInActivePicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.CollapseInActivePicture = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schaltflächengrafiken"), System.ComponentModel.Description("Bildsymbol der gedrückten Schaltfläche")> Public Overridable Property ExpandPicture() As Bitmap
        Get
            Return Me.ButtonCtl.ExpandPicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.ExpandPicture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für HotModus der Schaltfläche"), System.ComponentModel.Category("Schaltflächengrafiken")> Public Overridable Property ExpandHotPicture() As Bitmap
        Get
            Return Me.ButtonCtl.ExpandHotPicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.ExpandHotPicture = Value
        End Set
    End Property

    <System.ComponentModel.Category("Schaltflächengrafiken"), System.ComponentModel.Description("Bildsymbol für inaktiven Modus (Enabled) der Schaltfläche")> Public Overridable Property ExpandInActivePicture() As Bitmap
        Get
            Return Me.ButtonCtl.ExpandInActivePicture
        End Get
        Set(ByVal Value As Bitmap)
            Me.ButtonCtl.ExpandInActivePicture = Value
        End Set
    End Property


    <System.ComponentModel.Description("Fokusrahmen zeichnen"), System.ComponentModel.Category("Schaltflächengrafiken")> Public Overridable Property DrawFocusRectangle() As Boolean
        Get
            Return Me.ButtonCtl.DrawFocusRectangle
        End Get
        Set(ByVal Value As Boolean)
            Me.ButtonCtl.DrawFocusRectangle = Value
        End Set
    End Property

    ''' <summary>
    ''' Shadows an inherited FocusRectStyle and relays to ButtonCtl instead.
    ''' </summary>
    <System.ComponentModel.Category("Schaltflächengrafiken"), System.ComponentModel.Description("Fokusrahmen Rahmentyp (freier Randbereich)")> Public Shadows Property FocusRectStyle() As Button3D.eFocusRectStyle
        Get
            Return Me.ButtonCtl.FocusRectStyle
        End Get
        Set(ByVal Value As Button3D.eFocusRectStyle)
            Me.ButtonCtl.FocusRectStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Both Overridable and Shadows: it hides an inherited member of the same name, and derived
    ''' classes may override this relay.
    ''' </summary>
    <System.ComponentModel.Description("Optische Änderungen bei gedrücktem Status"), System.ComponentModel.Category("Schaltflächengrafiken")> Public Overridable Shadows Property ClickChanges() As Button3D.eClickChanges
        Get
            Return Me.ButtonCtl.ClickChanges
        End Get
        Set(ByVal Value As Button3D.eClickChanges)
            Me.ButtonCtl.ClickChanges = Value
        End Set
    End Property


#End Region ' Verknüpfung der ButtonCtl-Eigenschaften mit der Hauptprojekteigenschaftenliste


    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached with AddHandler. It scrolls by
    ''' the header height; Windows Forms takes positive values when AutoScrollPosition is set and
    ''' reports the offset as negative when it is read.
    ''' </summary>
    Private Sub PanelCtl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.AutoScrollPosition = New System.Drawing.Point(0, Me.ButtonCtl.Height)

    End Sub


#Region " Verknüpfung der ButtonCtl-Ereignisse mit der Hauptprojekt-Ereignisliste "

    ''' <summary>
    ''' Direction flag for TimerCtl_Tick: True grows toward OldHeight, False shrinks toward the
    ''' header height. It starts False although the panel starts expanded, and it is read only while
    ''' the timer runs.
    ''' </summary>
    Public ExpandMode As Boolean = False

    ''' <summary>
    ''' Runs on the header's collapse event and from the DisplayMode setter.
    ''' </summary>
    Private Sub ButtonCtl_ButtonCollapsed() Handles ButtonCtl.ButtonCollapsed

        ExpandMode = False
        Select Case ExpandCollapseMode
            Case eExpandCollapseMode.Normal
                OldHeight = Me.Height
                HeightSaved = True
                ' Normal collapses in one step to one pixel less than the header; a 24-pixel
                ' header leaves a 23-pixel panel, whereas the Rising path ends at exactly 24.
                Me.Height = Me.ButtonCtl.Height - 1
            Case eExpandCollapseMode.Rising
                ' OldHeight is only saved when no Rising animation is running, so an
                ' interrupted animation does not leave a partial height behind.
                If Not TimerCtl.Enabled Then
                    OldHeight = Me.Height
                    HeightSaved = True
                End If
                ' If the timer is already running it simply stays enabled, and the next tick reads
                ' ExpandMode, now False, and shrinks from wherever the height currently is.
                TimerCtl.Enabled = True
        End Select

        RaiseEvent TaskbarCollapsed()
        ' With no parent, Me.Parent is Nothing and Refresh throws. The empty Catch discards that
        ' and any other exception, so a panel that is not yet placed on a form can still collapse.
        Try
            Me.Parent.Refresh()
        Catch

        End Try
    End Sub

    Private Sub ButtonCtl_ButtonExpanded() Handles ButtonCtl.ButtonExpanded
        ExpandMode = True
        Select Case ExpandCollapseMode
            Case eExpandCollapseMode.Normal
                ' Without a saved height, for example when the panel has never been collapsed,
                ' Normal mode leaves the height unchanged.
                If HeightSaved Then Me.Height = OldHeight
            Case eExpandCollapseMode.Rising
                ' Rising has no HeightSaved check: the tick grows toward whatever OldHeight holds,
                ' including its initial value when no collapse has saved one.
                TimerCtl.Enabled = True
        End Select
        RaiseEvent TaskbarExanded()

        Try
            Me.Parent.Refresh()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Defaults to Normal, so resizing happens in one step unless the property is changed.
    ''' </summary>
    Dim mExpandCollapseMode As eExpandCollapseMode = eExpandCollapseMode.Normal

    <System.ComponentModel.Category("Aufgabenbreichsanordnung"), _
    System.ComponentModel.Description("Modus für das Ein- und Ausblenden des Aufgabenbereiches")> _
    Public Property ExpandCollapseMode() As eExpandCollapseMode
        Get
            Return mExpandCollapseMode
        End Get
        Set(ByVal Val As eExpandCollapseMode)
            ' The mode is only stored here; it takes effect at the next expand or collapse and is
            ' also read on every tick.
            mExpandCollapseMode = Val

        End Set
    End Property


    ''' <summary>
    ''' Reads and writes TimerCtl.Interval directly, in milliseconds per one-pixel step, and the
    ''' Windows Forms timer rejects values below 1 with an ArgumentOutOfRangeException. Example: at
    ''' 10 ms, growing from 24 to 168 pixels takes 144 ticks, so at least 1.44 seconds.
    ''' </summary>
    <System.ComponentModel.Category("Aufgabenbreichsanordnung"), _
   System.ComponentModel.Description("Zeitinterval für Ein- und Ausblendeffekte")> _
   Public Property ExpansionInterval() As Integer
        Get
            Return TimerCtl.Interval
        End Get
        Set(ByVal Val As Integer)
            TimerCtl.Interval = Val
        End Set
    End Property

    ''' <summary>
    ''' Moves the height one pixel per tick in the direction given by ExpandMode and disables the
    ''' timer once the target is reached.
    ''' </summary>
    Private Sub TimerCtl_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCtl.Tick

        ' ExpandMode is read on every tick, so an opposite request during an animation reverses it
        ' from the current height without starting over.
        If ExpandMode Then
            Select Case ExpandCollapseMode
                Case eExpandCollapseMode.Rising
                    ' The step and the stop test are separate Ifs so that the tick which reaches
                    ' OldHeight also disables the timer, instead of leaving one more idle tick.
                    If Me.Height < OldHeight Then
                        Me.Height += 1
                    End If
                    ' The >= test also stops the timer when the height is already above OldHeight,
                    ' for example after the panel was enlarged, and it leaves that larger height
                    ' in place.
                    If Me.Height >= OldHeight Then
                        TimerCtl.Enabled = False
                    End If


            End Select
        Else
            Select Case ExpandCollapseMode
                Case eExpandCollapseMode.Rising

                    ' Shrinks by one pixel per tick while the panel is taller than the header.
                    If Me.Height > Me.ButtonCtl.Height Then
                        Me.Height -= 1
                    End If
                    If Me.Height <= Me.ButtonCtl.Height Then
                        TimerCtl.Enabled = False
                        ' Snaps to exactly the header height, which also brings a panel that
                        ' started shorter than the header, such as after a Normal collapse, up to
                        ' that height.
                        Me.Height = Me.ButtonCtl.Height

                    End If
            End Select

        End If
        ' Repaints the parent on every tick so that siblings and the strip the panel vacated are
        ' redrawn during the animation; this call has no Try, so a parent is required while the
        ' timer runs.
        Me.Parent.Refresh()


    End Sub

#End Region

    ''' <summary>
    ''' Raises Scroll for vertical and horizontal scroll messages before the base class handles
    ''' them, then invalidates the panel once the base class has scrolled.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = &H115 Then   'Scroll vertical
            RaiseEvent Scroll(Me, eScrollBar.Vertical)  'Event Scroll RaisEvent
        ElseIf m.Msg = &H114 Then   'Scroll Horizontal
            RaiseEvent Scroll(Me, eScrollBar.Horizontal)  'Event Scroll RaisEvent
        End If


        ' The base call performs the actual scroll.
        MyBase.WndProc(m)
        ' Scrolling copies existing pixels to their new place; invalidating afterwards makes the
        ' user-painted background draw again for the new position instead of moving with the
        ' content.
        If m.Msg = &H115 Or m.Msg = &H114 Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Exchanges BackGradientColor and BackGradientMainColor through a temporary; the Reverse
    ''' presets call it after setting both colours. Calling it twice restores the original order.
    ''' </summary>
    Public Sub SwapColors()

        Dim tmpColor As Color
        tmpColor = Me.BackGradientColor
        Me.BackGradientColor = BackGradientMainColor
        Me.BackGradientMainColor = tmpColor

    End Sub

    ''' <summary>
    ''' The Load event fires after InitializeComponent and after the property values assigned in the
    ''' designer, so the XPLightBlue1 preset applied here replaces panel background colours chosen
    ''' there.
    ''' </summary>
    Private Sub SimpleTaskBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the panel's own caption; the visible title is the header's ButtonText.
        Me.Text = ""
        Me.AutoScroll = True
        SetColorStyle(eColorStyle.XPLightBlue1)

        Me.BackStyle = IxnoVan.Text3D.eBackStyle.LinearGradientColor
        ' GradientMode is a different property from the BackGradientMode that the preset just set
        ' to horizontal.
        Me.GradientMode = Drawing2D.LinearGradientMode.Vertical

    End Sub

    ''' <summary>
    ''' Stretches the header to the panel's width before every paint, so it spans the full width
    ''' after a resize; ResizeRedraw ensures a paint follows each resize.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Me.ButtonCtl.Width = Me.Width
        MyBase.OnPaint(e)

    End Sub

End Class
