Partial Class SimpleTaskBar
    Inherits IxnoVan.Text3D

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Für Windows Form-Designer erforderlich
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonCtl As IxnoVan.TaskBarButton
    Friend WithEvents ceTimerCtl As System.Windows.Forms.Timer

    'Hinweis: Die folgende Prozedur ist für den Komponenten-Designer erforderlich.
    'Das Bearbeiten ist mit dem Komponenten-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimpleTaskBar))
        Me.ButtonCtl = New IxnoVan.TaskBarButton
        Me.SuspendLayout()
        '
        'ButtonCtl
        '
        Me.ButtonCtl.ActivePicture = 0
        Me.ButtonCtl.AlphaBlending = CType(255, Byte)
        Me.ButtonCtl.AnimationEnabled = False
        Me.ButtonCtl.AnimationInterval = 100
        Me.ButtonCtl.AnimationMode = IxnoVan.Text3D.eAnimationMode.None
        Me.ButtonCtl.ArcMode = IxnoVan.Text3D.eArcMode.SmallTopBottom
        Me.ButtonCtl.AutoTransparency = False
        Me.ButtonCtl.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCtl.BackGradientColor = System.Drawing.Color.White
        Me.ButtonCtl.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.ButtonCtl.BackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ButtonCtl.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.ButtonCtl.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ButtonCtl.BackPathGradient = IxnoVan.Text3D.eBackPathGradient.RoundedTopButton
        Me.ButtonCtl.BackStyle = IxnoVan.Text3D.eBackStyle.PathGradientColor
        Me.ButtonCtl.BrushImage = Nothing
        Me.ButtonCtl.BrushShadowImage = Nothing
        Me.ButtonCtl.BrushType = IxnoVan.Text3D.eBrushType.SolidColor
        Me.ButtonCtl.ButtonState = IxnoVan.TaskBarButton.eState.Expanded
        Me.ButtonCtl.ButtonStyle = IxnoVan.TaskBarButton.eButtonStyle.Standard3D
        Me.ButtonCtl.ClickChanges = IxnoVan.TaskBarButton.eClickChanges.FrameAndFont
        Me.ButtonCtl.CollapseHotPicture = CType(resources.GetObject("ButtonCtl.CollapseHotPicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.CollapseInActivePicture = CType(resources.GetObject("ButtonCtl.CollapseInActivePicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.CollapsePicture = CType(resources.GetObject("ButtonCtl.CollapsePicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.DistanceX = 2
        Me.ButtonCtl.DistanceY = 2
        Me.ButtonCtl.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonCtl.DrawFocusRectangle = False
        Me.ButtonCtl.DrawFrameInHotMode = True
        Me.ButtonCtl.DrawSimpleFrame = True
        Me.ButtonCtl.EffectFill = IxnoVan.Text3D.eEffectFill.SolidShadowColor
        Me.ButtonCtl.EllipseCenterPoint = IxnoVan.Text3D.eCenterpoint.Center
        Me.ButtonCtl.ExpandHotPicture = CType(resources.GetObject("ButtonCtl.ExpandHotPicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.ExpandInActivePicture = CType(resources.GetObject("ButtonCtl.ExpandInActivePicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.ExpandPicture = CType(resources.GetObject("ButtonCtl.ExpandPicture"), System.Drawing.Bitmap)
        Me.ButtonCtl.FocusRectStyle = IxnoVan.TaskBarButton.eFocusRectStyle.FreeBorder2
        Me.ButtonCtl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonCtl.FontHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonCtl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ButtonCtl.FrameAlphaBlending = CType(255, Byte)
        Me.ButtonCtl.FrameColor = System.Drawing.Color.DarkGray
        Me.ButtonCtl.FrameDistance = IxnoVan.Text3D.eFrameLineWidth.Pixel1
        Me.ButtonCtl.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ButtonCtl.FrameShadowColor = System.Drawing.Color.White
        Me.ButtonCtl.FrameStyle = IxnoVan.Text3D.eFrameStyle.None
        Me.ButtonCtl.FreeBackHeader = 0
        Me.ButtonCtl.FreeBorder = 6
        Me.ButtonCtl.FreeBorderFrame = 0
        Me.ButtonCtl.GammaCorrection = IxnoVan.Text3D.eGammaCorrection.None
        Me.ButtonCtl.GradientMainColor = System.Drawing.Color.LightGray
        Me.ButtonCtl.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ButtonCtl.GradientShadowColor = System.Drawing.Color.Gray
        Me.ButtonCtl.HotMode = True
        Me.ButtonCtl.HotModeFontHighlight = True
        Me.ButtonCtl.HotModeFontUnderline = False
        Me.ButtonCtl.HotModePictureStyle = IxnoVan.Text3D.eHotModePictureStyle.ZoomIn2
        Me.ButtonCtl.InnerFrameWidth = IxnoVan.Text3D.eFrameLineWidth.Pixel1
        Me.ButtonCtl.Location = New System.Drawing.Point(0, 0)
        Me.ButtonCtl.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.ButtonCtl.MirrorEffects = IxnoVan.Text3D.eMirrorEffects.None
        Me.ButtonCtl.Mode3D = IxnoVan.Text3D.eMode3D.Raised
        Me.ButtonCtl.NailAlignment = IxnoVan.Text3D.eNailAlignment.EveryCorner
        Me.ButtonCtl.NailPicture = Nothing
        Me.ButtonCtl.Name = "ButtonCtl"
        Me.ButtonCtl.OuterFrameWidth = IxnoVan.Text3D.eFrameLineWidth.Pixel1
        Me.ButtonCtl.PercentStyle = IxnoVan.Text3D.ePercentStyle.LeftToRight
        Me.ButtonCtl.PercentValue = 0
        Me.ButtonCtl.Picture = CType(resources.GetObject("ButtonCtl.Picture"), System.Drawing.Bitmap)
        Me.ButtonCtl.PictureAlignment = IxnoVan.Text3D.eTextAlignment.MiddleRight
        Me.ButtonCtl.PictureShadowStyle = IxnoVan.Text3D.ePictureShadowStyle.BottomRight1
        Me.ButtonCtl.PictureTransparency = IxnoVan.Text3D.ePictureTransparency.None
        Me.ButtonCtl.PolygonWideMode = IxnoVan.Text3D.eWideMode.Small
        Me.ButtonCtl.RotationDegree = 0
        Me.ButtonCtl.RotationType = IxnoVan.Text3D.eRotationType.None
        Me.ButtonCtl.ShadowColor = System.Drawing.Color.White
        Me.ButtonCtl.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.ButtonCtl.ShowPercentValue = False
        Me.ButtonCtl.ShowPictureInGrayScale = False
        Me.ButtonCtl.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.ButtonCtl.SimpleFrameColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ButtonCtl.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.ButtonCtl.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.ButtonCtl.SimpleFrameImage = Nothing
        Me.ButtonCtl.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.ButtonCtl.SimpleFrameStyle = IxnoVan.Text3D.eStyleSimpleFrame.Color
        Me.ButtonCtl.SimpleFrameWidth = 1
        Me.ButtonCtl.Size = New System.Drawing.Size(224, 24)
        Me.ButtonCtl.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.ButtonCtl.SpecialColorType = IxnoVan.Text3D.eSpecialColorType.Rainbow
        Me.ButtonCtl.SpecialEffects = IxnoVan.Text3D.eSpecialEffect.None
        Me.ButtonCtl.StretchFactor = IxnoVan.Text3D.eStretchFactor.Standard
        Me.ButtonCtl.TabIndex = 6
        Me.ButtonCtl.Text = Nothing
        Me.ButtonCtl.TextAlignment = IxnoVan.Text3D.eTextAlignment.MiddleLeft
        Me.ButtonCtl.TextRightFromPicture = False
        Me.ButtonCtl.TextRotationType = IxnoVan.Text3D.eTextRotationType.None
        Me.ButtonCtl.TransparencyColor = System.Drawing.Color.Magenta
        Me.ButtonCtl.UseExtendedGradiendPath = False
        Me.ButtonCtl.UseHotModeBackGradient = False
        Me.ButtonCtl.UseLinearGradientInExtendedMode = True
        Me.ButtonCtl.UsePercentBackground = False
        Me.ButtonCtl.UseSpecialColors = False
        '
        'SimpleTaskBar
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.ButtonCtl)
        Me.DrawSimpleFrame = True
        Me.FrameStyle = IxnoVan.Text3D.eFrameStyle.None
        Me.Name = "SimpleTaskBar"
        Me.SimpleFrameColor = System.Drawing.SystemColors.ActiveCaption
        Me.Size = New System.Drawing.Size(224, 168)
        Me.ResumeLayout(False)

    End Sub

End Class
