<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTermin
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form ueberschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benoetigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist fuer den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer moeglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht moeglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ress1", 1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTermin))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Kombinationstermine nicht aktiv")
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.txt_text = New System.Windows.Forms.TextBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.btn_patient = New Qios.DevSuite.Components.QButton
        Me.btn_farbe = New Qios.DevSuite.Components.QButton
        Me.gbox_ressourcen = New System.Windows.Forms.GroupBox
        Me.lv_ressourcen = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Img_Ampel = New System.Windows.Forms.ImageList(Me.components)
        Me.clst_ressourcen = New System.Windows.Forms.CheckedListBox
        Me.lbl_farbe = New System.Windows.Forms.Label
        Me.cbx_tm_kartei = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cbx_erledigt = New System.Windows.Forms.CheckBox
        Me.cbx_erinnern = New System.Windows.Forms.CheckBox
        Me.cmb_erinnern = New Qios.DevSuite.Components.QComboBox
        Me.gbox_eingabeliste = New System.Windows.Forms.GroupBox
        Me.btn_EingabelisteKomplett = New Qios.DevSuite.Components.QButton
        Me.cmb_eintrag = New System.Windows.Forms.ComboBox
        Me.btn_pat2 = New Qios.DevSuite.Components.QButton
        Me.lbl_PatID_text = New System.Windows.Forms.Label
        Me.txt_Patient = New System.Windows.Forms.TextBox
        Me.btn_30 = New Qios.DevSuite.Components.QButton
        Me.btn_10 = New Qios.DevSuite.Components.QButton
        Me.lbl_dauer = New System.Windows.Forms.Label
        Me.dt_datumVon = New System.Windows.Forms.DateTimePicker
        Me.dt_datumBis = New System.Windows.Forms.DateTimePicker
        Me.btn_45 = New Qios.DevSuite.Components.QButton
        Me.btn_15 = New Qios.DevSuite.Components.QButton
        Me.btn_60 = New Qios.DevSuite.Components.QButton
        Me.lbl_Pat_ID = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_KombiTerminText = New System.Windows.Forms.TextBox
        Me.num_Len = New System.Windows.Forms.NumericUpDown
        Me.dtPick_StartDatum = New System.Windows.Forms.DateTimePicker
        Me.cbx_PrivatPatient = New System.Windows.Forms.CheckBox
        Me.fwQMedFile = New System.IO.FileSystemWatcher
        Me.lbl_LastChange = New System.Windows.Forms.Label
        Me.btn_KombiTermin = New Qios.DevSuite.Components.QButton
        Me.panel_KombiTermin = New System.Windows.Forms.Panel
        Me.flow_KombiTermine = New System.Windows.Forms.FlowLayoutPanel
        Me.lbl_CalcualtedKombiTermin = New System.Windows.Forms.Label
        Me.lv_SelectKombiTermin = New System.Windows.Forms.ListView
        Me.lbl_KombiTermin = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grp_KombiTermin = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.num_Std = New System.Windows.Forms.NumericUpDown
        Me.num_Min = New System.Windows.Forms.NumericUpDown
        Me.btn_OK = New Qios.DevSuite.Components.QButton
        Me.btn_abbrechen = New Qios.DevSuite.Components.QButton
        Me.QButton1 = New Qios.DevSuite.Components.QButton
        Me.pnl_Einzeldaten = New System.Windows.Forms.Panel
        Me.btn_12 = New Qios.DevSuite.Components.QButton
        Me.btn_6 = New Qios.DevSuite.Components.QButton
        Me.cmb_ende = New System.Windows.Forms.ComboBox
        Me.cmb_beginn = New System.Windows.Forms.ComboBox
        Me.btn_Serie = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_ressourcen.SuspendLayout()
        Me.gbox_eingabeliste.SuspendLayout()
        CType(Me.num_Len, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fwQMedFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_KombiTermin.SuspendLayout()
        Me.grp_KombiTermin.SuspendLayout()
        CType(Me.num_Std, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_Einzeldaten.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(594, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Termineingabe"
        '
        'txt_text
        '
        Me.txt_text.CausesValidation = False
        Me.txt_text.Location = New System.Drawing.Point(15, 232)
        Me.txt_text.Multiline = True
        Me.txt_text.Name = "txt_text"
        Me.txt_text.Size = New System.Drawing.Size(239, 106)
        Me.txt_text.TabIndex = 1
        '
        'btn_patient
        '
        Me.btn_patient.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_patient.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_patient.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_patient.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_patient.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_patient.Image = Nothing
        Me.btn_patient.Location = New System.Drawing.Point(498, 128)
        Me.btn_patient.Name = "btn_patient"
        Me.btn_patient.Size = New System.Drawing.Size(84, 22)
        Me.btn_patient.TabIndex = 4
        Me.btn_patient.Text = "PATIENT NEU"
        '
        'btn_farbe
        '
        Me.btn_farbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_farbe.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_farbe.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_farbe.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_farbe.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_farbe.Image = Nothing
        Me.btn_farbe.Location = New System.Drawing.Point(498, 356)
        Me.btn_farbe.Name = "btn_farbe"
        Me.btn_farbe.Size = New System.Drawing.Size(84, 22)
        Me.btn_farbe.TabIndex = 9
        Me.btn_farbe.Text = "FARBE"
        '
        'gbox_ressourcen
        '
        Me.gbox_ressourcen.Controls.Add(Me.lv_ressourcen)
        Me.gbox_ressourcen.Controls.Add(Me.clst_ressourcen)
        Me.gbox_ressourcen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbox_ressourcen.Location = New System.Drawing.Point(8, 388)
        Me.gbox_ressourcen.Name = "gbox_ressourcen"
        Me.gbox_ressourcen.Size = New System.Drawing.Size(248, 136)
        Me.gbox_ressourcen.TabIndex = 11
        Me.gbox_ressourcen.TabStop = False
        Me.gbox_ressourcen.Text = "Anzeigeoptionen"
        '
        'lv_ressourcen
        '
        Me.lv_ressourcen.CheckBoxes = True
        Me.lv_ressourcen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_ressourcen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        Me.lv_ressourcen.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lv_ressourcen.Location = New System.Drawing.Point(8, 16)
        Me.lv_ressourcen.Name = "lv_ressourcen"
        Me.lv_ressourcen.Size = New System.Drawing.Size(238, 109)
        Me.lv_ressourcen.SmallImageList = Me.Img_Ampel
        Me.lv_ressourcen.TabIndex = 2
        Me.lv_ressourcen.UseCompatibleStateImageBehavior = False
        Me.lv_ressourcen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ressourcen"
        Me.ColumnHeader1.Width = 200
        '
        'Img_Ampel
        '
        Me.Img_Ampel.ImageStream = CType(resources.GetObject("Img_Ampel.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img_Ampel.TransparentColor = System.Drawing.Color.Transparent
        Me.Img_Ampel.Images.SetKeyName(0, "RectRed.ico")
        Me.Img_Ampel.Images.SetKeyName(1, "RectYellow.ico")
        Me.Img_Ampel.Images.SetKeyName(2, "RectLightGreen.ico")
        '
        'clst_ressourcen
        '
        Me.clst_ressourcen.CausesValidation = False
        Me.clst_ressourcen.CheckOnClick = True
        Me.clst_ressourcen.Location = New System.Drawing.Point(8, 16)
        Me.clst_ressourcen.Name = "clst_ressourcen"
        Me.clst_ressourcen.Size = New System.Drawing.Size(118, 109)
        Me.clst_ressourcen.TabIndex = 1
        Me.clst_ressourcen.TabStop = False
        Me.clst_ressourcen.Visible = False
        '
        'lbl_farbe
        '
        Me.lbl_farbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_farbe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_farbe.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_farbe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_farbe.Location = New System.Drawing.Point(498, 383)
        Me.lbl_farbe.Name = "lbl_farbe"
        Me.lbl_farbe.Size = New System.Drawing.Size(84, 22)
        Me.lbl_farbe.TabIndex = 15
        Me.lbl_farbe.Text = "FARBE"
        Me.lbl_farbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbx_tm_kartei
        '
        Me.cbx_tm_kartei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_tm_kartei.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_tm_kartei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_tm_kartei.Location = New System.Drawing.Point(502, 299)
        Me.cbx_tm_kartei.Name = "cbx_tm_kartei"
        Me.cbx_tm_kartei.Size = New System.Drawing.Size(84, 32)
        Me.cbx_tm_kartei.TabIndex = 16
        Me.cbx_tm_kartei.Text = "zurück- schreiben?"
        Me.cbx_tm_kartei.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(504, 96)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(52, 20)
        Me.TextBox1.TabIndex = 17
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'cbx_erledigt
        '
        Me.cbx_erledigt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_erledigt.BackColor = System.Drawing.Color.Transparent
        Me.cbx_erledigt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_erledigt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_erledigt.Location = New System.Drawing.Point(502, 326)
        Me.cbx_erledigt.Name = "cbx_erledigt"
        Me.cbx_erledigt.Size = New System.Drawing.Size(84, 24)
        Me.cbx_erledigt.TabIndex = 31
        Me.cbx_erledigt.Text = "ERLEDIGT"
        Me.cbx_erledigt.UseVisualStyleBackColor = False
        '
        'cbx_erinnern
        '
        Me.cbx_erinnern.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_erinnern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_erinnern.Location = New System.Drawing.Point(502, 444)
        Me.cbx_erinnern.Name = "cbx_erinnern"
        Me.cbx_erinnern.Size = New System.Drawing.Size(84, 24)
        Me.cbx_erinnern.TabIndex = 32
        Me.cbx_erinnern.Text = "ERINNERN"
        '
        'cmb_erinnern
        '
        Me.cmb_erinnern.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_erinnern.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_erinnern.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_erinnern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_erinnern.Location = New System.Drawing.Point(500, 470)
        Me.cmb_erinnern.Name = "cmb_erinnern"
        Me.cmb_erinnern.Size = New System.Drawing.Size(84, 22)
        Me.cmb_erinnern.TabIndex = 33
        '
        'gbox_eingabeliste
        '
        Me.gbox_eingabeliste.Controls.Add(Me.btn_EingabelisteKomplett)
        Me.gbox_eingabeliste.Controls.Add(Me.cmb_eintrag)
        Me.gbox_eingabeliste.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbox_eingabeliste.Location = New System.Drawing.Point(8, 344)
        Me.gbox_eingabeliste.Name = "gbox_eingabeliste"
        Me.gbox_eingabeliste.Size = New System.Drawing.Size(248, 44)
        Me.gbox_eingabeliste.TabIndex = 34
        Me.gbox_eingabeliste.TabStop = False
        Me.gbox_eingabeliste.Text = "LISTE"
        '
        'btn_EingabelisteKomplett
        '
        Me.btn_EingabelisteKomplett.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EingabelisteKomplett.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EingabelisteKomplett.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EingabelisteKomplett.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_EingabelisteKomplett.Image = Nothing
        Me.btn_EingabelisteKomplett.Location = New System.Drawing.Point(8, 15)
        Me.btn_EingabelisteKomplett.Name = "btn_EingabelisteKomplett"
        Me.btn_EingabelisteKomplett.Size = New System.Drawing.Size(26, 22)
        Me.btn_EingabelisteKomplett.TabIndex = 30
        Me.btn_EingabelisteKomplett.Text = ">>"
        '
        'cmb_eintrag
        '
        Me.cmb_eintrag.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_eintrag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_eintrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_eintrag.Location = New System.Drawing.Point(44, 16)
        Me.cmb_eintrag.MaxDropDownItems = 10
        Me.cmb_eintrag.Name = "cmb_eintrag"
        Me.cmb_eintrag.Size = New System.Drawing.Size(202, 21)
        Me.cmb_eintrag.TabIndex = 29
        '
        'btn_pat2
        '
        Me.btn_pat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_pat2.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_pat2.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_pat2.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_pat2.Enabled = False
        Me.btn_pat2.Image = Nothing
        Me.btn_pat2.Location = New System.Drawing.Point(498, 152)
        Me.btn_pat2.Name = "btn_pat2"
        Me.btn_pat2.Size = New System.Drawing.Size(84, 22)
        Me.btn_pat2.TabIndex = 35
        Me.btn_pat2.Text = "Pat 2"
        '
        'lbl_PatID_text
        '
        Me.lbl_PatID_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PatID_text.AutoSize = True
        Me.lbl_PatID_text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_PatID_text.Location = New System.Drawing.Point(501, 269)
        Me.lbl_PatID_text.Name = "lbl_PatID_text"
        Me.lbl_PatID_text.Size = New System.Drawing.Size(37, 13)
        Me.lbl_PatID_text.TabIndex = 36
        Me.lbl_PatID_text.Text = "PatID:"
        Me.lbl_PatID_text.Visible = False
        '
        'txt_Patient
        '
        Me.txt_Patient.BackColor = System.Drawing.SystemColors.Control
        Me.txt_Patient.Location = New System.Drawing.Point(15, 208)
        Me.txt_Patient.Name = "txt_Patient"
        Me.txt_Patient.ReadOnly = True
        Me.txt_Patient.Size = New System.Drawing.Size(240, 20)
        Me.txt_Patient.TabIndex = 37
        '
        'btn_30
        '
        Me.btn_30.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_30.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_30.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_30.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_30.Image = Nothing
        Me.btn_30.Location = New System.Drawing.Point(137, 51)
        Me.btn_30.Name = "btn_30"
        Me.btn_30.Size = New System.Drawing.Size(32, 22)
        Me.btn_30.TabIndex = 25
        Me.btn_30.Text = "30"
        '
        'btn_10
        '
        Me.btn_10.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_10.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_10.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_10.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_10.Image = Nothing
        Me.btn_10.Location = New System.Drawing.Point(37, 51)
        Me.btn_10.Name = "btn_10"
        Me.btn_10.Size = New System.Drawing.Size(32, 22)
        Me.btn_10.TabIndex = 23
        Me.btn_10.Text = "10"
        '
        'lbl_dauer
        '
        Me.lbl_dauer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_dauer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dauer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_dauer.Location = New System.Drawing.Point(331, 65)
        Me.lbl_dauer.Name = "lbl_dauer"
        Me.lbl_dauer.Size = New System.Drawing.Size(47, 16)
        Me.lbl_dauer.TabIndex = 27
        Me.lbl_dauer.Text = "Dauer:"
        Me.lbl_dauer.Visible = False
        '
        'dt_datumVon
        '
        Me.dt_datumVon.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.dt_datumVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumVon.CalendarFont = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumVon.Location = New System.Drawing.Point(3, 2)
        Me.dt_datumVon.Name = "dt_datumVon"
        Me.dt_datumVon.Size = New System.Drawing.Size(122, 22)
        Me.dt_datumVon.TabIndex = 5
        '
        'dt_datumBis
        '
        Me.dt_datumBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumBis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumBis.Location = New System.Drawing.Point(3, 26)
        Me.dt_datumBis.Name = "dt_datumBis"
        Me.dt_datumBis.Size = New System.Drawing.Size(122, 22)
        Me.dt_datumBis.TabIndex = 7
        '
        'btn_45
        '
        Me.btn_45.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_45.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_45.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_45.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_45.Image = Nothing
        Me.btn_45.Location = New System.Drawing.Point(172, 51)
        Me.btn_45.Name = "btn_45"
        Me.btn_45.Size = New System.Drawing.Size(32, 22)
        Me.btn_45.TabIndex = 26
        Me.btn_45.Text = "45"
        '
        'btn_15
        '
        Me.btn_15.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_15.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_15.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_15.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_15.Image = Nothing
        Me.btn_15.Location = New System.Drawing.Point(104, 51)
        Me.btn_15.Name = "btn_15"
        Me.btn_15.Size = New System.Drawing.Size(32, 22)
        Me.btn_15.TabIndex = 24
        Me.btn_15.Text = "15"
        '
        'btn_60
        '
        Me.btn_60.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_60.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_60.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_60.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_60.Image = Nothing
        Me.btn_60.Location = New System.Drawing.Point(207, 51)
        Me.btn_60.Name = "btn_60"
        Me.btn_60.Size = New System.Drawing.Size(32, 22)
        Me.btn_60.TabIndex = 28
        Me.btn_60.Text = "60"
        '
        'lbl_Pat_ID
        '
        Me.lbl_Pat_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Pat_ID.AutoSize = True
        Me.lbl_Pat_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Pat_ID.Location = New System.Drawing.Point(532, 269)
        Me.lbl_Pat_ID.Name = "lbl_Pat_ID"
        Me.lbl_Pat_ID.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Pat_ID.TabIndex = 38
        Me.lbl_Pat_ID.Text = "PatID:"
        Me.lbl_Pat_ID.Visible = False
        '
        'txt_KombiTerminText
        '
        Me.txt_KombiTerminText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_KombiTerminText.Location = New System.Drawing.Point(6, 86)
        Me.txt_KombiTerminText.Name = "txt_KombiTerminText"
        Me.txt_KombiTerminText.Size = New System.Drawing.Size(215, 20)
        Me.txt_KombiTerminText.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_KombiTerminText, "Kombinationstermin Zusatztext")
        '
        'num_Len
        '
        Me.num_Len.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Len.Location = New System.Drawing.Point(170, 47)
        Me.num_Len.Name = "num_Len"
        Me.num_Len.Size = New System.Drawing.Size(52, 20)
        Me.num_Len.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.num_Len, "Terminlänge in Minuten")
        Me.num_Len.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'dtPick_StartDatum
        '
        Me.dtPick_StartDatum.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPick_StartDatum.CustomFormat = "dd'.'MM'.'yyyy HH':'mm"
        Me.dtPick_StartDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPick_StartDatum.Location = New System.Drawing.Point(9, 47)
        Me.dtPick_StartDatum.Name = "dtPick_StartDatum"
        Me.dtPick_StartDatum.Size = New System.Drawing.Size(124, 20)
        Me.dtPick_StartDatum.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.dtPick_StartDatum, "Startzeitpunkt des Kominationstermins")
        '
        'cbx_PrivatPatient
        '
        Me.cbx_PrivatPatient.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_PrivatPatient.AutoSize = True
        Me.cbx_PrivatPatient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_PrivatPatient.Location = New System.Drawing.Point(502, 285)
        Me.cbx_PrivatPatient.Name = "cbx_PrivatPatient"
        Me.cbx_PrivatPatient.Size = New System.Drawing.Size(85, 17)
        Me.cbx_PrivatPatient.TabIndex = 39
        Me.cbx_PrivatPatient.Text = "Privatpatient"
        Me.cbx_PrivatPatient.UseVisualStyleBackColor = True
        '
        'fwQMedFile
        '
        Me.fwQMedFile.EnableRaisingEvents = True
        Me.fwQMedFile.Filter = "*.txt"
        Me.fwQMedFile.IncludeSubdirectories = True
        Me.fwQMedFile.NotifyFilter = CType((System.IO.NotifyFilters.LastWrite Or System.IO.NotifyFilters.LastAccess), System.IO.NotifyFilters)
        Me.fwQMedFile.Path = System.Windows.Forms.Application.StartupPath
        Me.fwQMedFile.SynchronizingObject = Me
        '
        'lbl_LastChange
        '
        Me.lbl_LastChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_LastChange.Location = New System.Drawing.Point(503, 399)
        Me.lbl_LastChange.Name = "lbl_LastChange"
        Me.lbl_LastChange.Size = New System.Drawing.Size(84, 16)
        Me.lbl_LastChange.TabIndex = 40
        '
        'btn_KombiTermin
        '
        Me.btn_KombiTermin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_KombiTermin.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_KombiTermin.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_KombiTermin.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_KombiTermin.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_KombiTermin.Image = Nothing
        Me.btn_KombiTermin.Location = New System.Drawing.Point(498, 177)
        Me.btn_KombiTermin.Name = "btn_KombiTermin"
        Me.btn_KombiTermin.Size = New System.Drawing.Size(84, 22)
        Me.btn_KombiTermin.TabIndex = 41
        Me.btn_KombiTermin.Text = "Kombitermin"
        '
        'panel_KombiTermin
        '
        Me.panel_KombiTermin.Controls.Add(Me.flow_KombiTermine)
        Me.panel_KombiTermin.Controls.Add(Me.lbl_CalcualtedKombiTermin)
        Me.panel_KombiTermin.Controls.Add(Me.lv_SelectKombiTermin)
        Me.panel_KombiTermin.Controls.Add(Me.lbl_KombiTermin)
        Me.panel_KombiTermin.Location = New System.Drawing.Point(266, 243)
        Me.panel_KombiTermin.Name = "panel_KombiTermin"
        Me.panel_KombiTermin.Size = New System.Drawing.Size(231, 277)
        Me.panel_KombiTermin.TabIndex = 42
        Me.panel_KombiTermin.Visible = False
        '
        'flow_KombiTermine
        '
        Me.flow_KombiTermine.AutoScroll = True
        Me.flow_KombiTermine.Location = New System.Drawing.Point(3, 203)
        Me.flow_KombiTermine.Name = "flow_KombiTermine"
        Me.flow_KombiTermine.Size = New System.Drawing.Size(225, 67)
        Me.flow_KombiTermine.TabIndex = 3
        '
        'lbl_CalcualtedKombiTermin
        '
        Me.lbl_CalcualtedKombiTermin.AutoSize = True
        Me.lbl_CalcualtedKombiTermin.Location = New System.Drawing.Point(4, 185)
        Me.lbl_CalcualtedKombiTermin.Name = "lbl_CalcualtedKombiTermin"
        Me.lbl_CalcualtedKombiTermin.Size = New System.Drawing.Size(164, 13)
        Me.lbl_CalcualtedKombiTermin.TabIndex = 2
        Me.lbl_CalcualtedKombiTermin.Text = "Errechneter Kombinationsstermin:"
        '
        'lv_SelectKombiTermin
        '
        Me.lv_SelectKombiTermin.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.lv_SelectKombiTermin.Location = New System.Drawing.Point(3, 20)
        Me.lv_SelectKombiTermin.Name = "lv_SelectKombiTermin"
        Me.lv_SelectKombiTermin.Size = New System.Drawing.Size(225, 159)
        Me.lv_SelectKombiTermin.TabIndex = 1
        Me.lv_SelectKombiTermin.TileSize = New System.Drawing.Size(215, 20)
        Me.lv_SelectKombiTermin.UseCompatibleStateImageBehavior = False
        Me.lv_SelectKombiTermin.View = System.Windows.Forms.View.List
        '
        'lbl_KombiTermin
        '
        Me.lbl_KombiTermin.AutoSize = True
        Me.lbl_KombiTermin.Location = New System.Drawing.Point(4, 86)
        Me.lbl_KombiTermin.Name = "lbl_KombiTermin"
        Me.lbl_KombiTermin.Size = New System.Drawing.Size(194, 13)
        Me.lbl_KombiTermin.TabIndex = 0
        Me.lbl_KombiTermin.Text = "Kombinationstermin Vorlage auswählen:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(137, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Min:"
        '
        'grp_KombiTermin
        '
        Me.grp_KombiTermin.Controls.Add(Me.Label5)
        Me.grp_KombiTermin.Controls.Add(Me.Label4)
        Me.grp_KombiTermin.Controls.Add(Me.Label1)
        Me.grp_KombiTermin.Controls.Add(Me.Label3)
        Me.grp_KombiTermin.Controls.Add(Me.num_Std)
        Me.grp_KombiTermin.Controls.Add(Me.num_Min)
        Me.grp_KombiTermin.Controls.Add(Me.dtPick_StartDatum)
        Me.grp_KombiTermin.Controls.Add(Me.txt_KombiTerminText)
        Me.grp_KombiTermin.Controls.Add(Me.num_Len)
        Me.grp_KombiTermin.Controls.Add(Me.Label2)
        Me.grp_KombiTermin.Location = New System.Drawing.Point(266, 124)
        Me.grp_KombiTermin.Name = "grp_KombiTermin"
        Me.grp_KombiTermin.Size = New System.Drawing.Size(228, 112)
        Me.grp_KombiTermin.TabIndex = 47
        Me.grp_KombiTermin.TabStop = False
        Me.grp_KombiTermin.Text = "Kombinationstermin"
        Me.grp_KombiTermin.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Zusatztext"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(198, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Min"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Kombination nach:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(132, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Std"
        '
        'num_Std
        '
        Me.num_Std.Location = New System.Drawing.Point(101, 18)
        Me.num_Std.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.num_Std.Name = "num_Std"
        Me.num_Std.Size = New System.Drawing.Size(32, 20)
        Me.num_Std.TabIndex = 0
        Me.num_Std.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'num_Min
        '
        Me.num_Min.Location = New System.Drawing.Point(158, 18)
        Me.num_Min.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.num_Min.Name = "num_Min"
        Me.num_Min.Size = New System.Drawing.Size(40, 20)
        Me.num_Min.TabIndex = 1
        Me.num_Min.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_OK.Image = Nothing
        Me.btn_OK.Location = New System.Drawing.Point(410, 532)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(84, 23)
        Me.btn_OK.TabIndex = 48
        Me.btn_OK.Text = "OK"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_abbrechen.Image = Nothing
        Me.btn_abbrechen.Location = New System.Drawing.Point(500, 532)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(84, 23)
        Me.btn_abbrechen.TabIndex = 49
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'QButton1
        '
        Me.QButton1.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QButton1.Enabled = False
        Me.QButton1.Image = Nothing
        Me.QButton1.Location = New System.Drawing.Point(147, 65)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(84, 22)
        Me.QButton1.TabIndex = 50
        Me.QButton1.Text = "QButton1"
        Me.QButton1.Visible = False
        '
        'pnl_Einzeldaten
        '
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_12)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_6)
        Me.pnl_Einzeldaten.Controls.Add(Me.cmb_ende)
        Me.pnl_Einzeldaten.Controls.Add(Me.cmb_beginn)
        Me.pnl_Einzeldaten.Controls.Add(Me.dt_datumBis)
        Me.pnl_Einzeldaten.Controls.Add(Me.dt_datumVon)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_30)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_60)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_10)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_45)
        Me.pnl_Einzeldaten.Controls.Add(Me.btn_15)
        Me.pnl_Einzeldaten.Location = New System.Drawing.Point(12, 127)
        Me.pnl_Einzeldaten.Name = "pnl_Einzeldaten"
        Me.pnl_Einzeldaten.Size = New System.Drawing.Size(245, 77)
        Me.pnl_Einzeldaten.TabIndex = 51
        '
        'btn_12
        '
        Me.btn_12.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_12.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_12.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_12.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_12.Image = Nothing
        Me.btn_12.Location = New System.Drawing.Point(70, 51)
        Me.btn_12.Name = "btn_12"
        Me.btn_12.Size = New System.Drawing.Size(32, 22)
        Me.btn_12.TabIndex = 32
        Me.btn_12.Text = "12"
        '
        'btn_6
        '
        Me.btn_6.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_6.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_6.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_6.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_6.Image = Nothing
        Me.btn_6.Location = New System.Drawing.Point(3, 51)
        Me.btn_6.Name = "btn_6"
        Me.btn_6.Size = New System.Drawing.Size(32, 22)
        Me.btn_6.TabIndex = 31
        Me.btn_6.Text = "6"
        '
        'cmb_ende
        '
        Me.cmb_ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmb_ende.CausesValidation = False
        Me.cmb_ende.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ende.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ende.ForeColor = System.Drawing.Color.White
        Me.cmb_ende.Location = New System.Drawing.Point(132, 25)
        Me.cmb_ende.Name = "cmb_ende"
        Me.cmb_ende.Size = New System.Drawing.Size(107, 23)
        Me.cmb_ende.TabIndex = 30
        '
        'cmb_beginn
        '
        Me.cmb_beginn.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmb_beginn.CausesValidation = False
        Me.cmb_beginn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_beginn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_beginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_beginn.ForeColor = System.Drawing.Color.White
        Me.cmb_beginn.Location = New System.Drawing.Point(132, 2)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(107, 23)
        Me.cmb_beginn.TabIndex = 29
        '
        'btn_Serie
        '
        Me.btn_Serie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Serie.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Serie.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Serie.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Serie.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Serie.Image = Nothing
        Me.btn_Serie.Location = New System.Drawing.Point(500, 498)
        Me.btn_Serie.Name = "btn_Serie"
        Me.btn_Serie.Size = New System.Drawing.Size(84, 22)
        Me.btn_Serie.TabIndex = 52
        Me.btn_Serie.Text = "Wiederhol."
        '
        'FormTermin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 567)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.SystemColors.Control, False)
        Me.Controls.Add(Me.btn_Serie)
        Me.Controls.Add(Me.pnl_Einzeldaten)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.QButton1)
        Me.Controls.Add(Me.lbl_dauer)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.grp_KombiTermin)
        Me.Controls.Add(Me.panel_KombiTermin)
        Me.Controls.Add(Me.btn_KombiTermin)
        Me.Controls.Add(Me.cbx_PrivatPatient)
        Me.Controls.Add(Me.lbl_Pat_ID)
        Me.Controls.Add(Me.txt_Patient)
        Me.Controls.Add(Me.lbl_PatID_text)
        Me.Controls.Add(Me.btn_pat2)
        Me.Controls.Add(Me.gbox_eingabeliste)
        Me.Controls.Add(Me.cmb_erinnern)
        Me.Controls.Add(Me.cbx_erinnern)
        Me.Controls.Add(Me.cbx_erledigt)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cbx_tm_kartei)
        Me.Controls.Add(Me.lbl_farbe)
        Me.Controls.Add(Me.gbox_ressourcen)
        Me.Controls.Add(Me.btn_farbe)
        Me.Controls.Add(Me.btn_patient)
        Me.Controls.Add(Me.txt_text)
        Me.Controls.Add(Me.lbl_LastChange)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTermin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Termineingabe"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_ressourcen.ResumeLayout(False)
        Me.gbox_eingabeliste.ResumeLayout(False)
        CType(Me.num_Len, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fwQMedFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_KombiTermin.ResumeLayout(False)
        Me.panel_KombiTermin.PerformLayout()
        Me.grp_KombiTermin.ResumeLayout(False)
        Me.grp_KombiTermin.PerformLayout()
        CType(Me.num_Std, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Min, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_Einzeldaten.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_PatID_text As System.Windows.Forms.Label
    Friend WithEvents txt_Patient As System.Windows.Forms.TextBox
    Friend WithEvents btn_30 As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_10 As Qios.DevSuite.Components.QButton
    Friend WithEvents lbl_dauer As System.Windows.Forms.Label
    Friend WithEvents dt_datumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_datumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_45 As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_15 As Qios.DevSuite.Components.QButton
    Friend WithEvents lbl_Pat_ID As System.Windows.Forms.Label
    Friend WithEvents lv_ressourcen As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_60 As Qios.DevSuite.Components.QButton
    Friend WithEvents Img_Ampel As System.Windows.Forms.ImageList
    Friend WithEvents btn_EingabelisteKomplett As Qios.DevSuite.Components.QButton
    Friend WithEvents cbx_PrivatPatient As System.Windows.Forms.CheckBox
    Friend WithEvents fwQMedFile As System.IO.FileSystemWatcher
    Friend WithEvents lbl_LastChange As System.Windows.Forms.Label
    Friend WithEvents btn_KombiTermin As Qios.DevSuite.Components.QButton
    Friend WithEvents panel_KombiTermin As System.Windows.Forms.Panel
    Friend WithEvents lv_SelectKombiTermin As System.Windows.Forms.ListView
    Friend WithEvents lbl_KombiTermin As System.Windows.Forms.Label
    Friend WithEvents lbl_CalcualtedKombiTermin As System.Windows.Forms.Label
    Friend WithEvents flow_KombiTermine As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grp_KombiTermin As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num_Std As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_Min As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtPick_StartDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_KombiTerminText As System.Windows.Forms.TextBox
    Friend WithEvents num_Len As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_OK As Qios.DevSuite.Components.QButton
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_abbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents pnl_Einzeldaten As System.Windows.Forms.Panel
    Friend WithEvents cmb_ende As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_beginn As System.Windows.Forms.ComboBox
    Friend WithEvents btn_12 As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_6 As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_Serie As Qios.DevSuite.Components.QButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btn_patient As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_farbe As Qios.DevSuite.Components.QButton
    Friend WithEvents gbox_ressourcen As System.Windows.Forms.GroupBox
    Friend WithEvents clst_ressourcen As System.Windows.Forms.CheckedListBox
    Friend WithEvents txt_text As System.Windows.Forms.TextBox
    Friend WithEvents lbl_farbe As System.Windows.Forms.Label
    Friend WithEvents cbx_tm_kartei As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_erledigt As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_erinnern As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_erinnern As Qios.DevSuite.Components.QComboBox
    Friend WithEvents gbox_eingabeliste As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_eintrag As System.Windows.Forms.ComboBox
    Friend WithEvents btn_pat2 As Qios.DevSuite.Components.QButton
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
End Class
