Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKalenderV2))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Item1")
        Me.SimpleTaskBar_Ressourcen.BackStyle = Text3D.eBackStyle.LinearGradientColor
        Me.SimpleTaskBar_Ressourcen.BrushImage = Nothing
        Me.SimpleTaskBar_Ressourcen.BrushShadowImage = Nothing
        Me.SimpleTaskBar_Ressourcen.BrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Ressourcen.ButtonActivePicture = 0
        Me.SimpleTaskBar_Ressourcen.ButtonAlphaBlending = 255
        Me.SimpleTaskBar_Ressourcen.ButtonAnimationEnabled = False
        Me.SimpleTaskBar_Ressourcen.ButtonAnimationInterval = 100
        Me.SimpleTaskBar_Ressourcen.ButtonAnimationMode = Text3D.eAnimationMode.None
        Me.SimpleTaskBar_Ressourcen.ButtonArcMode = Text3D.eArcMode.SmallTopBottom
        Me.SimpleTaskBar_Ressourcen.ButtonAutoTransparency = False
        Me.SimpleTaskBar_Ressourcen.ButtonBackGradientColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.ButtonBackGradientMainColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SimpleTaskBar_Ressourcen.ButtonBackGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Ressourcen.ButtonBackPathGradient = Text3D.eBackPathGradient.RoundedTopButton
        Me.SimpleTaskBar_Ressourcen.ButtonBackStyle = Text3D.eBackStyle.PathGradientColor
        Me.SimpleTaskBar_Ressourcen.ButtonBrushImage = Nothing
        Me.SimpleTaskBar_Ressourcen.ButtonBrushShadowImage = Nothing
        Me.SimpleTaskBar_Ressourcen.ButtonBrushType = Text3D.eBrushType.SolidColor
        Me.SimpleTaskBar_Ressourcen.ButtonDistanceX = 2
        Me.SimpleTaskBar_Ressourcen.ButtonDistanceY = 2
        Me.SimpleTaskBar_Ressourcen.ButtonDrawSimpleFrame = True
        Me.SimpleTaskBar_Ressourcen.ButtonEffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Ressourcen.ButtonEllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Ressourcen.ButtonFontHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SimpleTaskBar_Ressourcen.ButtonFrameAlphaBlending = 255
        Me.SimpleTaskBar_Ressourcen.ButtonFrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Ressourcen.ButtonFrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.ButtonFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Ressourcen.ButtonFrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.ButtonFrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Ressourcen.ButtonFreeBorder = 6
        Me.SimpleTaskBar_Ressourcen.ButtonFreeBorderFrame = 0
        Me.SimpleTaskBar_Ressourcen.ButtonGammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Ressourcen.ButtonGradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Ressourcen.ButtonGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Ressourcen.ButtonGradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Ressourcen.ButtonHotMode = True
        Me.SimpleTaskBar_Ressourcen.ButtonHotModeFontHighlight = True
        Me.SimpleTaskBar_Ressourcen.ButtonHotModeFontUnderline = False
        Me.SimpleTaskBar_Ressourcen.ButtonHotModePictureStyle = Text3D.eHotModePictureStyle.ZoomIn2
        Me.SimpleTaskBar_Ressourcen.ButtonInnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.ButtonMainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Ressourcen.ButtonMirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Ressourcen.ButtonMode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Ressourcen.ButtonNailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Ressourcen.ButtonNailPicture = Nothing
        Me.SimpleTaskBar_Ressourcen.ButtonOuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.ButtonPictureAlignment = Text3D.eTextAlignment.MiddleRight
        Me.SimpleTaskBar_Ressourcen.ButtonPictureShadowStyle = Text3D.ePictureShadowStyle.BottomRight1
        Me.SimpleTaskBar_Ressourcen.ButtonPictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Ressourcen.ButtonPolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Ressourcen.ButtonRotationDegree = 0
        Me.SimpleTaskBar_Ressourcen.ButtonRotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Ressourcen.ButtonShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.ButtonShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameAlphaBlending = 255
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameImage = Nothing
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.SimpleTaskBar_Ressourcen.ButtonSimpleFrameWidth = 1
        Me.SimpleTaskBar_Ressourcen.ButtonSpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Ressourcen.ButtonSpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Ressourcen.ButtonStretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Ressourcen.ButtonStyle = Button3D.eButtonStyle.Standard3D
        Me.SimpleTaskBar_Ressourcen.ButtonText = "Ressourcen"
        Me.SimpleTaskBar_Ressourcen.ButtonTextAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Ressourcen.ButtonTextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Ressourcen.ButtonTransparencyColor = System.Drawing.Color.Magenta
        Me.SimpleTaskBar_Ressourcen.ButtonUseExtendedGradiendPath = False
        Me.SimpleTaskBar_Ressourcen.ButtonUseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Ressourcen.ButtonUseSpecialColors = False
        Me.SimpleTaskBar_Ressourcen.ClickChanges = Button3D.eClickChanges.FrameAndFont
        Me.SimpleTaskBar_Ressourcen.CollapseHotPicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.CollapseHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.CollapseInActivePicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.CollapseInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.CollapsePicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.CollapsePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.ColorStyle = SimpleTaskBar.eColorStyle.None
        Me.SimpleTaskBar_Ressourcen.DisplayMode = SimpleTaskBar.eDisplayMode.Expanded
        Me.SimpleTaskBar_Ressourcen.DistanceX = 2
        Me.SimpleTaskBar_Ressourcen.DistanceY = 2
        Me.SimpleTaskBar_Ressourcen.DrawFocusRectangle = False
        Me.SimpleTaskBar_Ressourcen.DrawFrameInHotMode = False
        Me.SimpleTaskBar_Ressourcen.DrawSimpleFrame = True
        Me.SimpleTaskBar_Ressourcen.EffectFill = Text3D.eEffectFill.SolidShadowColor
        Me.SimpleTaskBar_Ressourcen.EllipseCenterPoint = Text3D.eCenterpoint.Center
        Me.SimpleTaskBar_Ressourcen.ExpandCollapseMode = SimpleTaskBar.eExpandCollapseMode.Normal
        Me.SimpleTaskBar_Ressourcen.ExpandHotPicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.ExpandHotPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.ExpandInActivePicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.ExpandInActivePicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.ExpandPicture = CType(resources.GetObject("SimpleTaskBar_Ressourcen.ExpandPicture"), System.Drawing.Bitmap)
        Me.SimpleTaskBar_Ressourcen.ExpansionInterval = 1
        Me.SimpleTaskBar_Ressourcen.FocusRectStyle = Button3D.eFocusRectStyle.FreeBorder2
        Me.SimpleTaskBar_Ressourcen.FontHighlightColor = System.Drawing.Color.LightSkyBlue
        Me.SimpleTaskBar_Ressourcen.FrameAlphaBlending = 255
        Me.SimpleTaskBar_Ressourcen.FrameColor = System.Drawing.Color.DarkGray
        Me.SimpleTaskBar_Ressourcen.FrameDistance = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.FrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SimpleTaskBar_Ressourcen.FrameShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.FrameStyle = Text3D.eFrameStyle.None
        Me.SimpleTaskBar_Ressourcen.FreeBackHeader = 11
        Me.SimpleTaskBar_Ressourcen.FreeBorder = 0
        Me.SimpleTaskBar_Ressourcen.FreeBorderFrame = 0
        Me.SimpleTaskBar_Ressourcen.GammaCorrection = Text3D.eGammaCorrection.None
        Me.SimpleTaskBar_Ressourcen.GradientMainColor = System.Drawing.Color.LightGray
        Me.SimpleTaskBar_Ressourcen.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SimpleTaskBar_Ressourcen.GradientShadowColor = System.Drawing.Color.Gray
        Me.SimpleTaskBar_Ressourcen.HotMode = False
        Me.SimpleTaskBar_Ressourcen.HotModeFontHighlight = True
        Me.SimpleTaskBar_Ressourcen.HotModeFontUnderline = True
        Me.SimpleTaskBar_Ressourcen.HotModePictureStyle = Text3D.eHotModePictureStyle.Picture
        Me.SimpleTaskBar_Ressourcen.InnerFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.Location = New System.Drawing.Point(3, 369)
        Me.SimpleTaskBar_Ressourcen.MainHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Ressourcen.MirrorEffects = Text3D.eMirrorEffects.None
        Me.SimpleTaskBar_Ressourcen.Mode3D = Text3D.eMode3D.Raised
        Me.SimpleTaskBar_Ressourcen.NailAlignment = Text3D.eNailAlignment.EveryCorner
        Me.SimpleTaskBar_Ressourcen.NailPicture = Nothing
        Me.SimpleTaskBar_Ressourcen.Name = "SimpleTaskBar_Ressourcen"
        Me.SimpleTaskBar_Ressourcen.OuterFrameWidth = Text3D.eFrameLineWidth.Pixel1
        Me.SimpleTaskBar_Ressourcen.PercentStyle = Text3D.ePercentStyle.LeftToRight
        Me.SimpleTaskBar_Ressourcen.PercentValue = 25
        Me.SimpleTaskBar_Ressourcen.Picture = Nothing
        Me.SimpleTaskBar_Ressourcen.PictureAlignment = Text3D.eTextAlignment.MiddleLeft
        Me.SimpleTaskBar_Ressourcen.PictureShadowStyle = Text3D.ePictureShadowStyle.None
        Me.SimpleTaskBar_Ressourcen.PictureTransparency = Text3D.ePictureTransparency.None
        Me.SimpleTaskBar_Ressourcen.PolygonWideMode = Text3D.eWideMode.Small
        Me.SimpleTaskBar_Ressourcen.RotationDegree = 0
        Me.SimpleTaskBar_Ressourcen.RotationType = Text3D.eRotationType.None
        Me.SimpleTaskBar_Ressourcen.ShadowColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.ShadowHatchBrush = System.Drawing.Drawing2D.HatchStyle.Divot
        Me.SimpleTaskBar_Ressourcen.ShowPercentValue = False
        Me.SimpleTaskBar_Ressourcen.ShowPictureInGrayScale = False
        Me.SimpleTaskBar_Ressourcen.SimpleFrameAlphaBlending = 255
        Me.SimpleTaskBar_Ressourcen.SimpleFrameColor = System.Drawing.SystemColors.ActiveCaption
        Me.SimpleTaskBar_Ressourcen.SimpleFrameGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.SimpleTaskBar_Ressourcen.SimpleFrameHatchBrush = System.Drawing.Drawing2D.HatchStyle.DiagonalBrick
        Me.SimpleTaskBar_Ressourcen.SimpleFrameImage = Nothing
        Me.SimpleTaskBar_Ressourcen.SimpleFrameSecondColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.SimpleFrameStyle = Text3D.eStyleSimpleFrame.Color
        Me.SimpleTaskBar_Ressourcen.SimpleFrameWidth = 1
        Me.SimpleTaskBar_Ressourcen.Size = New System.Drawing.Size(210, 399)
        Me.SimpleTaskBar_Ressourcen.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.SimpleTaskBar_Ressourcen.SortIndex = 0
        Me.SimpleTaskBar_Ressourcen.SpecialColorType = Text3D.eSpecialColorType.Rainbow
        Me.SimpleTaskBar_Ressourcen.SpecialEffects = Text3D.eSpecialEffect.None
        Me.SimpleTaskBar_Ressourcen.StretchFactor = Text3D.eStretchFactor.Standard
        Me.SimpleTaskBar_Ressourcen.TabIndex = 9
        Me.SimpleTaskBar_Ressourcen.TextAlignment = Text3D.eTextAlignment.MiddleCenter
        Me.SimpleTaskBar_Ressourcen.TextRightFromPicture = False
        Me.SimpleTaskBar_Ressourcen.TextRotationType = Text3D.eTextRotationType.None
        Me.SimpleTaskBar_Ressourcen.TransparencyColor = System.Drawing.Color.White
        Me.SimpleTaskBar_Ressourcen.UseExtendedGradiendPath = False
        Me.SimpleTaskBar_Ressourcen.UseHotModeBackGradient = False
        Me.SimpleTaskBar_Ressourcen.UseLinearGradientInExtendedMode = True
        Me.SimpleTaskBar_Ressourcen.UsePercentBackground = False
        Me.SimpleTaskBar_Ressourcen.UseSpecialColors = False
        '
        'Panel_HideScrollbar
        '
        Me.Panel_HideScrollbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_HideScrollbar.Location = New System.Drawing.Point(486, 404)
        Me.Panel_HideScrollbar.Name = "Panel_HideScrollbar"
        Me.Panel_HideScrollbar.Size = New System.Drawing.Size(101, 26)
        Me.Panel_HideScrollbar.TabIndex = 6
        '
        'ToolStrip_Filter
        '
        Me.ToolStrip_Filter.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_Filter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_btn_FilterSpeichern, Me.ToolStrip_btn_FilterLoeschen, Me.ToolStrip_btn_expand, Me.ToolStripSeparator11, Me.ToolStrip_combo_Ansicht, Me.ToolStrip_btn_OK, Me.ToolStrip_btn_cancel})
        Me.ToolStrip_Filter.Location = New System.Drawing.Point(93, 570)
        Me.ToolStrip_Filter.Name = "ToolStrip_Filter"
        Me.ToolStrip_Filter.Size = New System.Drawing.Size(396, 25)
        Me.ToolStrip_Filter.TabIndex = 1
        Me.ToolStrip_Filter.Text = "m"
        '
        'ToolStrip_btn_FilterSpeichern
        '
        Me.ToolStrip_btn_FilterSpeichern.Image = CType(resources.GetObject("ToolStrip_btn_FilterSpeichern.Image"), System.Drawing.Image)
        Me.ToolStrip_btn_FilterSpeichern.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_FilterSpeichern.Name = "ToolStrip_btn_FilterSpeichern"
        Me.ToolStrip_btn_FilterSpeichern.Size = New System.Drawing.Size(121, 22)
        Me.ToolStrip_btn_FilterSpeichern.Text = "Ansicht speichern"
        '
        'ToolStrip_btn_FilterLoeschen
        '
        Me.ToolStrip_btn_FilterLoeschen.Image = CType(resources.GetObject("ToolStrip_btn_FilterLoeschen.Image"), System.Drawing.Image)
        Me.ToolStrip_btn_FilterLoeschen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_FilterLoeschen.Name = "ToolStrip_btn_FilterLoeschen"
        Me.ToolStrip_btn_FilterLoeschen.Size = New System.Drawing.Size(111, 22)
        Me.ToolStrip_btn_FilterLoeschen.Text = "Ansicht löschen"
        '
        'ToolStrip_btn_expand
        '
        Me.ToolStrip_btn_expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStrip_btn_expand.Image = CType(resources.GetObject("ToolStrip_btn_expand.Image"), System.Drawing.Image)
        Me.ToolStrip_btn_expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_expand.Name = "ToolStrip_btn_expand"
        Me.ToolStrip_btn_expand.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_btn_expand.Text = ">"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip_combo_Ansicht
        '
        Me.ToolStrip_combo_Ansicht.Name = "ToolStrip_combo_Ansicht"
        Me.ToolStrip_combo_Ansicht.Size = New System.Drawing.Size(121, 25)
        Me.ToolStrip_combo_Ansicht.Text = "Standard"
        '
        'ToolStrip_btn_OK
        '
        Me.ToolStrip_btn_OK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_btn_OK.Image = CType(resources.GetObject("ToolStrip_btn_OK.Image"), System.Drawing.Image)
        Me.ToolStrip_btn_OK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_OK.Name = "ToolStrip_btn_OK"
        Me.ToolStrip_btn_OK.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_btn_OK.Text = "ToolStripButton1"
        Me.ToolStrip_btn_OK.ToolTipText = "Bestätigen"
        Me.ToolStrip_btn_OK.Visible = False
        '
        'ToolStrip_btn_cancel
        '
        Me.ToolStrip_btn_cancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_btn_cancel.Image = CType(resources.GetObject("ToolStrip_btn_cancel.Image"), System.Drawing.Image)
        Me.ToolStrip_btn_cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_cancel.Name = "ToolStrip_btn_cancel"
        Me.ToolStrip_btn_cancel.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_btn_cancel.Text = "ToolStripButton2"
        Me.ToolStrip_btn_cancel.ToolTipText = "Abbrechen"
        Me.ToolStrip_btn_cancel.Visible = False
        '
        'flow_Kalender
        '
        Me.flow_Kalender.AutoScroll = True
        Me.flow_Kalender.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flow_Kalender.Location = New System.Drawing.Point(479, 69)
        Me.flow_Kalender.Name = "flow_Kalender"
        Me.flow_Kalender.Size = New System.Drawing.Size(103, 100)
        Me.flow_Kalender.TabIndex = 3
        Me.flow_Kalender.Visible = False
        '
        'Panel_Navigation
        '
        Me.Panel_Navigation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Navigation.Controls.Add(Me.pb_Trenner5)
        Me.Panel_Navigation.Controls.Add(Me.pb_Trenner4)
        Me.Panel_Navigation.Controls.Add(Me.pb_Trenner3)
        Me.Panel_Navigation.Controls.Add(Me.pb_Trenner2)
        Me.Panel_Navigation.Controls.Add(Me.pb_Trenner1)
        Me.Panel_Navigation.Controls.Add(Me.btn_1)
        Me.Panel_Navigation.Controls.Add(Me.btn_7)
        Me.Panel_Navigation.Controls.Add(Me.btn_14)
        Me.Panel_Navigation.Controls.Add(Me.btn_31)
        Me.Panel_Navigation.Controls.Add(Me.btn_rechts)
        Me.Panel_Navigation.Controls.Add(Me.btn_heute)
        Me.Panel_Navigation.Controls.Add(Me.btn_links)
        Me.Panel_Navigation.Controls.Add(Me.txt_Nav_DatVonBis)
        Me.Panel_Navigation.Location = New System.Drawing.Point(37, 432)
        Me.Panel_Navigation.Name = "Panel_Navigation"
        Me.Panel_Navigation.Size = New System.Drawing.Size(345, 30)
        Me.Panel_Navigation.TabIndex = 5
        Me.Panel_Navigation.Visible = False
        '
        'pb_Trenner5
        '
        Me.pb_Trenner5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Trenner5.Location = New System.Drawing.Point(196, 6)
        Me.pb_Trenner5.Name = "pb_Trenner5"
        Me.pb_Trenner5.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner5.TabIndex = 4
        Me.pb_Trenner5.TabStop = False
        '
        'pb_Trenner4
        '
        Me.pb_Trenner4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Trenner4.Location = New System.Drawing.Point(183, 5)
        Me.pb_Trenner4.Name = "pb_Trenner4"
        Me.pb_Trenner4.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner4.TabIndex = 4
        Me.pb_Trenner4.TabStop = False
        '
        'pb_Trenner3
        '
        Me.pb_Trenner3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Trenner3.Location = New System.Drawing.Point(172, 5)
        Me.pb_Trenner3.Name = "pb_Trenner3"
        Me.pb_Trenner3.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner3.TabIndex = 4
        Me.pb_Trenner3.TabStop = False
        '
        'pb_Trenner2
        '
        Me.pb_Trenner2.Location = New System.Drawing.Point(185, 6)
        Me.pb_Trenner2.Name = "pb_Trenner2"
        Me.pb_Trenner2.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner2.TabIndex = 4
        Me.pb_Trenner2.TabStop = False
        '
        'pb_Trenner1
        '
        Me.pb_Trenner1.Location = New System.Drawing.Point(169, 6)
        Me.pb_Trenner1.Name = "pb_Trenner1"
        Me.pb_Trenner1.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner1.TabIndex = 4
        Me.pb_Trenner1.TabStop = False
        '
        'btn_1
        '
        Me.btn_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_1.BackColor = System.Drawing.Color.Transparent
        Me.btn_1.Checked = False
        Me.btn_1.Image = Nothing
        Me.btn_1.ImageChecked = Nothing
        Me.btn_1.ImageClick = Nothing
        Me.btn_1.ImageHover = Nothing
        Me.btn_1.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_1.IsCheckmode = True
        Me.btn_1.Location = New System.Drawing.Point(244, 3)
        Me.btn_1.Name = "btn_1"
        Me.btn_1.Size = New System.Drawing.Size(21, 22)
        Me.btn_1.TabIndex = 3
        '
        'btn_7
        '
        Me.btn_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_7.BackColor = System.Drawing.Color.Transparent
        Me.btn_7.Checked = False
        Me.btn_7.Image = Nothing
        Me.btn_7.ImageChecked = Nothing
        Me.btn_7.ImageClick = Nothing
        Me.btn_7.ImageHover = Nothing
        Me.btn_7.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_7.IsCheckmode = True
        Me.btn_7.Location = New System.Drawing.Point(271, 3)
        Me.btn_7.Name = "btn_7"
        Me.btn_7.Size = New System.Drawing.Size(21, 22)
        Me.btn_7.TabIndex = 3
        '
        'btn_14
        '
        Me.btn_14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_14.BackColor = System.Drawing.Color.Transparent
        Me.btn_14.Checked = False
        Me.btn_14.Image = Nothing
        Me.btn_14.ImageChecked = Nothing
        Me.btn_14.ImageClick = Nothing
        Me.btn_14.ImageHover = Nothing
        Me.btn_14.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_14.IsCheckmode = True
        Me.btn_14.Location = New System.Drawing.Point(294, 3)
        Me.btn_14.Name = "btn_14"
        Me.btn_14.Size = New System.Drawing.Size(21, 22)
        Me.btn_14.TabIndex = 3
        '
        'btn_31
        '
        Me.btn_31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_31.BackColor = System.Drawing.Color.Transparent
        Me.btn_31.Checked = False
        Me.btn_31.Image = Nothing
        Me.btn_31.ImageChecked = Nothing
        Me.btn_31.ImageClick = Nothing
        Me.btn_31.ImageHover = Nothing
        Me.btn_31.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_31.IsCheckmode = True
        Me.btn_31.Location = New System.Drawing.Point(321, 5)
        Me.btn_31.Name = "btn_31"
        Me.btn_31.Size = New System.Drawing.Size(21, 22)
        Me.btn_31.TabIndex = 3
        '
        'btn_rechts
        '
        Me.btn_rechts.BackColor = System.Drawing.Color.Transparent
        Me.btn_rechts.Checked = False
        Me.btn_rechts.Image = Nothing
        Me.btn_rechts.ImageChecked = Nothing
        Me.btn_rechts.ImageClick = Nothing
        Me.btn_rechts.ImageHover = Nothing
        Me.btn_rechts.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_rechts.IsCheckmode = False
        Me.btn_rechts.Location = New System.Drawing.Point(56, 5)
        Me.btn_rechts.Name = "btn_rechts"
        Me.btn_rechts.Size = New System.Drawing.Size(21, 22)
        Me.btn_rechts.TabIndex = 2
        '
        'btn_heute
        '
        Me.btn_heute.BackColor = System.Drawing.Color.Transparent
        Me.btn_heute.Checked = False
        Me.btn_heute.Image = Nothing
        Me.btn_heute.ImageChecked = Nothing
        Me.btn_heute.ImageClick = Nothing
        Me.btn_heute.ImageHover = Nothing
        Me.btn_heute.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_heute.IsCheckmode = False
        Me.btn_heute.Location = New System.Drawing.Point(29, 5)
        Me.btn_heute.Name = "btn_heute"
        Me.btn_heute.Size = New System.Drawing.Size(21, 22)
        Me.btn_heute.TabIndex = 2
        '
        'btn_links
        '
        Me.btn_links.BackColor = System.Drawing.Color.Transparent
        Me.btn_links.Checked = False
        Me.btn_links.Image = Nothing
        Me.btn_links.ImageChecked = Nothing
        Me.btn_links.ImageClick = Nothing
        Me.btn_links.ImageHover = Nothing
        Me.btn_links.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_links.IsCheckmode = False
        Me.btn_links.Location = New System.Drawing.Point(2, 5)
        Me.btn_links.Name = "btn_links"
        Me.btn_links.Size = New System.Drawing.Size(21, 22)
        Me.btn_links.TabIndex = 2
        '
        'txt_Nav_DatVonBis
        '
        Me.txt_Nav_DatVonBis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Nav_DatVonBis.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Nav_DatVonBis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.txt_Nav_DatVonBis.Location = New System.Drawing.Point(76, 3)
        Me.txt_Nav_DatVonBis.Name = "txt_Nav_DatVonBis"
        Me.txt_Nav_DatVonBis.Size = New System.Drawing.Size(172, 24)
        Me.txt_Nav_DatVonBis.TabIndex = 1
        Me.txt_Nav_DatVonBis.Text = "Label1"
        Me.txt_Nav_DatVonBis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Kalender
        '
        Me.Panel_Kalender.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Kalender.AutoScroll = True
        Me.Panel_Kalender.BackColor = System.Drawing.Color.White
        Me.Panel_Kalender.Controls.Add(Me.picbox_Wait)
        Me.Panel_Kalender.Controls.Add(Me.Panel_LineMousePos)
        Me.Panel_Kalender.Controls.Add(Me.lbl_Uhrzeit_AddOn)
        Me.Panel_Kalender.Controls.Add(Me.PicBox_Kalender)
        Me.Panel_Kalender.Location = New System.Drawing.Point(37, 32)
        Me.Panel_Kalender.Name = "Panel_Kalender"
        Me.Panel_Kalender.Size = New System.Drawing.Size(551, 453)
        Me.Panel_Kalender.TabIndex = 1
        '
        'picbox_Wait
        '
        Me.picbox_Wait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picbox_Wait.Image = CType(resources.GetObject("picbox_Wait.Image"), System.Drawing.Image)
        Me.picbox_Wait.Location = New System.Drawing.Point(120, 183)
        Me.picbox_Wait.Name = "picbox_Wait"
        Me.picbox_Wait.Size = New System.Drawing.Size(30, 30)
        Me.picbox_Wait.TabIndex = 6
        Me.picbox_Wait.TabStop = False
        Me.picbox_Wait.Visible = False
        '
        'Panel_LineMousePos
        '
        Me.Panel_LineMousePos.BackColor = System.Drawing.Color.Gray
        Me.Panel_LineMousePos.Location = New System.Drawing.Point(132, 350)
        Me.Panel_LineMousePos.Name = "Panel_LineMousePos"
        Me.Panel_LineMousePos.Size = New System.Drawing.Size(244, 1)
        Me.Panel_LineMousePos.TabIndex = 5
        '
        'lbl_Uhrzeit_AddOn
        '
        Me.lbl_Uhrzeit_AddOn.AutoSize = True
        Me.lbl_Uhrzeit_AddOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Uhrzeit_AddOn.Location = New System.Drawing.Point(99, 37)
        Me.lbl_Uhrzeit_AddOn.Name = "lbl_Uhrzeit_AddOn"
        Me.lbl_Uhrzeit_AddOn.Size = New System.Drawing.Size(34, 13)
        Me.lbl_Uhrzeit_AddOn.TabIndex = 2
        Me.lbl_Uhrzeit_AddOn.Text = "23:00"
        Me.lbl_Uhrzeit_AddOn.Visible = False
        '
        'PicBox_Kalender
        '
        Me.PicBox_Kalender.Location = New System.Drawing.Point(69, 18)
        Me.PicBox_Kalender.Name = "PicBox_Kalender"
        Me.PicBox_Kalender.Size = New System.Drawing.Size(100, 50)
        Me.PicBox_Kalender.TabIndex = 0
        Me.PicBox_Kalender.TabStop = False
        '
        'Panel_Ueberschrift
        '
        Me.Panel_Ueberschrift.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Ueberschrift.AutoScroll = True
        Me.Panel_Ueberschrift.BackColor = System.Drawing.Color.White
        Me.Panel_Ueberschrift.Controls.Add(Me.PicBox_Ueberschrift)
        Me.Panel_Ueberschrift.Location = New System.Drawing.Point(37, 18)
        Me.Panel_Ueberschrift.Name = "Panel_Ueberschrift"
        Me.Panel_Ueberschrift.Size = New System.Drawing.Size(551, 177)
        Me.Panel_Ueberschrift.TabIndex = 0
        '
        'PicBox_Ueberschrift
        '
        Me.PicBox_Ueberschrift.Location = New System.Drawing.Point(69, 6)
        Me.PicBox_Ueberschrift.Name = "PicBox_Ueberschrift"
        Me.PicBox_Ueberschrift.Size = New System.Drawing.Size(100, 10)
        Me.PicBox_Ueberschrift.TabIndex = 1
        Me.PicBox_Ueberschrift.TabStop = False
        '
        'Panel_Ueb_datum
        '
        Me.Panel_Ueb_datum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Ueb_datum.AutoScroll = True
        Me.Panel_Ueb_datum.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Ueb_datum.Controls.Add(Me.PicBox_Ueb_Datum)
        Me.Panel_Ueb_datum.Location = New System.Drawing.Point(37, 3)
        Me.Panel_Ueb_datum.Name = "Panel_Ueb_datum"
        Me.Panel_Ueb_datum.Size = New System.Drawing.Size(551, 56)
        Me.Panel_Ueb_datum.TabIndex = 2
        '
        'PicBox_Ueb_Datum
        '
        Me.PicBox_Ueb_Datum.Location = New System.Drawing.Point(69, 15)
        Me.PicBox_Ueb_Datum.Name = "PicBox_Ueb_Datum"
        Me.PicBox_Ueb_Datum.Size = New System.Drawing.Size(100, 25)
        Me.PicBox_Ueb_Datum.TabIndex = 1
        Me.PicBox_Ueb_Datum.TabStop = False
        '
        'Panel_Uhrzeit
        '
        Me.Panel_Uhrzeit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel_Uhrzeit.AutoScroll = True
        Me.Panel_Uhrzeit.Controls.Add(Me.Panel_LineMousePos_Uhr)
        Me.Panel_Uhrzeit.Controls.Add(Me.picbox_Uhrzeit)
        Me.Panel_Uhrzeit.Location = New System.Drawing.Point(4, 66)
        Me.Panel_Uhrzeit.Name = "Panel_Uhrzeit"
        Me.Panel_Uhrzeit.Size = New System.Drawing.Size(27, 414)
        Me.Panel_Uhrzeit.TabIndex = 7
        '
        'Panel_LineMousePos_Uhr
        '
        Me.Panel_LineMousePos_Uhr.BackColor = System.Drawing.Color.Gray
        Me.Panel_LineMousePos_Uhr.Location = New System.Drawing.Point(4, 223)
        Me.Panel_LineMousePos_Uhr.Name = "Panel_LineMousePos_Uhr"
        Me.Panel_LineMousePos_Uhr.Size = New System.Drawing.Size(20, 1)
        Me.Panel_LineMousePos_Uhr.TabIndex = 6
        '
        'picbox_Uhrzeit
        '
        Me.picbox_Uhrzeit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picbox_Uhrzeit.Location = New System.Drawing.Point(0, 0)
        Me.picbox_Uhrzeit.Name = "picbox_Uhrzeit"
        Me.picbox_Uhrzeit.Size = New System.Drawing.Size(24, 190)
        Me.picbox_Uhrzeit.TabIndex = 0
        Me.picbox_Uhrzeit.TabStop = False
        '
        'panel_Cockpit
        '
        Me.panel_Cockpit.BackColor = System.Drawing.Color.White
        Me.panel_Cockpit.Controls.Add(Me.btn_OutlookSync)
        Me.panel_Cockpit.Controls.Add(Me.lbl_Status)
        Me.panel_Cockpit.Controls.Add(Me.picBox_onlineSyncInProgress_silent)
        Me.panel_Cockpit.Controls.Add(Me.picbox_onlineSyncInProgress)
        Me.panel_Cockpit.Controls.Add(Me.ListView_Ressourcen)
        Me.panel_Cockpit.Controls.Add(Me.pb_Trenner7)
        Me.panel_Cockpit.Controls.Add(Me.pb_Trenner6)
        Me.panel_Cockpit.Controls.Add(Me.btn_Cockpit_rechts)
        Me.panel_Cockpit.Controls.Add(Me.btn_Cockpit_heute)
        Me.panel_Cockpit.Controls.Add(Me.Button4)
        Me.panel_Cockpit.Controls.Add(Me.btn_Cockpit_links)
        Me.panel_Cockpit.Controls.Add(Me.Btn_NeuerRecall)
        Me.panel_Cockpit.Controls.Add(Me.btn_RecallSystem)
        Me.panel_Cockpit.Controls.Add(Me.btn_menueToggle)
        Me.panel_Cockpit.Controls.Add(Me.btn_anwenden)
        Me.panel_Cockpit.Controls.Add(Me.MonthCalendar1)
        Me.panel_Cockpit.Controls.Add(Me.TabCont_Ress)
        Me.panel_Cockpit.Controls.Add(Me.pb_HG_Cockpit)
        Me.panel_Cockpit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_Cockpit.Location = New System.Drawing.Point(0, 0)
        Me.panel_Cockpit.Name = "panel_Cockpit"
        Me.panel_Cockpit.Size = New System.Drawing.Size(250, 656)
        Me.panel_Cockpit.TabIndex = 0
        '
        'lbl_Status
        '
        Me.lbl_Status.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Status.Location = New System.Drawing.Point(164, 10)
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(45, 23)
        Me.lbl_Status.TabIndex = 11
        Me.lbl_Status.Text = "0"
        Me.lbl_Status.Visible = False
        '
        'picBox_onlineSyncInProgress_silent
        '
        Me.picBox_onlineSyncInProgress_silent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBox_onlineSyncInProgress_silent.BackColor = System.Drawing.Color.White
        Me.picBox_onlineSyncInProgress_silent.Image = CType(resources.GetObject("picBox_onlineSyncInProgress_silent.Image"), System.Drawing.Image)
        Me.picBox_onlineSyncInProgress_silent.Location = New System.Drawing.Point(215, 13)
        Me.picBox_onlineSyncInProgress_silent.Name = "picBox_onlineSyncInProgress_silent"
        Me.picBox_onlineSyncInProgress_silent.Size = New System.Drawing.Size(20, 20)
        Me.picBox_onlineSyncInProgress_silent.TabIndex = 10
        Me.picBox_onlineSyncInProgress_silent.TabStop = False
        '
        'picbox_onlineSyncInProgress
        '
        Me.picbox_onlineSyncInProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picbox_onlineSyncInProgress.Image = CType(resources.GetObject("picbox_onlineSyncInProgress.Image"), System.Drawing.Image)
        Me.picbox_onlineSyncInProgress.Location = New System.Drawing.Point(215, 13)
        Me.picbox_onlineSyncInProgress.Name = "picbox_onlineSyncInProgress"
        Me.picbox_onlineSyncInProgress.Size = New System.Drawing.Size(20, 20)
        Me.picbox_onlineSyncInProgress.TabIndex = 9
        Me.picbox_onlineSyncInProgress.TabStop = False
        Me.picbox_onlineSyncInProgress.Visible = False
        '
        'ListView_Ressourcen
        '
        Me.ListView_Ressourcen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Ressourcen.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ListView_Ressourcen.CheckBoxes = True
        Me.ListView_Ressourcen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView_Ressourcen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        Me.ListView_Ressourcen.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView_Ressourcen.Location = New System.Drawing.Point(32, 272)
        Me.ListView_Ressourcen.Name = "ListView_Ressourcen"
        Me.ListView_Ressourcen.Size = New System.Drawing.Size(197, 306)
        Me.ListView_Ressourcen.TabIndex = 0
        Me.ListView_Ressourcen.UseCompatibleStateImageBehavior = False
        Me.ListView_Ressourcen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ressourcen"
        Me.ColumnHeader1.Width = 177
        '
        'pb_Trenner7
        '
        Me.pb_Trenner7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Trenner7.Location = New System.Drawing.Point(186, 249)
        Me.pb_Trenner7.Name = "pb_Trenner7"
        Me.pb_Trenner7.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner7.TabIndex = 8
        Me.pb_Trenner7.TabStop = False
        '
        'pb_Trenner6
        '
        Me.pb_Trenner6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Trenner6.Location = New System.Drawing.Point(170, 249)
        Me.pb_Trenner6.Name = "pb_Trenner6"
        Me.pb_Trenner6.Size = New System.Drawing.Size(10, 17)
        Me.pb_Trenner6.TabIndex = 8
        Me.pb_Trenner6.TabStop = False
        '
        'btn_Cockpit_rechts
        '
        Me.btn_Cockpit_rechts.BackColor = System.Drawing.Color.Transparent
        Me.btn_Cockpit_rechts.Checked = False
        Me.btn_Cockpit_rechts.Image = Nothing
        Me.btn_Cockpit_rechts.ImageChecked = Nothing
        Me.btn_Cockpit_rechts.ImageClick = Nothing
        Me.btn_Cockpit_rechts.ImageHover = Nothing
        Me.btn_Cockpit_rechts.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Cockpit_rechts.IsCheckmode = False
        Me.btn_Cockpit_rechts.Location = New System.Drawing.Point(99, 237)
        Me.btn_Cockpit_rechts.Name = "btn_Cockpit_rechts"
        Me.btn_Cockpit_rechts.Size = New System.Drawing.Size(29, 19)
        Me.btn_Cockpit_rechts.TabIndex = 7
        '
        'btn_Cockpit_heute
        '
        Me.btn_Cockpit_heute.BackColor = System.Drawing.Color.Transparent
        Me.btn_Cockpit_heute.Checked = False
        Me.btn_Cockpit_heute.Image = Nothing
        Me.btn_Cockpit_heute.ImageChecked = Nothing
        Me.btn_Cockpit_heute.ImageClick = Nothing
        Me.btn_Cockpit_heute.ImageHover = Nothing
        Me.btn_Cockpit_heute.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Cockpit_heute.IsCheckmode = False
        Me.btn_Cockpit_heute.Location = New System.Drawing.Point(64, 237)
        Me.btn_Cockpit_heute.Name = "btn_Cockpit_heute"
        Me.btn_Cockpit_heute.Size = New System.Drawing.Size(29, 19)
        Me.btn_Cockpit_heute.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(75, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "A"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'btn_Cockpit_links
        '
        Me.btn_Cockpit_links.BackColor = System.Drawing.Color.Transparent
        Me.btn_Cockpit_links.Checked = False
        Me.btn_Cockpit_links.Image = Nothing
        Me.btn_Cockpit_links.ImageChecked = Nothing
        Me.btn_Cockpit_links.ImageClick = Nothing
        Me.btn_Cockpit_links.ImageHover = Nothing
        Me.btn_Cockpit_links.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Cockpit_links.IsCheckmode = False
        Me.btn_Cockpit_links.Location = New System.Drawing.Point(32, 237)
        Me.btn_Cockpit_links.Name = "btn_Cockpit_links"
        Me.btn_Cockpit_links.Size = New System.Drawing.Size(29, 19)
        Me.btn_Cockpit_links.TabIndex = 7
        '
        'Btn_NeuerRecall
        '
        Me.Btn_NeuerRecall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_NeuerRecall.Location = New System.Drawing.Point(135, 8)
        Me.Btn_NeuerRecall.Name = "Btn_NeuerRecall"
        Me.Btn_NeuerRecall.Size = New System.Drawing.Size(23, 23)
        Me.Btn_NeuerRecall.TabIndex = 6
        Me.Btn_NeuerRecall.Text = "L"
        Me.Btn_NeuerRecall.UseVisualStyleBackColor = True
        Me.Btn_NeuerRecall.Visible = False
        '
        'btn_RecallSystem
        '
        Me.btn_RecallSystem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_RecallSystem.Location = New System.Drawing.Point(164, 8)
        Me.btn_RecallSystem.Name = "btn_RecallSystem"
        Me.btn_RecallSystem.Size = New System.Drawing.Size(23, 23)
        Me.btn_RecallSystem.TabIndex = 6
        Me.btn_RecallSystem.Text = "R"
        Me.ToolTip1.SetToolTip(Me.btn_RecallSystem, "Toggle TerminView")
        Me.btn_RecallSystem.UseVisualStyleBackColor = True
        Me.btn_RecallSystem.Visible = False
        '
        'btn_menueToggle
        '
        Me.btn_menueToggle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_menueToggle.Location = New System.Drawing.Point(43, 8)
        Me.btn_menueToggle.Name = "btn_menueToggle"
        Me.btn_menueToggle.Size = New System.Drawing.Size(23, 23)
        Me.btn_menueToggle.TabIndex = 6
        Me.btn_menueToggle.Text = "M"
        Me.btn_menueToggle.UseVisualStyleBackColor = True
        Me.btn_menueToggle.Visible = False
        '
        'btn_anwenden
        '
        Me.btn_anwenden.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_anwenden.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_anwenden.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_anwenden.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_anwenden.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_anwenden.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_anwenden.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_anwenden.Enabled = False
        Me.btn_anwenden.Image = Nothing
        Me.btn_anwenden.Location = New System.Drawing.Point(32, 602)
        Me.btn_anwenden.Name = "btn_anwenden"
        Me.btn_anwenden.Size = New System.Drawing.Size(200, 23)
        Me.btn_anwenden.TabIndex = 1
        Me.btn_anwenden.Text = "Anwenden"
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Gainsboro
        Me.MonthCalendar1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.MonthCalendar1.Location = New System.Drawing.Point(32, 75)
        Me.MonthCalendar1.MaxSelectionCount = 33
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.ShowWeekNumbers = True
        Me.MonthCalendar1.TabIndex = 0
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.White
        Me.MonthCalendar1.TitleForeColor = System.Drawing.SystemColors.InfoText
        Me.MonthCalendar1.TrailingForeColor = System.Drawing.SystemColors.Highlight
        '
        'TabCont_Ress
        '
        Me.TabCont_Ress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCont_Ress.Controls.Add(Me.tp_ress)
        Me.TabCont_Ress.Controls.Add(Me.tp_Pat)
        Me.TabCont_Ress.Location = New System.Drawing.Point(72, 382)
        Me.TabCont_Ress.Name = "TabCont_Ress"
        Me.TabCont_Ress.SelectedIndex = 0
        Me.TabCont_Ress.Size = New System.Drawing.Size(115, 114)
        Me.TabCont_Ress.TabIndex = 2
        Me.TabCont_Ress.Visible = False
        '
        'tp_ress
        '
        Me.tp_ress.BackColor = System.Drawing.SystemColors.Control
        Me.tp_ress.Location = New System.Drawing.Point(4, 22)
        Me.tp_ress.Name = "tp_ress"
        Me.tp_ress.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_ress.Size = New System.Drawing.Size(107, 88)
        Me.tp_ress.TabIndex = 0
        Me.tp_ress.Text = "Ressourcen"
        '
        'tp_Pat
        '
        Me.tp_Pat.BackColor = System.Drawing.SystemColors.Control
        Me.tp_Pat.Controls.Add(Me.lv_Pat)
        Me.tp_Pat.Location = New System.Drawing.Point(4, 22)
        Me.tp_Pat.Name = "tp_Pat"
        Me.tp_Pat.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Pat.Size = New System.Drawing.Size(107, 88)
        Me.tp_Pat.TabIndex = 1
        Me.tp_Pat.Text = "Patienten"
        '
        'lv_Pat
        '
        Me.lv_Pat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_Pat.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.lv_Pat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lv_Pat.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv_Pat.Location = New System.Drawing.Point(0, 0)
        Me.lv_Pat.Name = "lv_Pat"
        Me.lv_Pat.Size = New System.Drawing.Size(107, 0)
        Me.lv_Pat.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lv_Pat.TabIndex = 0
        Me.lv_Pat.UseCompatibleStateImageBehavior = False
        Me.lv_Pat.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Patienten"
        Me.ColumnHeader2.Width = 150
        '
        'pb_HG_Cockpit
        '
        Me.pb_HG_Cockpit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb_HG_Cockpit.Location = New System.Drawing.Point(0, 0)
        Me.pb_HG_Cockpit.Name = "pb_HG_Cockpit"
        Me.pb_HG_Cockpit.Size = New System.Drawing.Size(250, 656)
        Me.pb_HG_Cockpit.TabIndex = 0
        Me.pb_HG_Cockpit.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_1Tag, Me.ToolStripButton_5Tage, Me.ToolStripButton_7Tage, Me.ToolStripButton_14Tage, Me.ToolStripButton_31Tage, Me.ToolStripDropDown_Drucken, Me.ToolStripSeparator4, Me.ToolStripSeparator12, Me.ToolStripButton_Heute, Me.ToolStripButton_zurueck, Me.ToolStripButton_Weiter, Me.tsbtn_TagFlow, Me.ToolStripButton1, Me.ToolStripButton2, Me.toolStripSeparator20, Me.tsbtn_MenueToggle})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1036, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Visible = False
        '
        'ToolStripButton_1Tag
        '
        Me.ToolStripButton_1Tag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_1Tag.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_1Tag.Image = CType(resources.GetObject("ToolStripButton_1Tag.Image"), System.Drawing.Image)
        Me.ToolStripButton_1Tag.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_1Tag.Name = "ToolStripButton_1Tag"
        Me.ToolStripButton_1Tag.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton_1Tag.Text = "Tag"
        '
        'ToolStripButton_5Tage
        '
        Me.ToolStripButton_5Tage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_5Tage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_5Tage.Image = CType(resources.GetObject("ToolStripButton_5Tage.Image"), System.Drawing.Image)
        Me.ToolStripButton_5Tage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_5Tage.Name = "ToolStripButton_5Tage"
        Me.ToolStripButton_5Tage.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripButton_5Tage.Text = "Arbeitswoche"
        Me.ToolStripButton_5Tage.Visible = False
        '
        'ToolStripButton_7Tage
        '
        Me.ToolStripButton_7Tage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_7Tage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_7Tage.Image = CType(resources.GetObject("ToolStripButton_7Tage.Image"), System.Drawing.Image)
        Me.ToolStripButton_7Tage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_7Tage.Name = "ToolStripButton_7Tage"
        Me.ToolStripButton_7Tage.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripButton_7Tage.Text = "Kalenderwoche"
        '
        'ToolStripButton_14Tage
        '
        Me.ToolStripButton_14Tage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_14Tage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_14Tage.Image = CType(resources.GetObject("ToolStripButton_14Tage.Image"), System.Drawing.Image)
        Me.ToolStripButton_14Tage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_14Tage.Name = "ToolStripButton_14Tage"
        Me.ToolStripButton_14Tage.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripButton_14Tage.Text = "14 Tage"
        '
        'ToolStripButton_31Tage
        '
        Me.ToolStripButton_31Tage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    End Sub

End Class
