' A toggle button control that flips between an Expanded and a Collapsed state on each click,
' shows a picture matching that state, and raises events reporting the change. The ButtonState
' setter and DrawPictureByState show CollapsePicture while Expanded and ExpandPicture while
' Collapsed. The hover, disable and focus handlers swap in hot or inactive pictures or a focus
' rectangle, and leaving the control or re-enabling it brings the plain picture back. A mouse or
' key press calls Swap3DColors once on press and once on release, so the colors return to where
' they started after each full press. SetButtonStyle writes a preset look into the inherited
' appearance properties, and the constructor applies the XPLightBlue1 preset.
Option Strict On

Public Class TaskBarButton

    ''' <summary>
    ''' Raised by OnClick after the state has flipped, passing this button and the new state; it
    ''' fires after ButtonExpanded or ButtonCollapsed.
    ''' </summary>
    Event ButtonStateChanged(e As TaskBarButton, s As eState)
    Event ButtonExpanded()
    Event ButtonCollapsed()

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
    ''' <summary>
    ''' Selects what Swap3DColors exchanges on press and release: the frame color pair, the font
    ''' color pair, both, or nothing for NoneOrHotmode.
    ''' </summary>
    Public Enum eClickChanges
        NoneOrHotmode
        Frame
        Font
        FrameAndFont
    End Enum
    ''' <summary>
    ''' OnPaint uses each value directly as the focus rectangle's inset in pixels, so any new
    ''' member's number must be that inset; Border at 0 draws on the client edge.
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
    Public Enum eState
        Expanded
        Collapsed
    End Enum
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        ' Applies the light preset first, then turns FrameStyle off and DrawSimpleFrame on;
        ' SetButtonStyle sets neither of these two properties.
        SetButtonStyle(eButtonStyle.XPLightBlue1)

        FrameStyle = eFrameStyle.None
        DrawSimpleFrame = True
    End Sub

    Private mButtonStyle As eButtonStyle = eButtonStyle.Standard3D
    Public Property ButtonStyle() As eButtonStyle
        Get
            Return mButtonStyle
        End Get
        Set(value As eButtonStyle)
            ' For any value other than Standard3D, SetButtonStyle writes Standard3D back through
            ' this property, so the getter reads Standard3D afterwards.
            mButtonStyle = value
            SetButtonStyle(value)
        End Set
    End Property
    ''' <summary>
    ''' Standard3D leaves the current appearance untouched. Every other style shares the same font,
    ''' text colors, hot mode and rounded-top frame settings, and differs only in gradient direction
    ''' and in using the dark or the light color pair.
    ''' </summary>
    Public Sub SetButtonStyle(cs As eButtonStyle)
        ' This early exit also ends the nested call made by the property reset on the last line,
        ' so no further recursion happens.
        If cs = eButtonStyle.Standard3D Then Exit Sub

        BackStyle = eBackStyle.PathGradientColor
        UseLinearGradientInExtendedMode = True

        ForeColor = Color.FromArgb(33, 93, 198)
        FontHighlightColor = Color.FromArgb(66, 142, 255)
        HotMode = True
        HotModeFontHighlight = True
        HotModeFontUnderline = True
        Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

        SimpleFrameStyle = eStyleSimpleFrame.Color
        SimpleFrameColor = Color.FromArgb(99, 117, 222)
        SimpleFrameWidth = 1
        BackPathGradient = eBackPathGradient.RoundedTopButton

        ' Dark styles blend (123,162,239) with (99,117,222), and light styles blend white with
        ' (214,223,247). Light styles 3 and 4 use the two diagonals in the opposite order from
        ' dark styles 3 and 4.
        Select Case cs
            Case eButtonStyle.XPDarkBlue1
                BackGradientMode = Drawing2D.LinearGradientMode.Horizontal
                BackGradientColor = Color.FromArgb(123, 162, 239)
                BackGradientMainColor = Color.FromArgb(99, 117, 222)
            Case eButtonStyle.XPDarkBlue2
                BackGradientMode = Drawing2D.LinearGradientMode.Vertical
                BackGradientColor = Color.FromArgb(123, 162, 239)
                BackGradientMainColor = Color.FromArgb(99, 117, 222)
            Case eButtonStyle.XPDarkBlue3
                BackGradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
                BackGradientColor = Color.FromArgb(123, 162, 239)
                BackGradientMainColor = Color.FromArgb(99, 117, 222)
            Case eButtonStyle.XPDarkBlue4
                BackGradientMode = Drawing2D.LinearGradientMode.BackwardDiagonal
                BackGradientColor = Color.FromArgb(123, 162, 239)
                BackGradientMainColor = Color.FromArgb(99, 117, 222)
            Case eButtonStyle.XPLightBlue1
                BackGradientMode = Drawing2D.LinearGradientMode.Horizontal
                BackGradientColor = Color.White
                BackGradientMainColor = Color.FromArgb(214, 223, 247)
            Case eButtonStyle.XPLightBlue2
                BackGradientMode = Drawing2D.LinearGradientMode.Vertical
                BackGradientColor = Color.White
                BackGradientMainColor = Color.FromArgb(214, 223, 247)
            Case eButtonStyle.XPLightBlue3
                BackGradientMode = Drawing2D.LinearGradientMode.BackwardDiagonal
                BackGradientColor = Color.White
                BackGradientMainColor = Color.FromArgb(214, 223, 247)
            Case eButtonStyle.XPLightBlue4
                BackGradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
                BackGradientColor = Color.White
                BackGradientMainColor = Color.FromArgb(214, 223, 247)
        End Select
        ' Going through the property calls this method again with Standard3D, which returns at the
        ' first check.
        ButtonStyle = eButtonStyle.Standard3D
    End Sub


    Private mCollapsePicture As System.Drawing.Bitmap
    Private mCollapseHotPicture As System.Drawing.Bitmap
    Private mCollapseInActivePicture As System.Drawing.Bitmap

    ''' <summary>
    ''' Hidden from the property grid, so designers set the six state pictures below instead;
    ''' handlers in this class then copy one of them into Picture.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overrides Property Picture() As System.Drawing.Bitmap
        Get
            Return MyBase.Picture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            MyBase.Picture = Value
        End Set
    End Property


    ''' <summary>
    ''' Setting the state directly changes the picture but raises no events and does not check
    ''' Enabled. If the matching picture is Nothing, the current Picture stays.
    ''' </summary>
    Public Property ButtonState() As eState
        Get
            Return mState
        End Get
        Set(ByVal Value As eState)
            mState = Value
            If Value = eState.Collapsed And Not ExpandPicture Is Nothing Then
                Picture = ExpandPicture
            ElseIf Value = eState.Expanded And Not CollapsePicture Is Nothing Then
                Picture = CollapsePicture
            End If
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol der nicht gedrückten Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Property CollapsePicture() As System.Drawing.Bitmap
        Get
            Return mCollapsePicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            mCollapsePicture = Value
            ' Shown at once only if enabled and Expanded; otherwise DrawPictureByState or
            ' OnEnabledChanged picks it up later.
            If Enabled And ButtonState = eState.Expanded Then Picture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für HotModus der Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property CollapseHotPicture() As System.Drawing.Bitmap
        Get
            Return mCollapseHotPicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            ' Only stored here; OnMouseHover reads it while the state is Expanded.
            mCollapseHotPicture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für inaktiven Modus (Enabled) der Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property CollapseInActivePicture() As System.Drawing.Bitmap
        Get
            Return mCollapseInActivePicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            mCollapseInActivePicture = Value
            ' Shown at once only if already disabled and Expanded; otherwise OnEnabledChanged
            ' applies it on the next disable.
            If Not Enabled And ButtonState = eState.Expanded Then Picture = Value
        End Set
    End Property

    Private mExpandPicture As System.Drawing.Bitmap
    Private mExpandHotPicture As System.Drawing.Bitmap
    Private mExpandInActivePicture As System.Drawing.Bitmap

    <System.ComponentModel.Description("Bildsymbol der gedrückten Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property ExpandPicture() As System.Drawing.Bitmap
        Get
            Return mExpandPicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            mExpandPicture = Value
            ' Shown at once only if enabled and Collapsed, the state in which this picture
            ' belongs.
            If Enabled And ButtonState = eState.Collapsed Then Picture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für HotModus der Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property ExpandHotPicture() As System.Drawing.Bitmap
        Get
            Return mExpandHotPicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            ' Only stored here; OnMouseHover reads it while the state is Collapsed.
            mExpandHotPicture = Value
        End Set
    End Property

    <System.ComponentModel.Description("Bildsymbol für inaktiven Modus (Enabled) der Schaltfläche"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property ExpandInActivePicture() As System.Drawing.Bitmap
        Get
            Return mExpandInActivePicture
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            mExpandInActivePicture = Value
            If Not Enabled And ButtonState = eState.Collapsed Then Picture = Value
        End Set
    End Property

    Private mDrawFocusRectangle As Boolean = False
    <System.ComponentModel.Description("Fokusrahmen zeichnen"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property DrawFocusRectangle() As Boolean
        Get
            Return mDrawFocusRectangle
        End Get
        Set(ByVal Value As Boolean)
            mDrawFocusRectangle = Value
        End Set
    End Property

    Private mFocusRectStyle As eFocusRectStyle = eFocusRectStyle.FreeBorder2

    <System.ComponentModel.Description("Fokusrahmen Rahmentyp (freier Randbereich)"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Property FocusRectStyle() As eFocusRectStyle
        Get
            ' Assigning to the property name sets the getter's return value, the same as Return.
            FocusRectStyle = mFocusRectStyle
        End Get
        Set(ByVal Value As eFocusRectStyle)
            mFocusRectStyle = Value
        End Set
    End Property

    Private mClickChanges As TaskBarButton.eClickChanges = TaskBarButton.eClickChanges.FrameAndFont
    <System.ComponentModel.Description("Optische Änderungen bei gedrücktem Status"), _
     System.ComponentModel.Category("Schaltflächengrafiken")> _
    Public Overridable Property ClickChanges() As TaskBarButton.eClickChanges
        Get
            Return mClickChanges
        End Get
        Set(ByVal Value As TaskBarButton.eClickChanges)
            mClickChanges = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts Expanded, so the first click collapses the button.
    ''' </summary>
    Private mState As eState = eState.Expanded


    ''' <summary>
    ''' Restores the plain picture for the current state. When that picture is Nothing, Picture is
    ''' left as it was, so a hot or inactive picture can stay on screen.
    ''' </summary>
    Public Sub DrawPictureByState()
        Select Case ButtonState
            Case eState.Expanded
                If Not Me.CollapsePicture Is Nothing Then Me.Picture = Me.CollapsePicture
            Case eState.Collapsed
                If Not Me.ExpandPicture Is Nothing Then Me.Picture = Me.ExpandPicture
        End Select
    End Sub

    ''' <summary>
    ''' Held keys repeat KeyDown; this flag limits the color swap to once per press, and OnKeyUp
    ''' swaps back only when a press was recorded, keeping the two swaps paired.
    ''' </summary>
    Private mKeyIsDown As Boolean = False

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Focus()

        Me.DrawPictureByState()
        If Not mKeyIsDown Then
            mKeyIsDown = True
            Me.Swap3DColors()
        End If
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        Me.DrawPictureByState()
        If mKeyIsDown Then
            mKeyIsDown = False
            Me.Swap3DColors()
        End If
    End Sub

    Protected Overrides Sub OnMouseHover(ByVal e As System.EventArgs)
        ' Shows the hot picture for the current state; OnMouseLeave undoes this through
        ' DrawPictureByState.
        Select Case ButtonState
            Case eState.Expanded
                If Not Me.CollapseHotPicture Is Nothing Then Me.Picture = Me.CollapseHotPicture
            Case eState.Collapsed
                If Not Me.ExpandHotPicture Is Nothing Then Me.Picture = Me.ExpandHotPicture
        End Select
        MyBase.OnMouseHover(e)
    End Sub


    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        DrawPictureByState()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        If Enabled Then
            Me.DrawPictureByState()
        Else
            ' Disabled fallback order is the inactive picture for the state, then the plain
            ' picture for the state, then CollapsePicture whatever the state. For example, a
            ' button disabled while Collapsed with only CollapsePicture set reaches the last
            ' branch and shows CollapsePicture.
            If Not Me.CollapseInActivePicture Is Nothing And ButtonState = eState.Expanded Then
                Me.Picture = Me.CollapseInActivePicture
            ElseIf Not Me.ExpandInActivePicture Is Nothing And ButtonState = eState.Collapsed Then
                Me.Picture = Me.ExpandInActivePicture
            ElseIf Not Me.CollapsePicture Is Nothing And ButtonState = eState.Expanded Then
                Me.Picture = Me.CollapsePicture
            ElseIf Not Me.ExpandPicture Is Nothing And ButtonState = eState.Collapsed Then
                Me.Picture = Me.ExpandPicture
            ElseIf Not Me.CollapsePicture Is Nothing Then
                Me.Picture = Me.CollapsePicture
            End If
        End If

        ' Repaints so the new picture and enabled look appear without waiting for another paint.
        Invalidate()
        MyBase.OnEnabledChanged(e)
    End Sub


    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The base control paints first so the focus rectangle lands on top of the picture and
        ' background.
        MyBase.OnPaint(e)
        Dim r As Rectangle
        If Focused And DrawFocusRectangle Then
            r = New Rectangle
            r = ClientRectangle
            ' The enum value is the inset in pixels. For example, FreeBorder4 on a 100x30 client
            ' area gives a 92x22 rectangle at (4,4).
            r.X += CInt(FocusRectStyle)
            r.Y += CInt(FocusRectStyle)
            r.Width -= 2 * CInt(FocusRectStyle)
            r.Height -= 2 * CInt(FocusRectStyle)
            ControlPaint.DrawFocusRectangle(e.Graphics, r)
        End If
    End Sub


    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        ' Repaints while Focused is False, which makes OnPaint skip the focus rectangle so it
        ' disappears.
        Invalidate()
        MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Unlike the key path there is no flag here, so the colors stay correct only when each
        ' MouseDown is followed by one MouseUp.
        Focus()
        Me.DrawPictureByState()
        Me.Swap3DColors()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.DrawPictureByState()
        Me.Swap3DColors()
        MyBase.OnMouseUp(e)
    End Sub


    ''' <summary>swaps the standard colors of a Text3D Control meant for the override function OnMouse... of the inherited control</summary>
    Public Sub Swap3DColors()
        ' Swapping exchanges each pair, so two calls in a row restore the start colors; with
        ' NoneOrHotmode neither block runs.
        Dim b, f As Color

        If Me.ClickChanges = eClickChanges.Frame Or Me.ClickChanges = eClickChanges.FrameAndFont Then
            b = Me.FrameColor
            f = Me.FrameShadowColor
            Me.FrameColor = f
            Me.FrameShadowColor = b
        End If
        If Me.ClickChanges = eClickChanges.Font Or Me.ClickChanges = eClickChanges.FrameAndFont Then
            b = Me.ForeColor
            f = Me.ShadowColor
            Me.ForeColor = f
            Me.ShadowColor = b
        End If

    End Sub

#Region "Overridden Events"
    Protected Overrides Sub OnClick(e As System.EventArgs)
        ' Only the Collapsed state goes to Expanded; Expanded goes to Collapsed. For example,
        ' Collapsed becomes Expanded, then ButtonExpanded fires, then ButtonStateChanged(Me,
        ' Expanded).
        If ButtonState = eState.Collapsed Then
            ButtonState = eState.Expanded
            RaiseEvent ButtonExpanded()
        Else
            ButtonState = eState.Collapsed
            RaiseEvent ButtonCollapsed()
        End If
        ' Both custom events fire before the base Click handlers run, so every handler sees the
        ' new state.
        RaiseEvent ButtonStateChanged(Me, ButtonState)
        MyBase.OnClick(e)
    End Sub
    ''' <summary>
    ''' Toggles the state and raises the same events as a user click. OnClick only passes e on to Click handlers.
    ''' </summary>
    Public Sub ClickTheButton(e As System.EventArgs)
        OnClick(e)
    End Sub

#End Region

End Class
