<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTerminsuche
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTerminsuche))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.dt_datumBis = New System.Windows.Forms.DateTimePicker
        Me.dt_datumVon = New System.Windows.Forms.DateTimePicker
        Me.lbl_von = New System.Windows.Forms.Label
        Me.lbl_bisD = New System.Windows.Forms.Label
        Me.lbl_suchwort = New System.Windows.Forms.Label
        Me.txt_suche1 = New System.Windows.Forms.TextBox
        Me.btn_drucken = New Qios.DevSuite.Components.QButton
        Me.clst_ergebnis = New System.Windows.Forms.CheckedListBox
        Me.btn_suche = New Qios.DevSuite.Components.QButton
        Me.btn_preview = New Qios.DevSuite.Components.QButton
        Me.btn_seite = New Qios.DevSuite.Components.QButton
        Me.btn_schrift = New Qios.DevSuite.Components.QButton
        Me.pd_terminsuche = New System.Drawing.Printing.PrintDocument
        Me.lbl_zeit = New System.Windows.Forms.Label
        Me.cmb_ende = New Qios.DevSuite.Components.QComboBox
        Me.cmb_beginn = New Qios.DevSuite.Components.QComboBox
        Me.lbl_bisT = New System.Windows.Forms.Label
        Me.btn_1Woche = New Qios.DevSuite.Components.QButton
        Me.btn_2Wochen = New Qios.DevSuite.Components.QButton
        Me.btn_1Monat = New Qios.DevSuite.Components.QButton
        Me.pnl_cbx_ressourcen = New System.Windows.Forms.Panel
        Me.cbx_mitUhrzeit = New System.Windows.Forms.CheckBox
        Me.lbl_QMedPatID = New System.Windows.Forms.Label
        Me.txt_QMedPatID = New System.Windows.Forms.TextBox
        Me.btn_aktuellenPatLaden = New Qios.DevSuite.Components.QButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_TerminzPreview = New Qios.DevSuite.Components.QButton
        Me.btn_TerminzDruck = New Qios.DevSuite.Components.QButton
        Me.pd_Terminzettel = New System.Drawing.Printing.PrintDocument
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(615, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Terminsuche"
        '
        'dt_datumBis
        '
        Me.dt_datumBis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumBis.Location = New System.Drawing.Point(220, 120)
        Me.dt_datumBis.Name = "dt_datumBis"
        Me.dt_datumBis.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumBis.TabIndex = 9
        '
        'dt_datumVon
        '
        Me.dt_datumVon.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumVon.Location = New System.Drawing.Point(92, 120)
        Me.dt_datumVon.Name = "dt_datumVon"
        Me.dt_datumVon.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumVon.TabIndex = 8
        '
        'lbl_von
        '
        Me.lbl_von.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_von.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_von.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_von.Location = New System.Drawing.Point(7, 120)
        Me.lbl_von.Name = "lbl_von"
        Me.lbl_von.Size = New System.Drawing.Size(83, 20)
        Me.lbl_von.TabIndex = 10
        Me.lbl_von.Text = "Zeitraum von:"
        Me.lbl_von.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bisD
        '
        Me.lbl_bisD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_bisD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bisD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_bisD.Location = New System.Drawing.Point(188, 121)
        Me.lbl_bisD.Name = "lbl_bisD"
        Me.lbl_bisD.Size = New System.Drawing.Size(24, 20)
        Me.lbl_bisD.TabIndex = 11
        Me.lbl_bisD.Text = "bis:"
        Me.lbl_bisD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_suchwort
        '
        Me.lbl_suchwort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_suchwort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_suchwort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_suchwort.Location = New System.Drawing.Point(12, 184)
        Me.lbl_suchwort.Name = "lbl_suchwort"
        Me.lbl_suchwort.Size = New System.Drawing.Size(80, 20)
        Me.lbl_suchwort.TabIndex = 12
        Me.lbl_suchwort.Text = "Suchwort:"
        Me.lbl_suchwort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_suche1
        '
        Me.txt_suche1.Location = New System.Drawing.Point(92, 184)
        Me.txt_suche1.Name = "txt_suche1"
        Me.txt_suche1.Size = New System.Drawing.Size(216, 20)
        Me.txt_suche1.TabIndex = 10
        '
        'btn_drucken
        '
        Me.btn_drucken.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_drucken.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_drucken.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_drucken.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_drucken.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_drucken.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_drucken.Image = Nothing
        Me.btn_drucken.Location = New System.Drawing.Point(502, 393)
        Me.btn_drucken.Name = "btn_drucken"
        Me.btn_drucken.Size = New System.Drawing.Size(104, 24)
        Me.btn_drucken.TabIndex = 12
        Me.btn_drucken.Text = "Drucken"
        '
        'clst_ergebnis
        '
        Me.clst_ergebnis.CheckOnClick = True
        Me.clst_ergebnis.HorizontalScrollbar = True
        Me.clst_ergebnis.Location = New System.Drawing.Point(8, 280)
        Me.clst_ergebnis.Name = "clst_ergebnis"
        Me.clst_ergebnis.Size = New System.Drawing.Size(488, 139)
        Me.clst_ergebnis.TabIndex = 19
        '
        'btn_suche
        '
        Me.btn_suche.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_suche.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_suche.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_suche.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_suche.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_suche.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_suche.Image = Nothing
        Me.btn_suche.Location = New System.Drawing.Point(316, 247)
        Me.btn_suche.Name = "btn_suche"
        Me.btn_suche.Size = New System.Drawing.Size(180, 27)
        Me.btn_suche.TabIndex = 11
        Me.btn_suche.Text = "Suchen"
        '
        'btn_preview
        '
        Me.btn_preview.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_preview.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_preview.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_preview.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_preview.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_preview.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_preview.Image = Nothing
        Me.btn_preview.Location = New System.Drawing.Point(502, 364)
        Me.btn_preview.Name = "btn_preview"
        Me.btn_preview.Size = New System.Drawing.Size(104, 24)
        Me.btn_preview.TabIndex = 18
        Me.btn_preview.Text = "Preview"
        '
        'btn_seite
        '
        Me.btn_seite.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_seite.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_seite.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_seite.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_seite.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_seite.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_seite.Image = Nothing
        Me.btn_seite.Location = New System.Drawing.Point(502, 151)
        Me.btn_seite.Name = "btn_seite"
        Me.btn_seite.Size = New System.Drawing.Size(104, 24)
        Me.btn_seite.TabIndex = 22
        Me.btn_seite.Text = "Seite einrichten"
        '
        'btn_schrift
        '
        Me.btn_schrift.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_schrift.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_schrift.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_schrift.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_schrift.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_schrift.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_schrift.Image = Nothing
        Me.btn_schrift.Location = New System.Drawing.Point(502, 121)
        Me.btn_schrift.Name = "btn_schrift"
        Me.btn_schrift.Size = New System.Drawing.Size(104, 24)
        Me.btn_schrift.TabIndex = 23
        Me.btn_schrift.Text = "Schrift"
        '
        'lbl_zeit
        '
        Me.lbl_zeit.AutoSize = True
        Me.lbl_zeit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_zeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_zeit.Location = New System.Drawing.Point(1, 254)
        Me.lbl_zeit.Name = "lbl_zeit"
        Me.lbl_zeit.Size = New System.Drawing.Size(88, 16)
        Me.lbl_zeit.TabIndex = 26
        Me.lbl_zeit.Text = "Zeitraum von:"
        Me.lbl_zeit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmb_ende
        '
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
        Me.cmb_ende.Enabled = False
        Me.cmb_ende.Location = New System.Drawing.Point(220, 253)
        Me.cmb_ende.Name = "cmb_ende"
        Me.cmb_ende.Size = New System.Drawing.Size(88, 19)
        Me.cmb_ende.TabIndex = 25
        '
        'cmb_beginn
        '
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
        Me.cmb_beginn.Enabled = False
        Me.cmb_beginn.Location = New System.Drawing.Point(92, 253)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(88, 19)
        Me.cmb_beginn.TabIndex = 24
        '
        'lbl_bisT
        '
        Me.lbl_bisT.AutoSize = True
        Me.lbl_bisT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_bisT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bisT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_bisT.Location = New System.Drawing.Point(187, 254)
        Me.lbl_bisT.Name = "lbl_bisT"
        Me.lbl_bisT.Size = New System.Drawing.Size(29, 16)
        Me.lbl_bisT.TabIndex = 27
        Me.lbl_bisT.Text = "bis:"
        Me.lbl_bisT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_1Woche
        '
        Me.btn_1Woche.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Woche.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Woche.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Woche.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_1Woche.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_1Woche.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_1Woche.Image = Nothing
        Me.btn_1Woche.Location = New System.Drawing.Point(36, 152)
        Me.btn_1Woche.Name = "btn_1Woche"
        Me.btn_1Woche.Size = New System.Drawing.Size(80, 24)
        Me.btn_1Woche.TabIndex = 30
        Me.btn_1Woche.Text = "1 Woche"
        '
        'btn_2Wochen
        '
        Me.btn_2Wochen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_2Wochen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_2Wochen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_2Wochen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_2Wochen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_2Wochen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_2Wochen.Image = Nothing
        Me.btn_2Wochen.Location = New System.Drawing.Point(132, 152)
        Me.btn_2Wochen.Name = "btn_2Wochen"
        Me.btn_2Wochen.Size = New System.Drawing.Size(80, 24)
        Me.btn_2Wochen.TabIndex = 29
        Me.btn_2Wochen.Text = "2 Wochen"
        '
        'btn_1Monat
        '
        Me.btn_1Monat.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Monat.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Monat.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_1Monat.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_1Monat.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_1Monat.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_1Monat.Image = Nothing
        Me.btn_1Monat.Location = New System.Drawing.Point(228, 152)
        Me.btn_1Monat.Name = "btn_1Monat"
        Me.btn_1Monat.Size = New System.Drawing.Size(80, 24)
        Me.btn_1Monat.TabIndex = 28
        Me.btn_1Monat.Text = "1 Monat"
        '
        'pnl_cbx_ressourcen
        '
        Me.pnl_cbx_ressourcen.AutoScroll = True
        Me.pnl_cbx_ressourcen.BackColor = System.Drawing.SystemColors.Window
        Me.pnl_cbx_ressourcen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_cbx_ressourcen.Location = New System.Drawing.Point(316, 120)
        Me.pnl_cbx_ressourcen.Name = "pnl_cbx_ressourcen"
        Me.pnl_cbx_ressourcen.Size = New System.Drawing.Size(180, 121)
        Me.pnl_cbx_ressourcen.TabIndex = 31
        '
        'cbx_mitUhrzeit
        '
        Me.cbx_mitUhrzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_mitUhrzeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_mitUhrzeit.Location = New System.Drawing.Point(12, 230)
        Me.cbx_mitUhrzeit.Name = "cbx_mitUhrzeit"
        Me.cbx_mitUhrzeit.Size = New System.Drawing.Size(152, 24)
        Me.cbx_mitUhrzeit.TabIndex = 32
        Me.cbx_mitUhrzeit.Text = "MIT ZEIT"
        '
        'lbl_QMedPatID
        '
        Me.lbl_QMedPatID.AutoSize = True
        Me.lbl_QMedPatID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_QMedPatID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_QMedPatID.Location = New System.Drawing.Point(12, 216)
        Me.lbl_QMedPatID.Name = "lbl_QMedPatID"
        Me.lbl_QMedPatID.Size = New System.Drawing.Size(84, 16)
        Me.lbl_QMedPatID.TabIndex = 33
        Me.lbl_QMedPatID.Text = "QMed PatID:"
        '
        'txt_QMedPatID
        '
        Me.txt_QMedPatID.Location = New System.Drawing.Point(92, 213)
        Me.txt_QMedPatID.Name = "txt_QMedPatID"
        Me.txt_QMedPatID.Size = New System.Drawing.Size(88, 20)
        Me.txt_QMedPatID.TabIndex = 34
        '
        'btn_aktuellenPatLaden
        '
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_aktuellenPatLaden.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_aktuellenPatLaden.Image = Nothing
        Me.btn_aktuellenPatLaden.Location = New System.Drawing.Point(182, 212)
        Me.btn_aktuellenPatLaden.Name = "btn_aktuellenPatLaden"
        Me.btn_aktuellenPatLaden.Size = New System.Drawing.Size(126, 23)
        Me.btn_aktuellenPatLaden.TabIndex = 35
        Me.btn_aktuellenPatLaden.Text = "QMed Pat. übern."
        Me.ToolTip1.SetToolTip(Me.btn_aktuellenPatLaden, "Aktuellen Patienten übernehmen aus QMed übernehmen")
        '
        'btn_TerminzPreview
        '
        Me.btn_TerminzPreview.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzPreview.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzPreview.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzPreview.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminzPreview.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminzPreview.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_TerminzPreview.Image = Nothing
        Me.btn_TerminzPreview.Location = New System.Drawing.Point(502, 280)
        Me.btn_TerminzPreview.Name = "btn_TerminzPreview"
        Me.btn_TerminzPreview.Size = New System.Drawing.Size(104, 23)
        Me.btn_TerminzPreview.TabIndex = 36
        Me.btn_TerminzPreview.Text = "Terminz Vorsch"
        Me.ToolTip1.SetToolTip(Me.btn_TerminzPreview, "Terminzettel vorschau")
        '
        'btn_TerminzDruck
        '
        Me.btn_TerminzDruck.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzDruck.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzDruck.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminzDruck.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminzDruck.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminzDruck.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_TerminzDruck.Image = Nothing
        Me.btn_TerminzDruck.Location = New System.Drawing.Point(502, 309)
        Me.btn_TerminzDruck.Name = "btn_TerminzDruck"
        Me.btn_TerminzDruck.Size = New System.Drawing.Size(104, 23)
        Me.btn_TerminzDruck.TabIndex = 36
        Me.btn_TerminzDruck.Text = "Terminz Druck"
        Me.ToolTip1.SetToolTip(Me.btn_TerminzDruck, "Terminzettel drucken")
        '
        'pd_Terminzettel
        '
        '
        'FormTerminsuche
        '
        Me.AcceptButton = Me.btn_suche
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(615, 428)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btn_TerminzDruck)
        Me.Controls.Add(Me.btn_TerminzPreview)
        Me.Controls.Add(Me.btn_aktuellenPatLaden)
        Me.Controls.Add(Me.txt_QMedPatID)
        Me.Controls.Add(Me.lbl_QMedPatID)
        Me.Controls.Add(Me.pnl_cbx_ressourcen)
        Me.Controls.Add(Me.btn_1Woche)
        Me.Controls.Add(Me.btn_2Wochen)
        Me.Controls.Add(Me.btn_1Monat)
        Me.Controls.Add(Me.lbl_bisT)
        Me.Controls.Add(Me.lbl_zeit)
        Me.Controls.Add(Me.cmb_ende)
        Me.Controls.Add(Me.cmb_beginn)
        Me.Controls.Add(Me.btn_schrift)
        Me.Controls.Add(Me.btn_seite)
        Me.Controls.Add(Me.btn_preview)
        Me.Controls.Add(Me.btn_suche)
        Me.Controls.Add(Me.clst_ergebnis)
        Me.Controls.Add(Me.btn_drucken)
        Me.Controls.Add(Me.txt_suche1)
        Me.Controls.Add(Me.lbl_suchwort)
        Me.Controls.Add(Me.lbl_bisD)
        Me.Controls.Add(Me.lbl_von)
        Me.Controls.Add(Me.dt_datumBis)
        Me.Controls.Add(Me.dt_datumVon)
        Me.Controls.Add(Me.cbx_mitUhrzeit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTerminsuche"
        Me.ShowInTaskbar = False
        Me.Text = "Terminsuche"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents dt_datumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_datumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_suche1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_drucken As Qios.DevSuite.Components.QButton
    Friend WithEvents clst_ergebnis As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_suche As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_preview As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_seite As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_schrift As Qios.DevSuite.Components.QButton
    Friend WithEvents pd_terminsuche As System.Drawing.Printing.PrintDocument
    Friend WithEvents lbl_von As System.Windows.Forms.Label
    Friend WithEvents lbl_suchwort As System.Windows.Forms.Label
    Friend WithEvents lbl_zeit As System.Windows.Forms.Label
    Friend WithEvents cmb_ende As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cmb_beginn As Qios.DevSuite.Components.QComboBox
    Friend WithEvents lbl_bisD As System.Windows.Forms.Label
    Friend WithEvents lbl_bisT As System.Windows.Forms.Label
    Friend WithEvents btn_2Wochen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_1Monat As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_1Woche As Qios.DevSuite.Components.QButton
    Friend WithEvents pnl_cbx_ressourcen As System.Windows.Forms.Panel
    Friend WithEvents lbl_QMedPatID As System.Windows.Forms.Label
    Friend WithEvents txt_QMedPatID As System.Windows.Forms.TextBox
    Friend WithEvents btn_aktuellenPatLaden As Qios.DevSuite.Components.QButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pd_Terminzettel As System.Drawing.Printing.PrintDocument
    Friend WithEvents btn_TerminzPreview As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_TerminzDruck As Qios.DevSuite.Components.QButton
    Friend WithEvents cbx_mitUhrzeit As System.Windows.Forms.CheckBox
End Class
