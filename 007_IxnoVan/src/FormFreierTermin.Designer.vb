<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFreierTermin
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents lbl_von As System.Windows.Forms.Label
    Friend WithEvents cmb_ende As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cmb_beginn As Qios.DevSuite.Components.QComboBox
    Friend WithEvents lbl_zeit As System.Windows.Forms.Label
    Friend WithEvents cbx_kernzeit As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_length As System.Windows.Forms.Label
    Friend WithEvents cmb_length As Qios.DevSuite.Components.QComboBox
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_cancel As Qios.DevSuite.Components.QButton
    Friend WithEvents cmb_dauer As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cmb_start As Qios.DevSuite.Components.QComboBox
    Friend WithEvents lbl_dauer As System.Windows.Forms.Label
    Friend WithEvents lbl_monat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_monat2 As System.Windows.Forms.Label
    Friend WithEvents cbx_meldung As System.Windows.Forms.CheckBox

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFreierTermin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.lbl_von = New System.Windows.Forms.Label
        Me.cmb_ende = New Qios.DevSuite.Components.QComboBox
        Me.cmb_beginn = New Qios.DevSuite.Components.QComboBox
        Me.lbl_zeit = New System.Windows.Forms.Label
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        Me.btn_cancel = New Qios.DevSuite.Components.QButton
        Me.cbx_kernzeit = New System.Windows.Forms.CheckBox
        Me.cmb_length = New Qios.DevSuite.Components.QComboBox
        Me.lbl_length = New System.Windows.Forms.Label
        Me.cmb_dauer = New Qios.DevSuite.Components.QComboBox
        Me.cmb_start = New Qios.DevSuite.Components.QComboBox
        Me.lbl_dauer = New System.Windows.Forms.Label
        Me.lbl_monat1 = New System.Windows.Forms.Label
        Me.lbl_monat2 = New System.Windows.Forms.Label
        Me.cbx_meldung = New System.Windows.Forms.CheckBox
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(559, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Sucheinstellungen"
        '
        'lbl_von
        '
        Me.lbl_von.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_von.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_von.Location = New System.Drawing.Point(8, 120)
        Me.lbl_von.Name = "lbl_von"
        Me.lbl_von.Size = New System.Drawing.Size(80, 20)
        Me.lbl_von.TabIndex = 14
        Me.lbl_von.Text = "Zeitraum von:"
        Me.lbl_von.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_ende
        '
        Me.cmb_ende.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_ende.CausesValidation = False
        Me.cmb_ende.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_ende.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_ende.Location = New System.Drawing.Point(208, 192)
        Me.cmb_ende.Name = "cmb_ende"
        Me.cmb_ende.Size = New System.Drawing.Size(88, 21)
        Me.cmb_ende.TabIndex = 17
        '
        'cmb_beginn
        '
        Me.cmb_beginn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_beginn.CausesValidation = False
        Me.cmb_beginn.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_beginn.Location = New System.Drawing.Point(104, 192)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(88, 21)
        Me.cmb_beginn.TabIndex = 16
        '
        'lbl_zeit
        '
        Me.lbl_zeit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_zeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_zeit.Location = New System.Drawing.Point(8, 192)
        Me.lbl_zeit.Name = "lbl_zeit"
        Me.lbl_zeit.Size = New System.Drawing.Size(80, 21)
        Me.lbl_zeit.TabIndex = 18
        Me.lbl_zeit.Text = "Zeitraum von:"
        Me.lbl_zeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_ok.Image = Nothing
        Me.btn_ok.Location = New System.Drawing.Point(365, 261)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 24)
        Me.btn_ok.TabIndex = 19
        Me.btn_ok.Text = "ok"
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_cancel.Image = Nothing
        Me.btn_cancel.Location = New System.Drawing.Point(459, 261)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 24)
        Me.btn_cancel.TabIndex = 20
        Me.btn_cancel.Text = "cancel"
        '
        'cbx_kernzeit
        '
        Me.cbx_kernzeit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_kernzeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_kernzeit.Location = New System.Drawing.Point(365, 117)
        Me.cbx_kernzeit.Name = "cbx_kernzeit"
        Me.cbx_kernzeit.Size = New System.Drawing.Size(192, 24)
        Me.cbx_kernzeit.TabIndex = 24
        Me.cbx_kernzeit.Text = "Kernzeiten berücksichtigen?"
        '
        'cmb_length
        '
        Me.cmb_length.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_length.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_length.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_length.Location = New System.Drawing.Point(104, 224)
        Me.cmb_length.Name = "cmb_length"
        Me.cmb_length.Size = New System.Drawing.Size(88, 21)
        Me.cmb_length.TabIndex = 25
        '
        'lbl_length
        '
        Me.lbl_length.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_length.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_length.Location = New System.Drawing.Point(8, 224)
        Me.lbl_length.Name = "lbl_length"
        Me.lbl_length.Size = New System.Drawing.Size(80, 21)
        Me.lbl_length.TabIndex = 26
        Me.lbl_length.Text = "Terminlänge:"
        Me.lbl_length.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_dauer
        '
        Me.cmb_dauer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_dauer.CausesValidation = False
        Me.cmb_dauer.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_dauer.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_dauer.Location = New System.Drawing.Point(104, 152)
        Me.cmb_dauer.Name = "cmb_dauer"
        Me.cmb_dauer.Size = New System.Drawing.Size(128, 21)
        Me.cmb_dauer.TabIndex = 28
        '
        'cmb_start
        '
        Me.cmb_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_start.CausesValidation = False
        Me.cmb_start.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_start.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_start.Location = New System.Drawing.Point(104, 120)
        Me.cmb_start.Name = "cmb_start"
        Me.cmb_start.Size = New System.Drawing.Size(128, 21)
        Me.cmb_start.TabIndex = 27
        '
        'lbl_dauer
        '
        Me.lbl_dauer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_dauer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_dauer.Location = New System.Drawing.Point(8, 152)
        Me.lbl_dauer.Name = "lbl_dauer"
        Me.lbl_dauer.Size = New System.Drawing.Size(80, 20)
        Me.lbl_dauer.TabIndex = 29
        Me.lbl_dauer.Text = "Zeitraum von:"
        Me.lbl_dauer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_monat1
        '
        Me.lbl_monat1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_monat1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_monat1.Location = New System.Drawing.Point(240, 120)
        Me.lbl_monat1.Name = "lbl_monat1"
        Me.lbl_monat1.Size = New System.Drawing.Size(80, 20)
        Me.lbl_monat1.TabIndex = 30
        Me.lbl_monat1.Text = "Zeitraum von:"
        Me.lbl_monat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_monat2
        '
        Me.lbl_monat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_monat2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_monat2.Location = New System.Drawing.Point(240, 152)
        Me.lbl_monat2.Name = "lbl_monat2"
        Me.lbl_monat2.Size = New System.Drawing.Size(80, 20)
        Me.lbl_monat2.TabIndex = 31
        Me.lbl_monat2.Text = "Zeitraum von:"
        Me.lbl_monat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbx_meldung
        '
        Me.cbx_meldung.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_meldung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_meldung.Location = New System.Drawing.Point(365, 141)
        Me.cbx_meldung.Name = "cbx_meldung"
        Me.cbx_meldung.Size = New System.Drawing.Size(192, 40)
        Me.cbx_meldung.TabIndex = 32
        Me.cbx_meldung.Text = "Meldung wenn..."
        '
        'FormFreierTermin
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(559, 297)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.cbx_meldung)
        Me.Controls.Add(Me.lbl_monat2)
        Me.Controls.Add(Me.lbl_monat1)
        Me.Controls.Add(Me.lbl_dauer)
        Me.Controls.Add(Me.cmb_dauer)
        Me.Controls.Add(Me.cmb_start)
        Me.Controls.Add(Me.lbl_length)
        Me.Controls.Add(Me.cmb_length)
        Me.Controls.Add(Me.cbx_kernzeit)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.lbl_zeit)
        Me.Controls.Add(Me.cmb_ende)
        Me.Controls.Add(Me.cmb_beginn)
        Me.Controls.Add(Me.lbl_von)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormFreierTermin"
        Me.Text = "Sucheinstellungen"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
