<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_RecallStart
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_RecallStart))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.flow_Recalls = New System.Windows.Forms.FlowLayoutPanel()
        Me.pb_Wait = New System.Windows.Forms.ProgressBar()
        Me.btn_SearchPatNr = New Qios.DevSuite.Components.QButton()
        Me.txt_PatNr = New System.Windows.Forms.TextBox()
        Me.txt_MaxItem = New System.Windows.Forms.TextBox()
        Me.combo_Filter = New System.Windows.Forms.ComboBox()
        Me.btn_drucken = New System.Windows.Forms.Button()
        Me.ll_PatFilter = New System.Windows.Forms.LinkLabel()
        Me.cbx_ErledAusbl = New System.Windows.Forms.CheckBox()
        Me.dtp_bis = New System.Windows.Forms.DateTimePicker()
        Me.dtp_von = New System.Windows.Forms.DateTimePicker()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbtn_Anzeige = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmi_1Woche = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_1W2W = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_1w1m = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_1w3m = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_1m1w = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManuelleAuswahlAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi_Sortieren = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PatientennummerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AufsteigendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsteigendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AufsteigendToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsteigendToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Funktionen = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btn_AllDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_AllErledigt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemExtras = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportIncsvDateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tslbl_Eintr = New System.Windows.Forms.ToolStripLabel()
        Me.tsbtn_NeuerRecall = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbtn_preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtn_print = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinverständniserklärungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.timer_Refresh = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Start = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_milliseconds = New System.Windows.Forms.Timer(Me.components)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Configuration.IconConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.[False]
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(918, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Recallsystem"
        '
        'flow_Recalls
        '
        Me.flow_Recalls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flow_Recalls.AutoScroll = True
        Me.flow_Recalls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flow_Recalls.Location = New System.Drawing.Point(12, 176)
        Me.flow_Recalls.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.flow_Recalls.Name = "flow_Recalls"
        Me.flow_Recalls.Size = New System.Drawing.Size(894, 285)
        Me.flow_Recalls.TabIndex = 0
        '
        'pb_Wait
        '
        Me.pb_Wait.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_Wait.Location = New System.Drawing.Point(746, 148)
        Me.pb_Wait.Name = "pb_Wait"
        Me.pb_Wait.Size = New System.Drawing.Size(143, 21)
        Me.pb_Wait.TabIndex = 12
        Me.pb_Wait.Visible = False
        '
        'btn_SearchPatNr
        '
        Me.btn_SearchPatNr.Location = New System.Drawing.Point(617, 148)
        Me.btn_SearchPatNr.Name = "btn_SearchPatNr"
        Me.btn_SearchPatNr.Size = New System.Drawing.Size(87, 23)
        Me.btn_SearchPatNr.TabIndex = 11
        Me.btn_SearchPatNr.Text = "Suche PatNr"
        Me.btn_SearchPatNr.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SearchPatNr.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SearchPatNr.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SearchPatNr.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SearchPatNr.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SearchPatNr.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        '
        'txt_PatNr
        '
        Me.txt_PatNr.Location = New System.Drawing.Point(556, 150)
        Me.txt_PatNr.Name = "txt_PatNr"
        Me.txt_PatNr.Size = New System.Drawing.Size(55, 20)
        Me.txt_PatNr.TabIndex = 10
        '
        'txt_MaxItem
        '
        Me.txt_MaxItem.Location = New System.Drawing.Point(487, 150)
        Me.txt_MaxItem.Name = "txt_MaxItem"
        Me.txt_MaxItem.Size = New System.Drawing.Size(36, 20)
        Me.txt_MaxItem.TabIndex = 9
        Me.txt_MaxItem.Text = "100"
        Me.ToolTip1.SetToolTip(Me.txt_MaxItem, "Wie vielen Einträge sollen maximal angezeigt werden?")
        '
        'combo_Filter
        '
        Me.combo_Filter.Items.AddRange(New Object() {"*"})
        Me.combo_Filter.Location = New System.Drawing.Point(360, 149)
        Me.combo_Filter.Name = "combo_Filter"
        Me.combo_Filter.Size = New System.Drawing.Size(121, 21)
        Me.combo_Filter.TabIndex = 8
        Me.combo_Filter.Text = "*"
        Me.ToolTip1.SetToolTip(Me.combo_Filter, "Filter")
        '
        'btn_drucken
        '
        Me.btn_drucken.FlatAppearance.BorderSize = 0
        Me.btn_drucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_drucken.Image = CType(resources.GetObject("btn_drucken.Image"), System.Drawing.Image)
        Me.btn_drucken.Location = New System.Drawing.Point(196, 148)
        Me.btn_drucken.Name = "btn_drucken"
        Me.btn_drucken.Size = New System.Drawing.Size(27, 23)
        Me.btn_drucken.TabIndex = 7
        Me.btn_drucken.UseVisualStyleBackColor = True
        Me.btn_drucken.Visible = False
        '
        'll_PatFilter
        '
        Me.ll_PatFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_PatFilter.AutoSize = True
        Me.ll_PatFilter.Location = New System.Drawing.Point(754, 153)
        Me.ll_PatFilter.Name = "ll_PatFilter"
        Me.ll_PatFilter.Size = New System.Drawing.Size(135, 13)
        Me.ll_PatFilter.TabIndex = 6
        Me.ll_PatFilter.TabStop = True
        Me.ll_PatFilter.Text = "Nur aktueller QMed Patient"
        Me.ll_PatFilter.Visible = False
        '
        'cbx_ErledAusbl
        '
        Me.cbx_ErledAusbl.AutoSize = True
        Me.cbx_ErledAusbl.Location = New System.Drawing.Point(229, 152)
        Me.cbx_ErledAusbl.Name = "cbx_ErledAusbl"
        Me.cbx_ErledAusbl.Size = New System.Drawing.Size(125, 17)
        Me.cbx_ErledAusbl.TabIndex = 4
        Me.cbx_ErledAusbl.Text = "Erledigte ausblenden"
        Me.cbx_ErledAusbl.UseVisualStyleBackColor = True
        '
        'dtp_bis
        '
        Me.dtp_bis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_bis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_bis.Location = New System.Drawing.Point(105, 149)
        Me.dtp_bis.Name = "dtp_bis"
        Me.dtp_bis.Size = New System.Drawing.Size(85, 20)
        Me.dtp_bis.TabIndex = 3
        '
        'dtp_von
        '
        Me.dtp_von.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_von.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_von.Location = New System.Drawing.Point(13, 149)
        Me.dtp_von.Name = "dtp_von"
        Me.dtp_von.Size = New System.Drawing.Size(85, 20)
        Me.dtp_von.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtn_Anzeige, Me.mi_Sortieren, Me.btn_Funktionen, Me.MenuItemExtras, Me.tslbl_Eintr, Me.tsbtn_NeuerRecall, Me.ToolStripButton1, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(14, 120)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(461, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbtn_Anzeige
        '
        Me.tsbtn_Anzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtn_Anzeige.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_1Woche, Me.tsmi_1W2W, Me.tsmi_1w1m, Me.tsmi_1w3m, Me.ToolStripSeparator1, Me.tsmi_1m1w, Me.ToolStripSeparator2, Me.ManuelleAuswahlAnzeigenToolStripMenuItem})
        Me.tsbtn_Anzeige.Image = CType(resources.GetObject("tsbtn_Anzeige.Image"), System.Drawing.Image)
        Me.tsbtn_Anzeige.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtn_Anzeige.Name = "tsbtn_Anzeige"
        Me.tsbtn_Anzeige.Size = New System.Drawing.Size(62, 22)
        Me.tsbtn_Anzeige.Text = "Anzeige"
        '
        'tsmi_1Woche
        '
        Me.tsmi_1Woche.Name = "tsmi_1Woche"
        Me.tsmi_1Woche.Size = New System.Drawing.Size(221, 22)
        Me.tsmi_1Woche.Text = "1 Woche - 1 Woche"
        '
        'tsmi_1W2W
        '
        Me.tsmi_1W2W.Name = "tsmi_1W2W"
        Me.tsmi_1W2W.Size = New System.Drawing.Size(221, 22)
        Me.tsmi_1W2W.Text = "1 Woche - 2 Wochen"
        '
        'tsmi_1w1m
        '
        Me.tsmi_1w1m.Name = "tsmi_1w1m"
        Me.tsmi_1w1m.Size = New System.Drawing.Size(221, 22)
        Me.tsmi_1w1m.Text = "1 Woche - 1 Monat"
        '
        'tsmi_1w3m
        '
        Me.tsmi_1w3m.Name = "tsmi_1w3m"
        Me.tsmi_1w3m.Size = New System.Drawing.Size(221, 22)
        Me.tsmi_1w3m.Text = "1 Woche - 3 Monate"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'tsmi_1m1w
        '
        Me.tsmi_1m1w.Name = "tsmi_1m1w"
        Me.tsmi_1m1w.Size = New System.Drawing.Size(221, 22)
        Me.tsmi_1m1w.Text = "1 Monat - 1 Woche"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'ManuelleAuswahlAnzeigenToolStripMenuItem
        '
        Me.ManuelleAuswahlAnzeigenToolStripMenuItem.Name = "ManuelleAuswahlAnzeigenToolStripMenuItem"
        Me.ManuelleAuswahlAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ManuelleAuswahlAnzeigenToolStripMenuItem.Text = "manuelle Auswahl anzeigen"
        '
        'mi_Sortieren
        '
        Me.mi_Sortieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mi_Sortieren.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatientennummerToolStripMenuItem, Me.NameToolStripMenuItem, Me.ToolStripSeparator3, Me.StandardToolStripMenuItem})
        Me.mi_Sortieren.Image = CType(resources.GetObject("mi_Sortieren.Image"), System.Drawing.Image)
        Me.mi_Sortieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mi_Sortieren.Name = "mi_Sortieren"
        Me.mi_Sortieren.Size = New System.Drawing.Size(75, 22)
        Me.mi_Sortieren.Text = "Sortierung"
        '
        'PatientennummerToolStripMenuItem
        '
        Me.PatientennummerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AufsteigendToolStripMenuItem, Me.AbsteigendToolStripMenuItem})
        Me.PatientennummerToolStripMenuItem.Name = "PatientennummerToolStripMenuItem"
        Me.PatientennummerToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PatientennummerToolStripMenuItem.Text = "Patientennummer"
        '
        'AufsteigendToolStripMenuItem
        '
        Me.AufsteigendToolStripMenuItem.Name = "AufsteigendToolStripMenuItem"
        Me.AufsteigendToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AufsteigendToolStripMenuItem.Text = "Aufsteigend"
        '
        'AbsteigendToolStripMenuItem
        '
        Me.AbsteigendToolStripMenuItem.Name = "AbsteigendToolStripMenuItem"
        Me.AbsteigendToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AbsteigendToolStripMenuItem.Text = "Absteigend"
        '
        'NameToolStripMenuItem
        '
        Me.NameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AufsteigendToolStripMenuItem1, Me.AbsteigendToolStripMenuItem1})
        Me.NameToolStripMenuItem.Name = "NameToolStripMenuItem"
        Me.NameToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.NameToolStripMenuItem.Text = "Name"
        '
        'AufsteigendToolStripMenuItem1
        '
        Me.AufsteigendToolStripMenuItem1.Name = "AufsteigendToolStripMenuItem1"
        Me.AufsteigendToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.AufsteigendToolStripMenuItem1.Text = "Aufsteigend"
        '
        'AbsteigendToolStripMenuItem1
        '
        Me.AbsteigendToolStripMenuItem1.Name = "AbsteigendToolStripMenuItem1"
        Me.AbsteigendToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.AbsteigendToolStripMenuItem1.Text = "Absteigend"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'btn_Funktionen
        '
        Me.btn_Funktionen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn_Funktionen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_AllDelete, Me.btn_AllErledigt})
        Me.btn_Funktionen.Image = CType(resources.GetObject("btn_Funktionen.Image"), System.Drawing.Image)
        Me.btn_Funktionen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Funktionen.Name = "btn_Funktionen"
        Me.btn_Funktionen.Size = New System.Drawing.Size(80, 22)
        Me.btn_Funktionen.Text = "Funktionen"
        '
        'btn_AllDelete
        '
        Me.btn_AllDelete.Name = "btn_AllDelete"
        Me.btn_AllDelete.Size = New System.Drawing.Size(299, 22)
        Me.btn_AllDelete.Text = "Alle angezeigten Recalls löschen"
        '
        'btn_AllErledigt
        '
        Me.btn_AllErledigt.Name = "btn_AllErledigt"
        Me.btn_AllErledigt.Size = New System.Drawing.Size(299, 22)
        Me.btn_AllErledigt.Text = "Alle angezeigten Recalls auf Erledigt setzen"
        '
        'MenuItemExtras
        '
        Me.MenuItemExtras.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MenuItemExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem, Me.ExportIncsvDateiToolStripMenuItem})
        Me.MenuItemExtras.Image = CType(resources.GetObject("MenuItemExtras.Image"), System.Drawing.Image)
        Me.MenuItemExtras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItemExtras.Name = "MenuItemExtras"
        Me.MenuItemExtras.Size = New System.Drawing.Size(50, 22)
        Me.MenuItemExtras.Text = "Extras"
        '
        'AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem
        '
        Me.AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem.Name = "AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem"
        Me.AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem.Size = New System.Drawing.Size(411, 22)
        Me.AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem.Text = "Alle angezeigten Patienten in der aktuellen QMed-Liste aufrufen"
        '
        'ExportIncsvDateiToolStripMenuItem
        '
        Me.ExportIncsvDateiToolStripMenuItem.Name = "ExportIncsvDateiToolStripMenuItem"
        Me.ExportIncsvDateiToolStripMenuItem.Size = New System.Drawing.Size(411, 22)
        Me.ExportIncsvDateiToolStripMenuItem.Text = "Export in .csv Datei"
        '
        'tslbl_Eintr
        '
        Me.tslbl_Eintr.Name = "tslbl_Eintr"
        Me.tslbl_Eintr.Size = New System.Drawing.Size(53, 22)
        Me.tslbl_Eintr.Text = "Einträge:"
        '
        'tsbtn_NeuerRecall
        '
        Me.tsbtn_NeuerRecall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtn_NeuerRecall.Image = CType(resources.GetObject("tsbtn_NeuerRecall.Image"), System.Drawing.Image)
        Me.tsbtn_NeuerRecall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtn_NeuerRecall.Name = "tsbtn_NeuerRecall"
        Me.tsbtn_NeuerRecall.Size = New System.Drawing.Size(77, 22)
        Me.tsbtn_NeuerRecall.Text = "Neuer Recall"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Einverständniserklärung drucken"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtn_preview, Me.tsbtn_print, Me.EinverständniserklärungToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'tsbtn_preview
        '
        Me.tsbtn_preview.Name = "tsbtn_preview"
        Me.tsbtn_preview.Size = New System.Drawing.Size(200, 22)
        Me.tsbtn_preview.Text = "Vorschau"
        '
        'tsbtn_print
        '
        Me.tsbtn_print.Name = "tsbtn_print"
        Me.tsbtn_print.Size = New System.Drawing.Size(200, 22)
        Me.tsbtn_print.Text = "Drucken"
        '
        'EinverständniserklärungToolStripMenuItem
        '
        Me.EinverständniserklärungToolStripMenuItem.Name = "EinverständniserklärungToolStripMenuItem"
        Me.EinverständniserklärungToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EinverständniserklärungToolStripMenuItem.Text = "Einverständniserklärung"
        Me.EinverständniserklärungToolStripMenuItem.Visible = False
        '
        'timer_Refresh
        '
        Me.timer_Refresh.Interval = 500
        '
        'timer_Start
        '
        Me.timer_Start.Interval = 1000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Timer_milliseconds
        '
        Me.Timer_milliseconds.Enabled = True
        Me.Timer_milliseconds.Interval = 1
        '
        'Form_RecallStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 475)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.pb_Wait)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btn_SearchPatNr)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txt_PatNr)
        Me.Controls.Add(Me.dtp_von)
        Me.Controls.Add(Me.ll_PatFilter)
        Me.Controls.Add(Me.txt_MaxItem)
        Me.Controls.Add(Me.dtp_bis)
        Me.Controls.Add(Me.flow_Recalls)
        Me.Controls.Add(Me.btn_drucken)
        Me.Controls.Add(Me.combo_Filter)
        Me.Controls.Add(Me.cbx_ErledAusbl)
        Me.Name = "Form_RecallStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recallsystem"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents flow_Recalls As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents dtp_bis As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_von As System.Windows.Forms.DateTimePicker
    Friend WithEvents timer_Refresh As System.Windows.Forms.Timer
    Friend WithEvents cbx_ErledAusbl As System.Windows.Forms.CheckBox
    Friend WithEvents timer_Start As System.Windows.Forms.Timer
    Friend WithEvents ll_PatFilter As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_drucken As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtn_Anzeige As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmi_1Woche As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_1W2W As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_1w1m As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_1w3m As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_1m1w As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslbl_Eintr As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbtn_NeuerRecall As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbtn_preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtn_print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinverständniserklärungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_MaxItem As System.Windows.Forms.TextBox
    Friend WithEvents combo_Filter As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ManuelleAuswahlAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemExtras As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_SearchPatNr As Qios.DevSuite.Components.QButton
    Friend WithEvents txt_PatNr As System.Windows.Forms.TextBox
    Friend WithEvents mi_Sortieren As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PatientennummerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AufsteigendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsteigendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AufsteigendToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsteigendToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Funktionen As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btn_AllDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_AllErledigt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportIncsvDateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pb_Wait As System.Windows.Forms.ProgressBar

    Friend WithEvents Timer_milliseconds As System.Windows.Forms.Timer
End Class
