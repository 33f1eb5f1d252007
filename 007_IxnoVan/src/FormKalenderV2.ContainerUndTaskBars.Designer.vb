Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKalenderV2))
        Me.LokaleDatenbankToolStripMenuItem.Visible = False
        '
        'AktualisierenToolStripMenuItem
        '
        Me.AktualisierenToolStripMenuItem.CheckOnClick = True
        Me.AktualisierenToolStripMenuItem.Name = "AktualisierenToolStripMenuItem"
        Me.AktualisierenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AktualisierenToolStripMenuItem.Text = "aktualisieren"
        Me.AktualisierenToolStripMenuItem.Visible = False
        '
        'AktIntervallToolStripMenuItem
        '
        Me.AktIntervallToolStripMenuItem.Name = "AktIntervallToolStripMenuItem"
        Me.AktIntervallToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AktIntervallToolStripMenuItem.Text = "Akt. Intervall"
        Me.AktIntervallToolStripMenuItem.Visible = False
        '
        'ErinnernToolStripMenuItem
        '
        Me.ErinnernToolStripMenuItem.CheckOnClick = True
        Me.ErinnernToolStripMenuItem.Name = "ErinnernToolStripMenuItem"
        Me.ErinnernToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ErinnernToolStripMenuItem.Text = "Erinnern"
        Me.ErinnernToolStripMenuItem.Visible = False
        '
        'SprachenToolStripMenuItem
        '
        Me.SprachenToolStripMenuItem.Name = "SprachenToolStripMenuItem"
        Me.SprachenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SprachenToolStripMenuItem.Text = "Sprachen"
        Me.SprachenToolStripMenuItem.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.label_GlobalTerminliste, Me.pb_GlobaleTerminListe})
        Me.StatusStrip1.Location = New System.Drawing.Point(21, 500)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(119, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'label_GlobalTerminliste
        '
        Me.label_GlobalTerminliste.Name = "label_GlobalTerminliste"
        Me.label_GlobalTerminliste.Size = New System.Drawing.Size(126, 17)
        Me.label_GlobalTerminliste.Text = "Local-App.-List renew:"
        Me.label_GlobalTerminliste.Visible = False
        '
        'pb_GlobaleTerminListe
        '
        Me.pb_GlobaleTerminListe.Name = "pb_GlobaleTerminListe"
        Me.pb_GlobaleTerminListe.Size = New System.Drawing.Size(100, 16)
        Me.pb_GlobaleTerminListe.Visible = False
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(849, 656)
        Me.ToolStripContainer1.ContentPanel.Text = "QRibbonCaption1"
        Me.ToolStripContainer1.Location = New System.Drawing.Point(3, 31)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(849, 656)
        Me.ToolStripContainer1.TabIndex = 2
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.BackColor = System.Drawing.Color.White
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SplitContainer1.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_HideScrollbar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip_Filter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.flow_Kalender)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_Navigation)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_Kalender)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_Ueberschrift)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_Ueb_datum)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_Uhrzeit)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.panel_Cockpit)
        Me.SplitContainer1.Panel2MinSize = 1
        Me.SplitContainer1.Size = New System.Drawing.Size(849, 656)
        Me.SplitContainer1.SplitterDistance = 595
        Me.SplitContainer1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.SimpleTaskBar_Toolbox)
        Me.FlowLayoutPanel1.Controls.Add(Me.SimpleTaskBar_Navigation)
        Me.FlowLayoutPanel1.Controls.Add(Me.SimpleTaskBar_Ressourcen)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(21, 509)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(93, 86)
        Me.FlowLayoutPanel1.TabIndex = 3
        Me.FlowLayoutPanel1.Visible = False
        '
        'SimpleTaskBar_Toolbox
        '
        Me.SimpleTaskBar_Toolbox.ActivePicture = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.AlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleTaskBar_Toolbox.AnimationEnabled = False
        Me.SimpleTaskBar_Toolbox.AnimationInterval = CType(1, Short)
        Me.SimpleTaskBar_Toolbox.AnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Toolbox.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Toolbox.AutoScroll = True
        Me.SimpleTaskBar_Toolbox.AutoTransparency = True
        Me.SimpleTaskBar_Toolbox.BackColor = System.Drawing.Color.Transparent
        Me.SimpleTaskBar_Toolbox.BackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.SimpleTaskBar_Toolbox.BackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Toolbox.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.SimpleTaskBar_Toolbox.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Toolbox.BackPathGradient = Text3D.eBackPathGradient.Pyramid
        Me.SimpleTaskBar_Toolbox.BackStyle = Text3D.eBackStyle.LinearGradientColor
        Me.SimpleTaskBar_Toolbox.BrushImage = Nothing
        Me.SimpleTaskBar_Toolbox.BrushShadowImage = Nothing
        Me.SimpleTaskBar_Toolbox.BrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Toolbox.ButtonActivePicture = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.ButtonAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.ButtonAnimationEnabled = False
        Me.SimpleTaskBar_Toolbox.ButtonAnimationInterval = CType(100, Short)
        Me.SimpleTaskBar_Toolbox.ButtonAnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Toolbox.ButtonArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Toolbox.ButtonAutoTransparency = False
        Me.SimpleTaskBar_Toolbox.ButtonBackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.ButtonBackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Toolbox.ButtonBackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Toolbox.ButtonBackPathGradient = Text3D.eBackPathGradient.RoundedTopButton
        Me.SimpleTaskBar_Toolbox.ButtonBackStyle = Text3D.eBackStyle.PathGradientColor
        Me.SimpleTaskBar_Toolbox.ButtonBrushImage = Nothing
        Me.SimpleTaskBar_Toolbox.ButtonBrushShadowImage = Nothing
        Me.SimpleTaskBar_Toolbox.ButtonBrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Toolbox.ButtonDistanceX = CType(2, Short)
        Me.SimpleTaskBar_Toolbox.ButtonDistanceY = CType(2, Short)
        Me.SimpleTaskBar_Toolbox.ButtonDrawSimpleFrame = True
        Me.SimpleTaskBar_Toolbox.ButtonEffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Toolbox.ButtonEllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Toolbox.ButtonFontHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SimpleTaskBar_Toolbox.ButtonFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.ButtonFrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Toolbox.ButtonFrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.ButtonFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Toolbox.ButtonFrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.ButtonFrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Toolbox.ButtonFreeBorder = CType(6, Short)
        Me.SimpleTaskBar_Toolbox.ButtonFreeBorderFrame = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.ButtonGammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Toolbox.ButtonGradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Toolbox.ButtonGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Toolbox.ButtonGradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Toolbox.ButtonHotMode = True
        Me.SimpleTaskBar_Toolbox.ButtonHotModeFontHighlight = True
        Me.SimpleTaskBar_Toolbox.ButtonHotModeFontUnderline = False
        Me.SimpleTaskBar_Toolbox.ButtonHotModePictureStyle = Text3D.eHotModePictureStyle.ZoomIn2
        Me.SimpleTaskBar_Toolbox.ButtonInnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.ButtonMainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Toolbox.ButtonMirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Toolbox.ButtonMode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Toolbox.ButtonNailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Toolbox.ButtonNailPicture = Nothing
        Me.SimpleTaskBar_Toolbox.ButtonOuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.ButtonPictureAlignment = Text3D.eTextAlignment.MiddleRight
        Me.SimpleTaskBar_Toolbox.ButtonPictureShadowStyle = Text3D.ePictureShadowStyle.BottomRight1
        Me.SimpleTaskBar_Toolbox.ButtonPictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Toolbox.ButtonPolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Toolbox.ButtonRotationDegree = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.ButtonRotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Toolbox.ButtonShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.ButtonShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.Horizontal
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameImage = Nothing
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameStyle = Text3D.eStyleSimpleFrame.Gradient
        Me.SimpleTaskBar_Toolbox.ButtonSimpleFrameWidth = CType(1, Short)
        Me.SimpleTaskBar_Toolbox.ButtonSpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Toolbox.ButtonSpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Toolbox.ButtonStretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Toolbox.ButtonStyle = Button3D.eButtonStyle.Standard3D
        Me.SimpleTaskBar_Toolbox.ButtonText = "Toolbox"
        Me.SimpleTaskBar_Toolbox.ButtonTextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Toolbox.ButtonTextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Toolbox.ButtonTransparencyColor = System.Drawing.Color.Magenta
        Me.SimpleTaskBar_Toolbox.ButtonUseExtendedGradiendPath = False
        Me.SimpleTaskBar_Toolbox.ButtonUseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Toolbox.ButtonUseSpecialColors = False
        Me.SimpleTaskBar_Toolbox.ClickChanges = Button3D.eClickChanges.FrameAndFont
        Me.SimpleTaskBar_Toolbox.CollapseHotPicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.CollapseHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.CollapseInActivePicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.CollapseInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.CollapsePicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.CollapsePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.ColorStyle = SimpleTaskBar.eColorStyle.None
        Me.SimpleTaskBar_Toolbox.Controls.Add(Me.btn_NewRecall)
        Me.SimpleTaskBar_Toolbox.Controls.Add(Me.btn_Recalls)
        Me.SimpleTaskBar_Toolbox.Controls.Add(Me.btn_Pinboard)
        Me.SimpleTaskBar_Toolbox.DisplayMode = SimpleTaskBar.eDisplayMode.Expanded
        Me.SimpleTaskBar_Toolbox.DistanceX = CType(2, Short)
        Me.SimpleTaskBar_Toolbox.DistanceY = CType(2, Short)
        Me.SimpleTaskBar_Toolbox.DrawFocusRectangle = False
        Me.SimpleTaskBar_Toolbox.DrawFrameInHotMode = False
        Me.SimpleTaskBar_Toolbox.DrawSimpleFrame = True
        Me.SimpleTaskBar_Toolbox.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Toolbox.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Toolbox.ExpandCollapseMode = SimpleTaskBar.eExpandCollapseMode.Normal
        Me.SimpleTaskBar_Toolbox.ExpandHotPicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.ExpandHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.ExpandInActivePicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.ExpandInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.ExpandPicture = CType(resources.GetObject("SimpleTaskBar_Toolbox.ExpandPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Toolbox.ExpansionInterval = CType(1, Short)
        Me.SimpleTaskBar_Toolbox.FocusRectStyle = Button3D.eFocusRectStyle.FreeBorder2
        Me.SimpleTaskBar_Toolbox.FontHighlightColor = System.Drawing.Color.LightSkyBlue
        Me.SimpleTaskBar_Toolbox.FrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.FrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Toolbox.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Toolbox.FrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.FrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Toolbox.FreeBackHeader = 11
        Me.SimpleTaskBar_Toolbox.FreeBorder = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.FreeBorderFrame = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.GammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Toolbox.GradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Toolbox.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SimpleTaskBar_Toolbox.GradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Toolbox.HotMode = False
        Me.SimpleTaskBar_Toolbox.HotModeFontHighlight = True
        Me.SimpleTaskBar_Toolbox.HotModeFontUnderline = True
        Me.SimpleTaskBar_Toolbox.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.SimpleTaskBar_Toolbox.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.Location = New System.Drawing.Point(3, 3)
        Me.SimpleTaskBar_Toolbox.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Toolbox.MirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Toolbox.Mode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Toolbox.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Toolbox.NailPicture = Nothing
        Me.SimpleTaskBar_Toolbox.Name = "SimpleTaskBar_Toolbox"
        Me.SimpleTaskBar_Toolbox.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Toolbox.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.SimpleTaskBar_Toolbox.PercentValue = CType(25, Short)
        Me.SimpleTaskBar_Toolbox.Picture = Nothing
        Me.SimpleTaskBar_Toolbox.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Toolbox.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.SimpleTaskBar_Toolbox.PictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Toolbox.PolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Toolbox.RotationDegree = CType(0, Short)
        Me.SimpleTaskBar_Toolbox.RotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Toolbox.ShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Toolbox.ShowPercentValue = False
        Me.SimpleTaskBar_Toolbox.ShowPictureInGrayScale = False
        Me.SimpleTaskBar_Toolbox.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Toolbox.SimpleFrameColor = System.Drawing.SystemColors.ActiveCaption
        Me.SimpleTaskBar_Toolbox.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Toolbox.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.SimpleTaskBar_Toolbox.SimpleFrameImage = Nothing
        Me.SimpleTaskBar_Toolbox.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.SimpleTaskBar_Toolbox.SimpleFrameWidth = CType(1, Short)
        Me.SimpleTaskBar_Toolbox.Size = New System.Drawing.Size(210, 144)
        Me.SimpleTaskBar_Toolbox.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.SimpleTaskBar_Toolbox.SortIndex = 0
        Me.SimpleTaskBar_Toolbox.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Toolbox.SpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Toolbox.StretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Toolbox.TabIndex = 9
        Me.SimpleTaskBar_Toolbox.TextAlignment = Text3D.eTextAlignment.MiddleCenter
        Me.SimpleTaskBar_Toolbox.TextRightFromPicture = False
        Me.SimpleTaskBar_Toolbox.TextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Toolbox.TransparencyColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Toolbox.UseExtendedGradiendPath = False
        Me.SimpleTaskBar_Toolbox.UseHotModeBackGradient = False
        Me.SimpleTaskBar_Toolbox.UseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Toolbox.UsePercentBackground = False
        Me.SimpleTaskBar_Toolbox.UseSpecialColors = False
        '
        'btn_Pinboard
        '
        Me.btn_Pinboard.ActivePicture = CType(0, Short)
        Me.btn_Pinboard.AlphaBlending = CType(255, Byte)
        Me.btn_Pinboard.AnimationEnabled = False
        Me.btn_Pinboard.AnimationInterval = CType(100, Short)
        Me.btn_Pinboard.AnimationMode = Text3D.eAnimationMode.None
        Me.btn_Pinboard.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.btn_Pinboard.AutoTransparency = True
        Me.btn_Pinboard.BackColor = System.Drawing.Color.Transparent
        Me.btn_Pinboard.BackGradientColor = System.Drawing.SystemColors.InactiveCaption
        Me.btn_Pinboard.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.btn_Pinboard.BackGradientMainColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btn_Pinboard.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.btn_Pinboard.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn_Pinboard.BackPathGradient = Text3D.eBackPathGradient.Pyramid
        Me.btn_Pinboard.BackStyle = Text3D.eBackStyle.ColorOrImage
        Me.btn_Pinboard.BrushImage = Nothing
        Me.btn_Pinboard.BrushShadowImage = Nothing
        Me.btn_Pinboard.BrushType = Text3D.eBrushType.SolidColor
        Me.btn_Pinboard.DistanceX = CType(2, Short)
        Me.btn_Pinboard.DistanceY = CType(2, Short)
        Me.btn_Pinboard.DrawFrameInHotMode = False
        Me.btn_Pinboard.DrawSimpleFrame = False
        Me.btn_Pinboard.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.btn_Pinboard.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.btn_Pinboard.FontHighlightColor = System.Drawing.Color.SteelBlue
        Me.btn_Pinboard.FrameAlphaBlending = CType(255, Byte)
        Me.btn_Pinboard.FrameColor = System.Drawing.Color.DarkGray
        Me.btn_Pinboard.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Pinboard.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_Pinboard.FrameShadowColor = System.Drawing.Color.White
        Me.btn_Pinboard.FrameStyle = Text3D.eFrameStyle.Rectangle
        Me.btn_Pinboard.FreeBackHeader = CType(0, Short)
        Me.btn_Pinboard.FreeBorder = CType(0, Short)
        Me.btn_Pinboard.FreeBorderFrame = CType(0, Short)
        Me.btn_Pinboard.GammaCorrection = Text3D.eGammaCorrection.None
        Me.btn_Pinboard.GradientMainColor = System.Drawing.Color.LightGray
        Me.btn_Pinboard.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_Pinboard.GradientShadowColor = System.Drawing.Color.Gray
        Me.btn_Pinboard.HotMode = True
        Me.btn_Pinboard.HotModeFontHighlight = True
        Me.btn_Pinboard.HotModeFontUnderline = True
        Me.btn_Pinboard.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.btn_Pinboard.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Pinboard.Location = New System.Drawing.Point(9, 63)
        Me.btn_Pinboard.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_Pinboard.MirrorEffects = Text3D.eMirrorEffects.None
        Me.btn_Pinboard.Mode3D = Text3D.eMode3D.Raised
        Me.btn_Pinboard.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.btn_Pinboard.NailPicture = Nothing
        Me.btn_Pinboard.Name = "btn_Pinboard"
        Me.btn_Pinboard.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Pinboard.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.btn_Pinboard.PercentValue = CType(25, Short)
        Me.btn_Pinboard.Picture = CType(resources.GetObject("btn_Pinboard.Picture"), System.Drawing.Bitmap)
        Me.btn_Pinboard.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_Pinboard.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.btn_Pinboard.PictureTransparency = Text3D.ePictureTransparency.None
        Me.btn_Pinboard.PolygonWideMode = Text3D.eWideMode.Small
        Me.btn_Pinboard.RotationDegree = CType(0, Short)
        Me.btn_Pinboard.RotationType = Text3D.eRotationType.None
        Me.btn_Pinboard.ShadowColor = System.Drawing.Color.White
        Me.btn_Pinboard.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_Pinboard.ShowPercentValue = False
        Me.btn_Pinboard.ShowPictureInGrayScale = False
        Me.btn_Pinboard.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.btn_Pinboard.SimpleFrameColor = System.Drawing.Color.DarkGray
        Me.btn_Pinboard.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btn_Pinboard.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.btn_Pinboard.SimpleFrameImage = Nothing
        Me.btn_Pinboard.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.btn_Pinboard.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.btn_Pinboard.SimpleFrameWidth = CType(0, Short)
        Me.btn_Pinboard.Size = New System.Drawing.Size(162, 27)
        Me.btn_Pinboard.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.btn_Pinboard.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.btn_Pinboard.SpecialEffects = Text3D.eSpecialEffect.None
        Me.btn_Pinboard.StretchFactor = Text3D.eStretchFactor.Standard
        Me.btn_Pinboard.TabIndex = 2
        Me.btn_Pinboard.Text = "Pinboard"
        Me.btn_Pinboard.TextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_Pinboard.TextRightFromPicture = True
        Me.btn_Pinboard.TextRotationType = Text3D.eTextRotationType.None
        Me.btn_Pinboard.TransparencyColor = System.Drawing.Color.White
        Me.btn_Pinboard.UseExtendedGradiendPath = False
        Me.btn_Pinboard.UseHotModeBackGradient = False
        Me.btn_Pinboard.UseLinearGradientInExtendedMode = True
        Me.btn_Pinboard.UsePercentBackground = False
        Me.btn_Pinboard.UseSpecialColors = False
        '
        'btn_Recalls
        '
        Me.btn_Recalls.ActivePicture = CType(0, Short)
        Me.btn_Recalls.AlphaBlending = CType(255, Byte)
        Me.btn_Recalls.AnimationEnabled = False
        Me.btn_Recalls.AnimationInterval = CType(100, Short)
        Me.btn_Recalls.AnimationMode = Text3D.eAnimationMode.None
        Me.btn_Recalls.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.btn_Recalls.AutoTransparency = True
        Me.btn_Recalls.BackColor = System.Drawing.Color.Transparent
        Me.btn_Recalls.BackGradientColor = System.Drawing.SystemColors.InactiveCaption
        Me.btn_Recalls.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.btn_Recalls.BackGradientMainColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btn_Recalls.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.btn_Recalls.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn_Recalls.BackPathGradient = Text3D.eBackPathGradient.Pyramid
        Me.btn_Recalls.BackStyle = Text3D.eBackStyle.ColorOrImage
        Me.btn_Recalls.BrushImage = Nothing
        Me.btn_Recalls.BrushShadowImage = Nothing
        Me.btn_Recalls.BrushType = Text3D.eBrushType.SolidColor
        Me.btn_Recalls.DistanceX = CType(2, Short)
        Me.btn_Recalls.DistanceY = CType(2, Short)
        Me.btn_Recalls.DrawFrameInHotMode = False
        Me.btn_Recalls.DrawSimpleFrame = False
        Me.btn_Recalls.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.btn_Recalls.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.btn_Recalls.FontHighlightColor = System.Drawing.Color.SteelBlue
        Me.btn_Recalls.FrameAlphaBlending = CType(255, Byte)
        Me.btn_Recalls.FrameColor = System.Drawing.Color.DarkGray
        Me.btn_Recalls.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Recalls.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_Recalls.FrameShadowColor = System.Drawing.Color.White
        Me.btn_Recalls.FrameStyle = Text3D.eFrameStyle.Rectangle
        Me.btn_Recalls.FreeBackHeader = CType(0, Short)
        Me.btn_Recalls.FreeBorder = CType(0, Short)
        Me.btn_Recalls.FreeBorderFrame = CType(0, Short)
        Me.btn_Recalls.GammaCorrection = Text3D.eGammaCorrection.None
        Me.btn_Recalls.GradientMainColor = System.Drawing.Color.LightGray
        Me.btn_Recalls.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_Recalls.GradientShadowColor = System.Drawing.Color.Gray
        Me.btn_Recalls.HotMode = True
        Me.btn_Recalls.HotModeFontHighlight = True
        Me.btn_Recalls.HotModeFontUnderline = True
        Me.btn_Recalls.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.btn_Recalls.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Recalls.Location = New System.Drawing.Point(9, 29)
        Me.btn_Recalls.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_Recalls.MirrorEffects = Text3D.eMirrorEffects.None
        Me.btn_Recalls.Mode3D = Text3D.eMode3D.Raised
        Me.btn_Recalls.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.btn_Recalls.NailPicture = Nothing
        Me.btn_Recalls.Name = "btn_Recalls"
        Me.btn_Recalls.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_Recalls.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.btn_Recalls.PercentValue = CType(25, Short)
        Me.btn_Recalls.Picture = CType(resources.GetObject("btn_Recalls.Picture"), System.Drawing.Bitmap)
        Me.btn_Recalls.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_Recalls.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.btn_Recalls.PictureTransparency = Text3D.ePictureTransparency.None
        Me.btn_Recalls.PolygonWideMode = Text3D.eWideMode.Small
        Me.btn_Recalls.RotationDegree = CType(0, Short)
        Me.btn_Recalls.RotationType = Text3D.eRotationType.None
        Me.btn_Recalls.ShadowColor = System.Drawing.Color.White
        Me.btn_Recalls.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_Recalls.ShowPercentValue = False
        Me.btn_Recalls.ShowPictureInGrayScale = False
        Me.btn_Recalls.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.btn_Recalls.SimpleFrameColor = System.Drawing.Color.DarkGray
        Me.btn_Recalls.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btn_Recalls.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.btn_Recalls.SimpleFrameImage = Nothing
        Me.btn_Recalls.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.btn_Recalls.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.btn_Recalls.SimpleFrameWidth = CType(0, Short)
        Me.btn_Recalls.Size = New System.Drawing.Size(154, 27)
        Me.btn_Recalls.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.btn_Recalls.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.btn_Recalls.SpecialEffects = Text3D.eSpecialEffect.None
        Me.btn_Recalls.StretchFactor = Text3D.eStretchFactor.Standard
        Me.btn_Recalls.TabIndex = 2
        Me.btn_Recalls.Text = "Recalls"
        Me.btn_Recalls.TextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_Recalls.TextRightFromPicture = True
        Me.btn_Recalls.TextRotationType = Text3D.eTextRotationType.None
        Me.btn_Recalls.TransparencyColor = System.Drawing.Color.White
        Me.btn_Recalls.UseExtendedGradiendPath = False
        Me.btn_Recalls.UseHotModeBackGradient = False
        Me.btn_Recalls.UseLinearGradientInExtendedMode = True
        Me.btn_Recalls.UsePercentBackground = False
        Me.btn_Recalls.UseSpecialColors = False
        '
        'btn_OutlookSync
        '
        Me.btn_OutlookSync.ActivePicture = CType(0, Short)
        Me.btn_OutlookSync.AlphaBlending = CType(255, Byte)
        Me.btn_OutlookSync.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OutlookSync.AnimationEnabled = False
        Me.btn_OutlookSync.AnimationInterval = CType(100, Short)
        Me.btn_OutlookSync.AnimationMode = Text3D.eAnimationMode.None
        Me.btn_OutlookSync.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.btn_OutlookSync.AutoTransparency = True
        Me.btn_OutlookSync.BackColor = System.Drawing.Color.Transparent
        Me.btn_OutlookSync.BackGradientColor = System.Drawing.SystemColors.InactiveCaption
        Me.btn_OutlookSync.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.btn_OutlookSync.BackGradientMainColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btn_OutlookSync.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.btn_OutlookSync.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn_OutlookSync.BackPathGradient = Text3D.eBackPathGradient.Pyramid
        Me.btn_OutlookSync.BackStyle = Text3D.eBackStyle.ColorOrImage
        Me.btn_OutlookSync.BrushImage = Nothing
        Me.btn_OutlookSync.BrushShadowImage = Nothing
        Me.btn_OutlookSync.BrushType = Text3D.eBrushType.SolidColor
        Me.btn_OutlookSync.Controls.Add(Me.txt_SyncStatus)
        Me.btn_OutlookSync.Controls.Add(Me.pb_Sync)
        Me.btn_OutlookSync.DistanceX = CType(2, Short)
        Me.btn_OutlookSync.DistanceY = CType(2, Short)
        Me.btn_OutlookSync.DrawFrameInHotMode = False
        Me.btn_OutlookSync.DrawSimpleFrame = False
        Me.btn_OutlookSync.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.btn_OutlookSync.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.btn_OutlookSync.FontHighlightColor = System.Drawing.Color.SteelBlue
        Me.btn_OutlookSync.FrameAlphaBlending = CType(255, Byte)
        Me.btn_OutlookSync.FrameColor = System.Drawing.Color.DarkGray
        Me.btn_OutlookSync.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.btn_OutlookSync.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_OutlookSync.FrameShadowColor = System.Drawing.Color.White
        Me.btn_OutlookSync.FrameStyle = Text3D.eFrameStyle.Rectangle
        Me.btn_OutlookSync.FreeBackHeader = CType(0, Short)
        Me.btn_OutlookSync.FreeBorder = CType(0, Short)
        Me.btn_OutlookSync.FreeBorderFrame = CType(0, Short)
        Me.btn_OutlookSync.GammaCorrection = Text3D.eGammaCorrection.None
        Me.btn_OutlookSync.GradientMainColor = System.Drawing.Color.LightGray
        Me.btn_OutlookSync.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btn_OutlookSync.GradientShadowColor = System.Drawing.Color.Gray
        Me.btn_OutlookSync.HotMode = True
        Me.btn_OutlookSync.HotModeFontHighlight = True
        Me.btn_OutlookSync.HotModeFontUnderline = True
        Me.btn_OutlookSync.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.btn_OutlookSync.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_OutlookSync.Location = New System.Drawing.Point(9, 96)
        Me.btn_OutlookSync.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_OutlookSync.MirrorEffects = Text3D.eMirrorEffects.None
        Me.btn_OutlookSync.Mode3D = Text3D.eMode3D.Raised
        Me.btn_OutlookSync.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.btn_OutlookSync.NailPicture = Nothing
        Me.btn_OutlookSync.Name = "btn_OutlookSync"
        Me.btn_OutlookSync.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.btn_OutlookSync.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.btn_OutlookSync.PercentValue = CType(25, Short)
        Me.btn_OutlookSync.Picture = CType(resources.GetObject("btn_OutlookSync.Picture"), System.Drawing.Bitmap)
        Me.btn_OutlookSync.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_OutlookSync.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.btn_OutlookSync.PictureTransparency = Text3D.ePictureTransparency.None
        Me.btn_OutlookSync.PolygonWideMode = Text3D.eWideMode.Small
        Me.btn_OutlookSync.RotationDegree = CType(0, Short)
        Me.btn_OutlookSync.RotationType = Text3D.eRotationType.None
        Me.btn_OutlookSync.ShadowColor = System.Drawing.Color.White
        Me.btn_OutlookSync.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.btn_OutlookSync.ShowPercentValue = False
        Me.btn_OutlookSync.ShowPictureInGrayScale = False
        Me.btn_OutlookSync.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.btn_OutlookSync.SimpleFrameColor = System.Drawing.Color.DarkGray
        Me.btn_OutlookSync.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btn_OutlookSync.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.btn_OutlookSync.SimpleFrameImage = Nothing
        Me.btn_OutlookSync.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.btn_OutlookSync.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.btn_OutlookSync.SimpleFrameWidth = CType(0, Short)
        Me.btn_OutlookSync.Size = New System.Drawing.Size(162, 27)
        Me.btn_OutlookSync.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.btn_OutlookSync.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.btn_OutlookSync.SpecialEffects = Text3D.eSpecialEffect.None
        Me.btn_OutlookSync.StretchFactor = Text3D.eStretchFactor.Standard
        Me.btn_OutlookSync.TabIndex = 3
        Me.btn_OutlookSync.Text = "Outlook Sync."
        Me.btn_OutlookSync.TextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.btn_OutlookSync.TextRightFromPicture = True
        Me.btn_OutlookSync.TextRotationType = Text3D.eTextRotationType.None
        Me.btn_OutlookSync.TransparencyColor = System.Drawing.Color.White
        Me.btn_OutlookSync.UseExtendedGradiendPath = False
        Me.btn_OutlookSync.UseHotModeBackGradient = False
        Me.btn_OutlookSync.UseLinearGradientInExtendedMode = True
        Me.btn_OutlookSync.UsePercentBackground = False
        Me.btn_OutlookSync.UseSpecialColors = False
        Me.btn_OutlookSync.Visible = False
        '
        'txt_SyncStatus
        '
        Me.txt_SyncStatus.Location = New System.Drawing.Point(31, -1)
        Me.txt_SyncStatus.Name = "txt_SyncStatus"
        Me.txt_SyncStatus.Size = New System.Drawing.Size(127, 20)
        Me.txt_SyncStatus.TabIndex = 8
        Me.txt_SyncStatus.Visible = False
        '
        'pb_Sync
        '
        Me.pb_Sync.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Sync.Location = New System.Drawing.Point(30, 17)
        Me.pb_Sync.Name = "pb_Sync"
        Me.pb_Sync.Size = New System.Drawing.Size(129, 10)
        Me.pb_Sync.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb_Sync.TabIndex = 7
        Me.pb_Sync.Visible = False
        '
        'btn_NewRecall
        '
        Me.btn_NewRecall.BackgroundImage = CType(resources.GetObject("btn_NewRecall.BackgroundImage"), System.Drawing.Image)
        Me.btn_NewRecall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_NewRecall.FlatAppearance.BorderSize = 0
        Me.btn_NewRecall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewRecall.Location = New System.Drawing.Point(169, 30)
        Me.btn_NewRecall.Name = "btn_NewRecall"
        Me.btn_NewRecall.Size = New System.Drawing.Size(26, 26)
        Me.btn_NewRecall.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btn_NewRecall, "Neuen Recall anlegen")
        Me.btn_NewRecall.UseVisualStyleBackColor = True
        '
        'SimpleTaskBar_Navigation
        '
        Me.SimpleTaskBar_Navigation.ActivePicture = CType(0, Short)
        Me.SimpleTaskBar_Navigation.AlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleTaskBar_Navigation.AnimationEnabled = False
        Me.SimpleTaskBar_Navigation.AnimationInterval = CType(1, Short)
        Me.SimpleTaskBar_Navigation.AnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Navigation.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Navigation.AutoScroll = True
        Me.SimpleTaskBar_Navigation.AutoTransparency = True
        Me.SimpleTaskBar_Navigation.BackColor = System.Drawing.Color.Transparent
        Me.SimpleTaskBar_Navigation.BackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.SimpleTaskBar_Navigation.BackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Navigation.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.SimpleTaskBar_Navigation.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Navigation.BackPathGradient = Text3D.eBackPathGradient.Pyramid
        Me.SimpleTaskBar_Navigation.BackStyle = Text3D.eBackStyle.LinearGradientColor
        Me.SimpleTaskBar_Navigation.BrushImage = Nothing
        Me.SimpleTaskBar_Navigation.BrushShadowImage = Nothing
        Me.SimpleTaskBar_Navigation.BrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Navigation.ButtonActivePicture = CType(0, Short)
        Me.SimpleTaskBar_Navigation.ButtonAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.ButtonAnimationEnabled = False
        Me.SimpleTaskBar_Navigation.ButtonAnimationInterval = 10
        Me.SimpleTaskBar_Navigation.ButtonAnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Navigation.ButtonArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Navigation.ButtonAutoTransparency = False
        Me.SimpleTaskBar_Navigation.ButtonBackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.ButtonBackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Navigation.ButtonBackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Navigation.ButtonBackPathGradient = Text3D.eBackPathGradient.RoundedTopButton
        Me.SimpleTaskBar_Navigation.ButtonBackStyle = Text3D.eBackStyle.PathGradientColor
        Me.SimpleTaskBar_Navigation.ButtonBrushImage = Nothing
        Me.SimpleTaskBar_Navigation.ButtonBrushShadowImage = Nothing
        Me.SimpleTaskBar_Navigation.ButtonBrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Navigation.ButtonDistanceX = CType(2, Short)
        Me.SimpleTaskBar_Navigation.ButtonDistanceY = CType(2, Short)
        Me.SimpleTaskBar_Navigation.ButtonDrawSimpleFrame = True
        Me.SimpleTaskBar_Navigation.ButtonEffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Navigation.ButtonEllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Navigation.ButtonFontHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SimpleTaskBar_Navigation.ButtonFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.ButtonFrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Navigation.ButtonFrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.ButtonFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Navigation.ButtonFrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.ButtonFrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Navigation.ButtonFreeBorder = CType(6, Short)
        Me.SimpleTaskBar_Navigation.ButtonFreeBorderFrame = CType(0, Short)
        Me.SimpleTaskBar_Navigation.ButtonGammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Navigation.ButtonGradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Navigation.ButtonGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Navigation.ButtonGradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Navigation.ButtonHotMode = True
        Me.SimpleTaskBar_Navigation.ButtonHotModeFontHighlight = True
        Me.SimpleTaskBar_Navigation.ButtonHotModeFontUnderline = False
        Me.SimpleTaskBar_Navigation.ButtonHotModePictureStyle = Text3D.eHotModePictureStyle.ZoomIn2
        Me.SimpleTaskBar_Navigation.ButtonInnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.ButtonMainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Navigation.ButtonMirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Navigation.ButtonMode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Navigation.ButtonNailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Navigation.ButtonNailPicture = Nothing
        Me.SimpleTaskBar_Navigation.ButtonOuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.ButtonPictureAlignment = Text3D.eTextAlignment.MiddleRight
        Me.SimpleTaskBar_Navigation.ButtonPictureShadowStyle = Text3D.ePictureShadowStyle.BottomRight1
        Me.SimpleTaskBar_Navigation.ButtonPictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Navigation.ButtonPolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Navigation.ButtonRotationDegree = CType(0, Short)
        Me.SimpleTaskBar_Navigation.ButtonRotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Navigation.ButtonShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.ButtonShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameImage = Nothing
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.SimpleTaskBar_Navigation.ButtonSimpleFrameWidth = CType(1, Short)
        Me.SimpleTaskBar_Navigation.ButtonSpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Navigation.ButtonSpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Navigation.ButtonStretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Navigation.ButtonStyle = Button3D.eButtonStyle.Standard3D
        Me.SimpleTaskBar_Navigation.ButtonText = "Navigation"
        Me.SimpleTaskBar_Navigation.ButtonTextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Navigation.ButtonTextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Navigation.ButtonTransparencyColor = System.Drawing.Color.Magenta
        Me.SimpleTaskBar_Navigation.ButtonUseExtendedGradiendPath = False
        Me.SimpleTaskBar_Navigation.ButtonUseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Navigation.ButtonUseSpecialColors = False
        Me.SimpleTaskBar_Navigation.ClickChanges = Button3D.eClickChanges.FrameAndFont
        Me.SimpleTaskBar_Navigation.CollapseHotPicture = CType(resources.GetObject("SimpleTaskBar_Navigation.CollapseHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.CollapseInActivePicture = CType(resources.GetObject("SimpleTaskBar_Navigation.CollapseInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.CollapsePicture = CType(resources.GetObject("SimpleTaskBar_Navigation.CollapsePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.ColorStyle = SimpleTaskBar.eColorStyle.None
        Me.SimpleTaskBar_Navigation.Controls.Add(Me.ll_MonthCalendarErweitern)
        Me.SimpleTaskBar_Navigation.DisplayMode = SimpleTaskBar.eDisplayMode.Expanded
        Me.SimpleTaskBar_Navigation.DistanceX = CType(2, Short)
        Me.SimpleTaskBar_Navigation.DistanceY = CType(2, Short)
        Me.SimpleTaskBar_Navigation.DrawFocusRectangle = False
        Me.SimpleTaskBar_Navigation.DrawFrameInHotMode = False
        Me.SimpleTaskBar_Navigation.DrawSimpleFrame = True
        Me.SimpleTaskBar_Navigation.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Navigation.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Navigation.ExpandCollapseMode = SimpleTaskBar.eExpandCollapseMode.Normal
        Me.SimpleTaskBar_Navigation.ExpandHotPicture = CType(resources.GetObject("SimpleTaskBar_Navigation.ExpandHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.ExpandInActivePicture = CType(resources.GetObject("SimpleTaskBar_Navigation.ExpandInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.ExpandPicture = CType(resources.GetObject("SimpleTaskBar_Navigation.ExpandPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Navigation.ExpansionInterval = CType(1, Short)
        Me.SimpleTaskBar_Navigation.FocusRectStyle = Button3D.eFocusRectStyle.FreeBorder2
        Me.SimpleTaskBar_Navigation.FontHighlightColor = System.Drawing.Color.LightSkyBlue
        Me.SimpleTaskBar_Navigation.FrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.FrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Navigation.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Navigation.FrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.FrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Navigation.FreeBackHeader = 11
        Me.SimpleTaskBar_Navigation.FreeBorder = CType(0, Short)
        Me.SimpleTaskBar_Navigation.FreeBorderFrame = CType(0, Short)
        Me.SimpleTaskBar_Navigation.GammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Navigation.GradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Navigation.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SimpleTaskBar_Navigation.GradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Navigation.HotMode = False
        Me.SimpleTaskBar_Navigation.HotModeFontHighlight = True
        Me.SimpleTaskBar_Navigation.HotModeFontUnderline = True
        Me.SimpleTaskBar_Navigation.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.SimpleTaskBar_Navigation.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.Location = New System.Drawing.Point(3, 153)
        Me.SimpleTaskBar_Navigation.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Navigation.MirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Navigation.Mode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Navigation.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Navigation.NailPicture = Nothing
        Me.SimpleTaskBar_Navigation.Name = "SimpleTaskBar_Navigation"
        Me.SimpleTaskBar_Navigation.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Navigation.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.SimpleTaskBar_Navigation.PercentValue = CType(25, Short)
        Me.SimpleTaskBar_Navigation.Picture = Nothing
        Me.SimpleTaskBar_Navigation.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Navigation.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.SimpleTaskBar_Navigation.PictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Navigation.PolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Navigation.RotationDegree = CType(0, Short)
        Me.SimpleTaskBar_Navigation.RotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Navigation.ShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Navigation.ShowPercentValue = False
        Me.SimpleTaskBar_Navigation.ShowPictureInGrayScale = False
        Me.SimpleTaskBar_Navigation.SimpleFrameAlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Navigation.SimpleFrameColor = System.Drawing.SystemColors.ActiveCaption
        Me.SimpleTaskBar_Navigation.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Navigation.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.SimpleTaskBar_Navigation.SimpleFrameImage = Nothing
        Me.SimpleTaskBar_Navigation.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.SimpleTaskBar_Navigation.SimpleFrameWidth = CType(1, Short)
        Me.SimpleTaskBar_Navigation.Size = New System.Drawing.Size(210, 210)
        Me.SimpleTaskBar_Navigation.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.SimpleTaskBar_Navigation.SortIndex = 0
        Me.SimpleTaskBar_Navigation.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Navigation.SpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Navigation.StretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Navigation.TabIndex = 8
        Me.SimpleTaskBar_Navigation.TextAlignment = Text3D.eTextAlignment.MiddleCenter
        Me.SimpleTaskBar_Navigation.TextRightFromPicture = False
        Me.SimpleTaskBar_Navigation.TextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Navigation.TransparencyColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Navigation.UseExtendedGradiendPath = False
        Me.SimpleTaskBar_Navigation.UseHotModeBackGradient = False
        Me.SimpleTaskBar_Navigation.UseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Navigation.UsePercentBackground = False
        Me.SimpleTaskBar_Navigation.UseSpecialColors = False
        '
        'll_MonthCalendarErweitern
        '
        Me.ll_MonthCalendarErweitern.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_MonthCalendarErweitern.AutoSize = True
        Me.ll_MonthCalendarErweitern.Location = New System.Drawing.Point(130, 26)
        Me.ll_MonthCalendarErweitern.Name = "ll_MonthCalendarErweitern"
        Me.ll_MonthCalendarErweitern.Size = New System.Drawing.Size(60, 13)
        Me.ll_MonthCalendarErweitern.TabIndex = 7
        Me.ll_MonthCalendarErweitern.TabStop = True
        Me.ll_MonthCalendarErweitern.Text = "Erweitern..."
        '
        'SimpleTaskBar_Ressourcen
        '
        Me.SimpleTaskBar_Ressourcen.ActivePicture = CType(0, Short)
        Me.SimpleTaskBar_Ressourcen.AlphaBlending = CType(255, Byte)
        Me.SimpleTaskBar_Ressourcen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleTaskBar_Ressourcen.AnimationEnabled = False
        Me.SimpleTaskBar_Ressourcen.AnimationInterval = CType(1, Short)
        Me.SimpleTaskBar_Ressourcen.AnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Ressourcen.ArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Ressourcen.AutoScroll = True
        Me.SimpleTaskBar_Ressourcen.AutoTransparency = True
        Me.SimpleTaskBar_Ressourcen.BackColor = System.Drawing.Color.Transparent
        Me.SimpleTaskBar_Ressourcen.BackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.BackGradientColorHotMode = System.Drawing.Color.DarkOrange
        Me.SimpleTaskBar_Ressourcen.BackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Ressourcen.BackGradientMainColorHotMode = System.Drawing.Color.Bisque
        Me.SimpleTaskBar_Ressourcen.BackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Ressourcen.BackPathGradient = Text3D.eBackPathGradient.Pyramid
    End Sub

End Class
