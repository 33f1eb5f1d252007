Partial Class FormGridSettings
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Kann mit dem Windows Form-Designer geändert werden.  
    'Die Verwendung des Code-Editors zum Ändern ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGridSettings))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"test1", "tests1"}, -1)
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.TabControl1 = New Qios.DevSuite.Components.QTabControl
        Me.tp_Allgemein = New Qios.DevSuite.Components.QTabPage
        Me.btn_AlleTermine = New Qios.DevSuite.Components.QButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.btn_OutlookSync = New Qios.DevSuite.Components.QButton
        Me.btn_TerminFont = New Qios.DevSuite.Components.QButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.btn_ImportDB = New Qios.DevSuite.Components.QButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.btn_Reorg = New Qios.DevSuite.Components.QButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.btn_Patientenverwaltung = New Qios.DevSuite.Components.QButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.btn_Druckeinstellungen = New Qios.DevSuite.Components.QButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn_Sucheinstellungen = New Qios.DevSuite.Components.QButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.btn_Termineingabe = New Qios.DevSuite.Components.QButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_Hintergrund_neu = New Qios.DevSuite.Components.QButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_Hintergrund = New Qios.DevSuite.Components.QButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_Patientendaten = New Qios.DevSuite.Components.QButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn_Reihenfolge = New Qios.DevSuite.Components.QButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.btn_Ressourcen = New Qios.DevSuite.Components.QButton
        Me.tp_Kalendereinstellungen = New Qios.DevSuite.Components.QTabPage
        Me.btn_EinstellungenLöschen = New Qios.DevSuite.Components.QButton
        Me.numUpDown_DaysBack = New Qios.DevSuite.Components.QNumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.numUpDwn_MaxSpalten = New Qios.DevSuite.Components.QNumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox_Hinweis = New System.Windows.Forms.GroupBox
        Me.lbl_Beschreibung = New System.Windows.Forms.Label
        Me.GroupBox_Settings = New System.Windows.Forms.GroupBox
        Me.btn_Uhrzeit_AddOn_Font = New Qios.DevSuite.Components.QButton
        Me.cbx_SlowMachine = New System.Windows.Forms.CheckBox
        Me.cbx_GlobaleTerminliste = New System.Windows.Forms.CheckBox
        Me.cbx_Uhrzeit_AddOn = New System.Windows.Forms.CheckBox
        Me.Label_cachedViews = New System.Windows.Forms.Label
        Me.Label_MinuteRefresh = New System.Windows.Forms.Label
        Me.NumUpDown_Cache = New Qios.DevSuite.Components.QNumericUpDown
        Me.NumUpDown_Timer = New Qios.DevSuite.Components.QNumericUpDown
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cbx_Feiertage = New System.Windows.Forms.CheckBox
        Me.cbx_ErledigtAnzeigen = New System.Windows.Forms.CheckBox
        Me.Combo_Terminspalten = New Qios.DevSuite.Components.QComboBox
        Me.Label_AppRows = New System.Windows.Forms.Label
        Me.Combo_RasterInStunde = New Qios.DevSuite.Components.QComboBox
        Me.Label_RasterIStd = New System.Windows.Forms.Label
        Me.cbx_RessAnzeigen = New System.Windows.Forms.CheckBox
        Me.cbx_DatumAnzeigen = New System.Windows.Forms.CheckBox
        Me.Combo_AnzahlUhr = New Qios.DevSuite.Components.QComboBox
        Me.cbx_UhrAnzeigen = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.combo_StartUhr = New Qios.DevSuite.Components.QComboBox
        Me.Label_EndTime = New System.Windows.Forms.Label
        Me.Label_StartTime = New System.Windows.Forms.Label
        Me.combo_EndeUhr = New Qios.DevSuite.Components.QComboBox
        Me.grpbx_GridPreview = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_Style = New System.Windows.Forms.Label
        Me.TrackBar_Style = New System.Windows.Forms.TrackBar
        Me.PicBox_Grid = New System.Windows.Forms.PictureBox
        Me.tp_Feiertage = New Qios.DevSuite.Components.QTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.combo_Feiertagstermin_StartUhr = New Qios.DevSuite.Components.QComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.combo_Feiertagstermin_EndeUhr = New Qios.DevSuite.Components.QComboBox
        Me.ListView_Feiertage = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.cbx_HintergrDeaktivieren = New System.Windows.Forms.CheckBox
        Me.tp_Programm = New Qios.DevSuite.Components.QTabPage
        Me.PropGrid_MySettings = New System.Windows.Forms.PropertyGrid
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Combo_linkerRand = New Qios.DevSuite.Components.QComboBox
        Me.Label_RightBorder = New System.Windows.Forms.Label
        Me.Label_LeftBorder = New System.Windows.Forms.Label
        Me.Combo_rechterRand = New Qios.DevSuite.Components.QComboBox
        Me.btn_Ok = New Qios.DevSuite.Components.QButton
        Me.btn_Abbrechen = New Qios.DevSuite.Components.QButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tp_Allgemein.SuspendLayout()
        Me.tp_Kalendereinstellungen.SuspendLayout()
        Me.GroupBox_Hinweis.SuspendLayout()
        Me.GroupBox_Settings.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpbx_GridPreview.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar_Style, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_Feiertage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tp_Programm.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(762, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "IxnoVan - Anzeigeeinstellungen"
        '
        'TabControl1
        '
        Me.TabControl1.ActiveTabPage = Me.tp_Allgemein
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.ColorScheme.TabControlBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl1.ColorScheme.TabControlBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl1.ColorScheme.TabControlBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl1.Controls.Add(Me.tp_Allgemein)
        Me.TabControl1.Controls.Add(Me.tp_Kalendereinstellungen)
        Me.TabControl1.Controls.Add(Me.tp_Feiertage)
        Me.TabControl1.Controls.Add(Me.tp_Programm)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.Location = New System.Drawing.Point(0, 120)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.PersistGuid = New System.Guid("76d9c65f-e707-41c1-8e1d-bdc73d07232d")
        Me.TabControl1.Size = New System.Drawing.Size(762, 464)
        Me.TabControl1.TabIndex = 0
        '
        'tp_Allgemein
        '
        Me.tp_Allgemein.ButtonOrder = 0
        Me.tp_Allgemein.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Allgemein.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Allgemein.Controls.Add(Me.btn_AlleTermine)
        Me.tp_Allgemein.Controls.Add(Me.Label18)
        Me.tp_Allgemein.Controls.Add(Me.btn_OutlookSync)
        Me.tp_Allgemein.Controls.Add(Me.btn_TerminFont)
        Me.tp_Allgemein.Controls.Add(Me.Label15)
        Me.tp_Allgemein.Controls.Add(Me.Label14)
        Me.tp_Allgemein.Controls.Add(Me.btn_ImportDB)
        Me.tp_Allgemein.Controls.Add(Me.Label13)
        Me.tp_Allgemein.Controls.Add(Me.btn_Reorg)
        Me.tp_Allgemein.Controls.Add(Me.Label12)
        Me.tp_Allgemein.Controls.Add(Me.btn_Patientenverwaltung)
        Me.tp_Allgemein.Controls.Add(Me.Label11)
        Me.tp_Allgemein.Controls.Add(Me.btn_Druckeinstellungen)
        Me.tp_Allgemein.Controls.Add(Me.Label10)
        Me.tp_Allgemein.Controls.Add(Me.btn_Sucheinstellungen)
        Me.tp_Allgemein.Controls.Add(Me.Label9)
        Me.tp_Allgemein.Controls.Add(Me.btn_Termineingabe)
        Me.tp_Allgemein.Controls.Add(Me.Label8)
        Me.tp_Allgemein.Controls.Add(Me.btn_Hintergrund_neu)
        Me.tp_Allgemein.Controls.Add(Me.Label7)
        Me.tp_Allgemein.Controls.Add(Me.btn_Hintergrund)
        Me.tp_Allgemein.Controls.Add(Me.Label6)
        Me.tp_Allgemein.Controls.Add(Me.btn_Patientendaten)
        Me.tp_Allgemein.Controls.Add(Me.Label5)
        Me.tp_Allgemein.Controls.Add(Me.btn_Reihenfolge)
        Me.tp_Allgemein.Controls.Add(Me.Label4)
        Me.tp_Allgemein.Controls.Add(Me.btn_Ressourcen)
        Me.tp_Allgemein.Location = New System.Drawing.Point(0, 30)
        Me.tp_Allgemein.Name = "tp_Allgemein"
        Me.tp_Allgemein.PersistGuid = New System.Guid("5d3f45c8-8054-4ee0-b493-52a1792e93e7")
        Me.tp_Allgemein.Size = New System.Drawing.Size(760, 432)
        Me.tp_Allgemein.Text = "Allgemein"
        '
        'btn_AlleTermine
        '
        Me.btn_AlleTermine.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AlleTermine.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AlleTermine.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AlleTermine.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_AlleTermine.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_AlleTermine.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_AlleTermine.Image = Nothing
        Me.btn_AlleTermine.Location = New System.Drawing.Point(11, 311)
        Me.btn_AlleTermine.Name = "btn_AlleTermine"
        Me.btn_AlleTermine.Size = New System.Drawing.Size(143, 23)
        Me.btn_AlleTermine.TabIndex = 23
        Me.btn_AlleTermine.Text = "Terminliste"
        Me.btn_AlleTermine.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(185, 314)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 16)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Alle Termine anzeigen"
        Me.Label18.Visible = False
        '
        'btn_OutlookSync
        '
        Me.btn_OutlookSync.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OutlookSync.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OutlookSync.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OutlookSync.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OutlookSync.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OutlookSync.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_OutlookSync.Image = Nothing
        Me.btn_OutlookSync.Location = New System.Drawing.Point(11, 282)
        Me.btn_OutlookSync.Name = "btn_OutlookSync"
        Me.btn_OutlookSync.Size = New System.Drawing.Size(143, 23)
        Me.btn_OutlookSync.TabIndex = 21
        Me.btn_OutlookSync.Text = "Outlook Sync."
        '
        'btn_TerminFont
        '
        Me.btn_TerminFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_TerminFont.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminFont.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminFont.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TerminFont.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminFont.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TerminFont.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_TerminFont.Image = Nothing
        Me.btn_TerminFont.Location = New System.Drawing.Point(11, 363)
        Me.btn_TerminFont.Name = "btn_TerminFont"
        Me.btn_TerminFont.Size = New System.Drawing.Size(97, 22)
        Me.btn_TerminFont.TabIndex = 13
        Me.btn_TerminFont.Text = "Termin Schriftart"
        Me.btn_TerminFont.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(185, 285)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(172, 16)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Synchronisation mit Outlook"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(185, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(234, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Importieren einer zweiten Kalender DB"
        '
        'btn_ImportDB
        '
        Me.btn_ImportDB.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ImportDB.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ImportDB.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ImportDB.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ImportDB.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ImportDB.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_ImportDB.Image = Nothing
        Me.btn_ImportDB.Location = New System.Drawing.Point(11, 253)
        Me.btn_ImportDB.Name = "btn_ImportDB"
        Me.btn_ImportDB.Size = New System.Drawing.Size(143, 23)
        Me.btn_ImportDB.TabIndex = 19
        Me.btn_ImportDB.Text = "Import DB"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(185, 227)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(345, 16)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Datenreorganisation für Datenbanken aus Kalender V 1.0"
        '
        'btn_Reorg
        '
        Me.btn_Reorg.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reorg.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reorg.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reorg.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Reorg.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Reorg.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Reorg.Image = Nothing
        Me.btn_Reorg.Location = New System.Drawing.Point(11, 224)
        Me.btn_Reorg.Name = "btn_Reorg"
        Me.btn_Reorg.Size = New System.Drawing.Size(143, 23)
        Me.btn_Reorg.TabIndex = 14
        Me.btn_Reorg.Text = "Reorganisation"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(251, 394)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(279, 16)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Verwalten aller bisher übergebenen Patienten"
        Me.Label12.Visible = False
        '
        'btn_Patientenverwaltung
        '
        Me.btn_Patientenverwaltung.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientenverwaltung.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientenverwaltung.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientenverwaltung.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Patientenverwaltung.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Patientenverwaltung.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Patientenverwaltung.Enabled = False
        Me.btn_Patientenverwaltung.Image = Nothing
        Me.btn_Patientenverwaltung.Location = New System.Drawing.Point(156, 362)
        Me.btn_Patientenverwaltung.Name = "btn_Patientenverwaltung"
        Me.btn_Patientenverwaltung.Size = New System.Drawing.Size(135, 23)
        Me.btn_Patientenverwaltung.TabIndex = 16
        Me.btn_Patientenverwaltung.Text = "Patientenverwaltung"
        Me.btn_Patientenverwaltung.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(185, 198)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(282, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Einstellungen für den Ausdruck der Terminliste"
        '
        'btn_Druckeinstellungen
        '
        Me.btn_Druckeinstellungen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Druckeinstellungen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Druckeinstellungen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Druckeinstellungen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Druckeinstellungen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Druckeinstellungen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Druckeinstellungen.Image = Nothing
        Me.btn_Druckeinstellungen.Location = New System.Drawing.Point(11, 195)
        Me.btn_Druckeinstellungen.Name = "btn_Druckeinstellungen"
        Me.btn_Druckeinstellungen.Size = New System.Drawing.Size(143, 23)
        Me.btn_Druckeinstellungen.TabIndex = 14
        Me.btn_Druckeinstellungen.Text = "Druckeinstellungen"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(185, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Wie soll gesucht werden"
        '
        'btn_Sucheinstellungen
        '
        Me.btn_Sucheinstellungen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Sucheinstellungen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Sucheinstellungen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Sucheinstellungen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Sucheinstellungen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Sucheinstellungen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Sucheinstellungen.Image = Nothing
        Me.btn_Sucheinstellungen.Location = New System.Drawing.Point(11, 166)
        Me.btn_Sucheinstellungen.Name = "btn_Sucheinstellungen"
        Me.btn_Sucheinstellungen.Size = New System.Drawing.Size(143, 23)
        Me.btn_Sucheinstellungen.TabIndex = 12
        Me.btn_Sucheinstellungen.Text = "Sucheinstellungen"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(185, 140)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(264, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Einstellungen für den Termineingabedialog"
        '
        'btn_Termineingabe
        '
        Me.btn_Termineingabe.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Termineingabe.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Termineingabe.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Termineingabe.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Termineingabe.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Termineingabe.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Termineingabe.Image = Nothing
        Me.btn_Termineingabe.Location = New System.Drawing.Point(11, 137)
        Me.btn_Termineingabe.Name = "btn_Termineingabe"
        Me.btn_Termineingabe.Size = New System.Drawing.Size(143, 23)
        Me.btn_Termineingabe.TabIndex = 10
        Me.btn_Termineingabe.Text = "Termineingabe"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(185, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(358, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Kalenderzeiten (Hintergrund) in graphischer Form einstellen"
        '
        'btn_Hintergrund_neu
        '
        Me.btn_Hintergrund_neu.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund_neu.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund_neu.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund_neu.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Hintergrund_neu.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Hintergrund_neu.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Hintergrund_neu.Image = Nothing
        Me.btn_Hintergrund_neu.Location = New System.Drawing.Point(11, 50)
        Me.btn_Hintergrund_neu.Name = "btn_Hintergrund_neu"
        Me.btn_Hintergrund_neu.Size = New System.Drawing.Size(143, 23)
        Me.btn_Hintergrund_neu.TabIndex = 8
        Me.btn_Hintergrund_neu.Text = "Kalenderzeiten (Graphik)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(185, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(312, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Kalenderzeiten (Hintergrund) Experteneinstellungen"
        '
        'btn_Hintergrund
        '
        Me.btn_Hintergrund.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Hintergrund.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Hintergrund.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Hintergrund.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Hintergrund.Image = Nothing
        Me.btn_Hintergrund.Location = New System.Drawing.Point(11, 79)
        Me.btn_Hintergrund.Name = "btn_Hintergrund"
        Me.btn_Hintergrund.Size = New System.Drawing.Size(143, 23)
        Me.btn_Hintergrund.TabIndex = 6
        Me.btn_Hintergrund.Text = "Kalenderzeiten (Liste)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(185, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(246, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Schnittstelle zum Arztinformationssystem"
        '
        'btn_Patientendaten
        '
        Me.btn_Patientendaten.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientendaten.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientendaten.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Patientendaten.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Patientendaten.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Patientendaten.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Patientendaten.Image = Nothing
        Me.btn_Patientendaten.Location = New System.Drawing.Point(11, 108)
        Me.btn_Patientendaten.Name = "btn_Patientendaten"
        Me.btn_Patientendaten.Size = New System.Drawing.Size(143, 23)
        Me.btn_Patientendaten.TabIndex = 4
        Me.btn_Patientendaten.Text = "Patientendaten"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(247, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(315, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Reihenfolge der Ressourcen in der Kalenderansicht"
        Me.Label5.Visible = False
        '
        'btn_Reihenfolge
        '
        Me.btn_Reihenfolge.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reihenfolge.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reihenfolge.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Reihenfolge.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Reihenfolge.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Reihenfolge.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Reihenfolge.Image = Nothing
        Me.btn_Reihenfolge.Location = New System.Drawing.Point(432, 3)
        Me.btn_Reihenfolge.Name = "btn_Reihenfolge"
        Me.btn_Reihenfolge.Size = New System.Drawing.Size(115, 23)
        Me.btn_Reihenfolge.TabIndex = 2
        Me.btn_Reihenfolge.Text = "Reihenfolge"
        Me.btn_Reihenfolge.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(185, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(327, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Ressourcen (Anlegen, Ändern, Löschen, Reihenfolge)"
        '
        'btn_Ressourcen
        '
        Me.btn_Ressourcen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ressourcen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ressourcen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Ressourcen.Image = Nothing
        Me.btn_Ressourcen.Location = New System.Drawing.Point(11, 21)
        Me.btn_Ressourcen.Name = "btn_Ressourcen"
        Me.btn_Ressourcen.Size = New System.Drawing.Size(143, 23)
        Me.btn_Ressourcen.TabIndex = 0
        Me.btn_Ressourcen.Text = "Ressourcen"
        '
        'tp_Kalendereinstellungen
        '
        Me.tp_Kalendereinstellungen.ButtonOrder = 1
        Me.tp_Kalendereinstellungen.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Kalendereinstellungen.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.btn_EinstellungenLöschen)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.numUpDown_DaysBack)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.Label17)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.numUpDwn_MaxSpalten)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.Label16)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.GroupBox_Hinweis)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.GroupBox_Settings)
        Me.tp_Kalendereinstellungen.Controls.Add(Me.grpbx_GridPreview)
        Me.tp_Kalendereinstellungen.Location = New System.Drawing.Point(0, 30)
        Me.tp_Kalendereinstellungen.Name = "tp_Kalendereinstellungen"
        Me.tp_Kalendereinstellungen.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Kalendereinstellungen.PersistGuid = New System.Guid("5d97461a-393d-4355-8152-dcc8e8e889ac")
        Me.tp_Kalendereinstellungen.Size = New System.Drawing.Size(762, 434)
        Me.tp_Kalendereinstellungen.Text = "Kalenderdarstellung"
        '
        'btn_EinstellungenLöschen
        '
        Me.btn_EinstellungenLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_EinstellungenLöschen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_EinstellungenLöschen.Image = Nothing
        Me.btn_EinstellungenLöschen.Location = New System.Drawing.Point(559, 13)
        Me.btn_EinstellungenLöschen.Name = "btn_EinstellungenLöschen"
        Me.btn_EinstellungenLöschen.Size = New System.Drawing.Size(162, 22)
        Me.btn_EinstellungenLöschen.TabIndex = 13
        Me.btn_EinstellungenLöschen.Text = "Standardeinstellungen"
        '
        'numUpDown_DaysBack
        '
        Me.numUpDown_DaysBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numUpDown_DaysBack.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDown_DaysBack.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDown_DaysBack.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDown_DaysBack.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDown_DaysBack.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.numUpDown_DaysBack.FormatString = "###0"
        Me.numUpDown_DaysBack.Location = New System.Drawing.Point(10, 392)
        Me.numUpDown_DaysBack.MaximumValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numUpDown_DaysBack.MinimumValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUpDown_DaysBack.Name = "numUpDown_DaysBack"
        Me.numUpDown_DaysBack.NumericValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numUpDown_DaysBack.Size = New System.Drawing.Size(52, 21)
        Me.numUpDown_DaysBack.TabIndex = 13
        Me.numUpDown_DaysBack.Text = "10"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(348, 394)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(284, 15)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Maximale Anzahl von Spalten in der Kalenderanzeige"
        '
        'numUpDwn_MaxSpalten
        '
        Me.numUpDwn_MaxSpalten.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numUpDwn_MaxSpalten.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDwn_MaxSpalten.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDwn_MaxSpalten.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDwn_MaxSpalten.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.numUpDwn_MaxSpalten.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.numUpDwn_MaxSpalten.FormatString = "###0"
        Me.numUpDwn_MaxSpalten.Location = New System.Drawing.Point(290, 391)
        Me.numUpDwn_MaxSpalten.MaximumValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numUpDwn_MaxSpalten.Name = "numUpDwn_MaxSpalten"
        Me.numUpDwn_MaxSpalten.NumericValue = New Decimal(New Integer() {35, 0, 0, 0})
        Me.numUpDwn_MaxSpalten.Size = New System.Drawing.Size(52, 21)
        Me.numUpDwn_MaxSpalten.TabIndex = 11
        Me.numUpDwn_MaxSpalten.Text = "35"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(68, 394)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(199, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Tage alte Termine Termine anzeigen"
        '
        'GroupBox_Hinweis
        '
        Me.GroupBox_Hinweis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Hinweis.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Hinweis.Controls.Add(Me.lbl_Beschreibung)
        Me.GroupBox_Hinweis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox_Hinweis.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox_Hinweis.Name = "GroupBox_Hinweis"
        Me.GroupBox_Hinweis.Size = New System.Drawing.Size(541, 40)
        Me.GroupBox_Hinweis.TabIndex = 10
        Me.GroupBox_Hinweis.TabStop = False
        Me.GroupBox_Hinweis.Text = "Hinweis"
        '
        'lbl_Beschreibung
        '
        Me.lbl_Beschreibung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Beschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beschreibung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Beschreibung.Location = New System.Drawing.Point(6, 12)
        Me.lbl_Beschreibung.Name = "lbl_Beschreibung"
        Me.lbl_Beschreibung.Size = New System.Drawing.Size(529, 25)
        Me.lbl_Beschreibung.TabIndex = 3
        Me.lbl_Beschreibung.Text = "txt"
        '
        'GroupBox_Settings
        '
        Me.GroupBox_Settings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GroupBox_Settings.Controls.Add(Me.btn_Uhrzeit_AddOn_Font)
        Me.GroupBox_Settings.Controls.Add(Me.cbx_SlowMachine)
        Me.GroupBox_Settings.Controls.Add(Me.cbx_GlobaleTerminliste)
        Me.GroupBox_Settings.Controls.Add(Me.cbx_Uhrzeit_AddOn)
        Me.GroupBox_Settings.Controls.Add(Me.Label_cachedViews)
        Me.GroupBox_Settings.Controls.Add(Me.Label_MinuteRefresh)
        Me.GroupBox_Settings.Controls.Add(Me.NumUpDown_Cache)
        Me.GroupBox_Settings.Controls.Add(Me.NumUpDown_Timer)
        Me.GroupBox_Settings.Controls.Add(Me.GroupBox6)
        Me.GroupBox_Settings.Controls.Add(Me.GroupBox3)
        Me.GroupBox_Settings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox_Settings.Location = New System.Drawing.Point(548, 41)
        Me.GroupBox_Settings.Name = "GroupBox_Settings"
        Me.GroupBox_Settings.Size = New System.Drawing.Size(188, 345)
        Me.GroupBox_Settings.TabIndex = 9
        Me.GroupBox_Settings.TabStop = False
        Me.GroupBox_Settings.Text = "Einstellungen"
        '
        'btn_Uhrzeit_AddOn_Font
        '
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Uhrzeit_AddOn_Font.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Uhrzeit_AddOn_Font.Image = CType(resources.GetObject("btn_Uhrzeit_AddOn_Font.Image"), System.Drawing.Image)
        Me.btn_Uhrzeit_AddOn_Font.Location = New System.Drawing.Point(119, 237)
        Me.btn_Uhrzeit_AddOn_Font.Name = "btn_Uhrzeit_AddOn_Font"
        Me.btn_Uhrzeit_AddOn_Font.Size = New System.Drawing.Size(54, 23)
        Me.btn_Uhrzeit_AddOn_Font.TabIndex = 14
        Me.btn_Uhrzeit_AddOn_Font.Text = "Font"
        '
        'cbx_SlowMachine
        '
        Me.cbx_SlowMachine.AutoSize = True
        Me.cbx_SlowMachine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_SlowMachine.Location = New System.Drawing.Point(11, 278)
        Me.cbx_SlowMachine.Name = "cbx_SlowMachine"
        Me.cbx_SlowMachine.Size = New System.Drawing.Size(108, 19)
        Me.cbx_SlowMachine.TabIndex = 16
        Me.cbx_SlowMachine.Tag = "Bei langsamen Rechnern oder bei Problemen diese Option deaktivieren."
        Me.cbx_SlowMachine.Text = "MultiThreading"
        Me.cbx_SlowMachine.UseVisualStyleBackColor = True
        '
        'cbx_GlobaleTerminliste
        '
        Me.cbx_GlobaleTerminliste.AutoSize = True
        Me.cbx_GlobaleTerminliste.Enabled = False
        Me.cbx_GlobaleTerminliste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_GlobaleTerminliste.Location = New System.Drawing.Point(11, 259)
        Me.cbx_GlobaleTerminliste.Name = "cbx_GlobaleTerminliste"
        Me.cbx_GlobaleTerminliste.Size = New System.Drawing.Size(128, 19)
        Me.cbx_GlobaleTerminliste.TabIndex = 15
        Me.cbx_GlobaleTerminliste.Text = "Globale Terminliste"
        Me.cbx_GlobaleTerminliste.UseVisualStyleBackColor = True
        '
        'cbx_Uhrzeit_AddOn
        '
        Me.cbx_Uhrzeit_AddOn.AutoSize = True
        Me.cbx_Uhrzeit_AddOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Uhrzeit_AddOn.Location = New System.Drawing.Point(11, 241)
        Me.cbx_Uhrzeit_AddOn.Name = "cbx_Uhrzeit_AddOn"
        Me.cbx_Uhrzeit_AddOn.Size = New System.Drawing.Size(104, 19)
        Me.cbx_Uhrzeit_AddOn.TabIndex = 13
        Me.cbx_Uhrzeit_AddOn.Text = "Uhrzeit AddOn"
        Me.cbx_Uhrzeit_AddOn.UseVisualStyleBackColor = True
        '
        'Label_cachedViews
        '
        Me.Label_cachedViews.AutoSize = True
        Me.Label_cachedViews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_cachedViews.Location = New System.Drawing.Point(54, 330)
        Me.Label_cachedViews.Name = "Label_cachedViews"
        Me.Label_cachedViews.Size = New System.Drawing.Size(131, 15)
        Me.Label_cachedViews.TabIndex = 12
        Me.Label_cachedViews.Text = "Gespeicherte Ansichten"
        '
        'Label_MinuteRefresh
        '
        Me.Label_MinuteRefresh.AutoSize = True
        Me.Label_MinuteRefresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_MinuteRefresh.Location = New System.Drawing.Point(54, 303)
        Me.Label_MinuteRefresh.Name = "Label_MinuteRefresh"
        Me.Label_MinuteRefresh.Size = New System.Drawing.Size(101, 15)
        Me.Label_MinuteRefresh.TabIndex = 11
        Me.Label_MinuteRefresh.Text = "x 1 Minute(n) Akt."
        '
        'NumUpDown_Cache
        '
        Me.NumUpDown_Cache.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Cache.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Cache.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Cache.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Cache.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.NumUpDown_Cache.FormatString = "###0"
        Me.NumUpDown_Cache.Location = New System.Drawing.Point(11, 327)
        Me.NumUpDown_Cache.MaximumValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumUpDown_Cache.MinimumValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDown_Cache.Name = "NumUpDown_Cache"
        Me.NumUpDown_Cache.NumericValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDown_Cache.Size = New System.Drawing.Size(43, 21)
        Me.NumUpDown_Cache.TabIndex = 10
        Me.NumUpDown_Cache.Text = "1"
        '
        'NumUpDown_Timer
        '
        Me.NumUpDown_Timer.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Timer.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Timer.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Timer.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.NumUpDown_Timer.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.NumUpDown_Timer.FormatString = "###0"
        Me.NumUpDown_Timer.Location = New System.Drawing.Point(11, 300)
        Me.NumUpDown_Timer.MaximumValue = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumUpDown_Timer.Name = "NumUpDown_Timer"
        Me.NumUpDown_Timer.Size = New System.Drawing.Size(43, 21)
        Me.NumUpDown_Timer.TabIndex = 9
        Me.NumUpDown_Timer.Text = "0"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cbx_Feiertage)
        Me.GroupBox6.Controls.Add(Me.cbx_ErledigtAnzeigen)
        Me.GroupBox6.Controls.Add(Me.Combo_Terminspalten)
        Me.GroupBox6.Controls.Add(Me.Label_AppRows)
        Me.GroupBox6.Controls.Add(Me.Combo_RasterInStunde)
        Me.GroupBox6.Controls.Add(Me.Label_RasterIStd)
        Me.GroupBox6.Controls.Add(Me.cbx_RessAnzeigen)
        Me.GroupBox6.Controls.Add(Me.cbx_DatumAnzeigen)
        Me.GroupBox6.Controls.Add(Me.Combo_AnzahlUhr)
        Me.GroupBox6.Controls.Add(Me.cbx_UhrAnzeigen)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(174, 155)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        '
        'cbx_Feiertage
        '
        Me.cbx_Feiertage.AutoSize = True
        Me.cbx_Feiertage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Feiertage.Location = New System.Drawing.Point(3, 85)
        Me.cbx_Feiertage.Name = "cbx_Feiertage"
        Me.cbx_Feiertage.Size = New System.Drawing.Size(124, 19)
        Me.cbx_Feiertage.TabIndex = 13
        Me.cbx_Feiertage.Text = "Feiertage anzeigen"
        Me.cbx_Feiertage.UseVisualStyleBackColor = True
        '
        'cbx_ErledigtAnzeigen
        '
        Me.cbx_ErledigtAnzeigen.AutoSize = True
        Me.cbx_ErledigtAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_ErledigtAnzeigen.Location = New System.Drawing.Point(3, 67)
        Me.cbx_ErledigtAnzeigen.Name = "cbx_ErledigtAnzeigen"
        Me.cbx_ErledigtAnzeigen.Size = New System.Drawing.Size(116, 19)
        Me.cbx_ErledigtAnzeigen.TabIndex = 12
        Me.cbx_ErledigtAnzeigen.Text = "Erledigt anzeigen"
        Me.cbx_ErledigtAnzeigen.UseVisualStyleBackColor = True
        '
        'Combo_Terminspalten
        '
        Me.Combo_Terminspalten.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_Terminspalten.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_Terminspalten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Terminspalten.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.Combo_Terminspalten.Location = New System.Drawing.Point(126, 129)
        Me.Combo_Terminspalten.Name = "Combo_Terminspalten"
        Me.Combo_Terminspalten.Size = New System.Drawing.Size(39, 22)
        Me.Combo_Terminspalten.TabIndex = 11
        '
        'Label_AppRows
        '
        Me.Label_AppRows.AutoSize = True
        Me.Label_AppRows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_AppRows.Location = New System.Drawing.Point(3, 132)
        Me.Label_AppRows.Name = "Label_AppRows"
        Me.Label_AppRows.Size = New System.Drawing.Size(83, 15)
        Me.Label_AppRows.TabIndex = 10
        Me.Label_AppRows.Text = "Terminspalten"
        '
        'Combo_RasterInStunde
        '
        Me.Combo_RasterInStunde.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_RasterInStunde.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_RasterInStunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_RasterInStunde.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "10", "12", "60"})
        Me.Combo_RasterInStunde.Location = New System.Drawing.Point(126, 105)
        Me.Combo_RasterInStunde.Name = "Combo_RasterInStunde"
        Me.Combo_RasterInStunde.Size = New System.Drawing.Size(39, 22)
        Me.Combo_RasterInStunde.TabIndex = 9
        '
        'Label_RasterIStd
        '
        Me.Label_RasterIStd.AutoSize = True
        Me.Label_RasterIStd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_RasterIStd.Location = New System.Drawing.Point(3, 108)
        Me.Label_RasterIStd.Name = "Label_RasterIStd"
        Me.Label_RasterIStd.Size = New System.Drawing.Size(92, 15)
        Me.Label_RasterIStd.TabIndex = 8
        Me.Label_RasterIStd.Text = "Raster in Stunde"
        '
        'cbx_RessAnzeigen
        '
        Me.cbx_RessAnzeigen.AutoSize = True
        Me.cbx_RessAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_RessAnzeigen.Location = New System.Drawing.Point(3, 49)
        Me.cbx_RessAnzeigen.Name = "cbx_RessAnzeigen"
        Me.cbx_RessAnzeigen.Size = New System.Drawing.Size(129, 19)
        Me.cbx_RessAnzeigen.TabIndex = 7
        Me.cbx_RessAnzeigen.Text = "Ressource anzeigen"
        Me.cbx_RessAnzeigen.UseVisualStyleBackColor = True
        '
        'cbx_DatumAnzeigen
        '
        Me.cbx_DatumAnzeigen.AutoSize = True
        Me.cbx_DatumAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_DatumAnzeigen.Location = New System.Drawing.Point(3, 31)
        Me.cbx_DatumAnzeigen.Name = "cbx_DatumAnzeigen"
        Me.cbx_DatumAnzeigen.Size = New System.Drawing.Size(112, 19)
        Me.cbx_DatumAnzeigen.TabIndex = 6
        Me.cbx_DatumAnzeigen.Text = "Datum anzeigen"
        Me.cbx_DatumAnzeigen.UseVisualStyleBackColor = True
        '
        'Combo_AnzahlUhr
        '
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_AnzahlUhr.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_AnzahlUhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_AnzahlUhr.Items.AddRange(New Object() {"1", "2", "3", "4", "6"})
        Me.Combo_AnzahlUhr.Location = New System.Drawing.Point(126, 10)
        Me.Combo_AnzahlUhr.Name = "Combo_AnzahlUhr"
        Me.Combo_AnzahlUhr.Size = New System.Drawing.Size(39, 22)
        Me.Combo_AnzahlUhr.TabIndex = 5
        '
        'cbx_UhrAnzeigen
        '
        Me.cbx_UhrAnzeigen.AutoSize = True
        Me.cbx_UhrAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_UhrAnzeigen.Location = New System.Drawing.Point(3, 13)
        Me.cbx_UhrAnzeigen.Name = "cbx_UhrAnzeigen"
        Me.cbx_UhrAnzeigen.Size = New System.Drawing.Size(95, 19)
        Me.cbx_UhrAnzeigen.TabIndex = 0
        Me.cbx_UhrAnzeigen.Text = "Uhr anzeigen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cbx_UhrAnzeigen.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.combo_StartUhr)
        Me.GroupBox3.Controls.Add(Me.Label_EndTime)
        Me.GroupBox3.Controls.Add(Me.Label_StartTime)
        Me.GroupBox3.Controls.Add(Me.combo_EndeUhr)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 55)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'combo_StartUhr
        '
        Me.combo_StartUhr.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_StartUhr.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combo_StartUhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_StartUhr.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22"})
        Me.combo_StartUhr.Location = New System.Drawing.Point(6, 27)
        Me.combo_StartUhr.Name = "combo_StartUhr"
        Me.combo_StartUhr.SelectedIndex = 1
        Me.combo_StartUhr.SelectedItem = "1"
        Me.combo_StartUhr.Size = New System.Drawing.Size(64, 22)
        Me.combo_StartUhr.TabIndex = 3
        Me.combo_StartUhr.Text = "1"
        '
        'Label_EndTime
        '
        Me.Label_EndTime.AutoSize = True
        Me.Label_EndTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_EndTime.Location = New System.Drawing.Point(92, 11)
        Me.Label_EndTime.Name = "Label_EndTime"
        Me.Label_EndTime.Size = New System.Drawing.Size(73, 15)
        Me.Label_EndTime.TabIndex = 5
        Me.Label_EndTime.Text = "Ende Uhrzeit"
        '
        'Label_StartTime
        '
        Me.Label_StartTime.AutoSize = True
        Me.Label_StartTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_StartTime.Location = New System.Drawing.Point(6, 11)
        Me.Label_StartTime.Name = "Label_StartTime"
        Me.Label_StartTime.Size = New System.Drawing.Size(71, 15)
        Me.Label_StartTime.TabIndex = 2
        Me.Label_StartTime.Text = "Start Uhrzeit"
        '
        'combo_EndeUhr
        '
        Me.combo_EndeUhr.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_EndeUhr.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combo_EndeUhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_EndeUhr.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.combo_EndeUhr.Location = New System.Drawing.Point(101, 27)
        Me.combo_EndeUhr.Name = "combo_EndeUhr"
        Me.combo_EndeUhr.SelectedIndex = 22
        Me.combo_EndeUhr.SelectedItem = "23"
        Me.combo_EndeUhr.Size = New System.Drawing.Size(64, 22)
        Me.combo_EndeUhr.TabIndex = 4
        Me.combo_EndeUhr.Text = "23"
        '
        'grpbx_GridPreview
        '
        Me.grpbx_GridPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbx_GridPreview.BackColor = System.Drawing.Color.Transparent
        Me.grpbx_GridPreview.Controls.Add(Me.Panel1)
        Me.grpbx_GridPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_GridPreview.Location = New System.Drawing.Point(1, 41)
        Me.grpbx_GridPreview.Name = "grpbx_GridPreview"
        Me.grpbx_GridPreview.Size = New System.Drawing.Size(541, 345)
        Me.grpbx_GridPreview.TabIndex = 8
        Me.grpbx_GridPreview.TabStop = False
        Me.grpbx_GridPreview.Text = "Vorschau"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.PicBox_Grid)
        Me.Panel1.Location = New System.Drawing.Point(6, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(529, 320)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl_Style)
        Me.GroupBox4.Controls.Add(Me.TrackBar_Style)
        Me.GroupBox4.Location = New System.Drawing.Point(177, 186)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(158, 55)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'lbl_Style
        '
        Me.lbl_Style.AutoSize = True
        Me.lbl_Style.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Style.Location = New System.Drawing.Point(62, 33)
        Me.lbl_Style.Name = "lbl_Style"
        Me.lbl_Style.Size = New System.Drawing.Size(36, 13)
        Me.lbl_Style.TabIndex = 1
        Me.lbl_Style.Text = "Style"
        '
        'TrackBar_Style
        '
        Me.TrackBar_Style.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar_Style.LargeChange = 1
        Me.TrackBar_Style.Location = New System.Drawing.Point(9, 7)
        Me.TrackBar_Style.Margin = New System.Windows.Forms.Padding(0)
        Me.TrackBar_Style.Maximum = 4
        Me.TrackBar_Style.Name = "TrackBar_Style"
        Me.TrackBar_Style.Size = New System.Drawing.Size(143, 45)
        Me.TrackBar_Style.TabIndex = 0
        Me.TrackBar_Style.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'PicBox_Grid
        '
        Me.PicBox_Grid.Location = New System.Drawing.Point(15, 16)
        Me.PicBox_Grid.Name = "PicBox_Grid"
        Me.PicBox_Grid.Size = New System.Drawing.Size(95, 70)
        Me.PicBox_Grid.TabIndex = 0
        Me.PicBox_Grid.TabStop = False
        '
        'tp_Feiertage
        '
        Me.tp_Feiertage.ButtonOrder = 2
        Me.tp_Feiertage.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Feiertage.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Feiertage.Controls.Add(Me.GroupBox1)
        Me.tp_Feiertage.Controls.Add(Me.ListView_Feiertage)
        Me.tp_Feiertage.Controls.Add(Me.cbx_HintergrDeaktivieren)
        Me.tp_Feiertage.Location = New System.Drawing.Point(0, 30)
        Me.tp_Feiertage.Name = "tp_Feiertage"
        Me.tp_Feiertage.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Feiertage.PersistGuid = New System.Guid("b1b0ba87-677c-4589-872a-81a540993003")
        Me.tp_Feiertage.Size = New System.Drawing.Size(762, 434)
        Me.tp_Feiertage.Text = "Feiertage auswählen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.combo_Feiertagstermin_StartUhr)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.combo_Feiertagstermin_EndeUhr)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(508, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 109)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Feiertagstermin"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(201, 30)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Zu welcher Uhrzeit soll der Feiertags-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "termin angezeigt werden?"
        '
        'combo_Feiertagstermin_StartUhr
        '
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_StartUhr.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combo_Feiertagstermin_StartUhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_Feiertagstermin_StartUhr.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22"})
        Me.combo_Feiertagstermin_StartUhr.Location = New System.Drawing.Point(17, 77)
        Me.combo_Feiertagstermin_StartUhr.Name = "combo_Feiertagstermin_StartUhr"
        Me.combo_Feiertagstermin_StartUhr.SelectedIndex = 1
        Me.combo_Feiertagstermin_StartUhr.SelectedItem = "1"
        Me.combo_Feiertagstermin_StartUhr.Size = New System.Drawing.Size(64, 22)
        Me.combo_Feiertagstermin_StartUhr.TabIndex = 3
        Me.combo_Feiertagstermin_StartUhr.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(115, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Ende Uhrzeit"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(17, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Start Uhrzeit"
        '
        'combo_Feiertagstermin_EndeUhr
        '
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Feiertagstermin_EndeUhr.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combo_Feiertagstermin_EndeUhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_Feiertagstermin_EndeUhr.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.combo_Feiertagstermin_EndeUhr.Location = New System.Drawing.Point(118, 77)
        Me.combo_Feiertagstermin_EndeUhr.Name = "combo_Feiertagstermin_EndeUhr"
        Me.combo_Feiertagstermin_EndeUhr.SelectedIndex = 22
        Me.combo_Feiertagstermin_EndeUhr.SelectedItem = "23"
        Me.combo_Feiertagstermin_EndeUhr.Size = New System.Drawing.Size(64, 22)
        Me.combo_Feiertagstermin_EndeUhr.TabIndex = 4
        Me.combo_Feiertagstermin_EndeUhr.Text = "23"
        '
        'ListView_Feiertage
        '
        Me.ListView_Feiertage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Feiertage.CheckBoxes = True
        Me.ListView_Feiertage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView_Feiertage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        ListViewItem2.StateImageIndex = 0
        Me.ListView_Feiertage.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.ListView_Feiertage.Location = New System.Drawing.Point(6, 6)
        Me.ListView_Feiertage.Name = "ListView_Feiertage"
        Me.ListView_Feiertage.Size = New System.Drawing.Size(483, 418)
        Me.ListView_Feiertage.TabIndex = 2
        Me.ListView_Feiertage.UseCompatibleStateImageBehavior = False
        Me.ListView_Feiertage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Feiertag"
        Me.ColumnHeader1.Width = 171
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Datum"
        Me.ColumnHeader2.Width = 74
        '
        'cbx_HintergrDeaktivieren
        '
        Me.cbx_HintergrDeaktivieren.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_HintergrDeaktivieren.AutoSize = True
        Me.cbx_HintergrDeaktivieren.Checked = True
        Me.cbx_HintergrDeaktivieren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_HintergrDeaktivieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_HintergrDeaktivieren.Location = New System.Drawing.Point(508, 159)
        Me.cbx_HintergrDeaktivieren.Name = "cbx_HintergrDeaktivieren"
        Me.cbx_HintergrDeaktivieren.Size = New System.Drawing.Size(232, 19)
        Me.cbx_HintergrDeaktivieren.TabIndex = 1
        Me.cbx_HintergrDeaktivieren.Text = "Hintergrund an Feiertagen deaktivieren"
        Me.cbx_HintergrDeaktivieren.UseVisualStyleBackColor = True
        '
        'tp_Programm
        '
        Me.tp_Programm.ButtonOrder = 3
        Me.tp_Programm.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Programm.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Programm.Controls.Add(Me.PropGrid_MySettings)
        Me.tp_Programm.Location = New System.Drawing.Point(0, 30)
        Me.tp_Programm.Name = "tp_Programm"
        Me.tp_Programm.PersistGuid = New System.Guid("9233376f-f964-49f8-aef2-e7c31fdd2bd5")
        Me.tp_Programm.Size = New System.Drawing.Size(760, 432)
        Me.tp_Programm.Text = "Programm"
        '
        'PropGrid_MySettings
        '
        Me.PropGrid_MySettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropGrid_MySettings.Location = New System.Drawing.Point(22, 19)
        Me.PropGrid_MySettings.Name = "PropGrid_MySettings"
        Me.PropGrid_MySettings.Size = New System.Drawing.Size(567, 392)
        Me.PropGrid_MySettings.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Combo_linkerRand)
        Me.GroupBox5.Controls.Add(Me.Label_RightBorder)
        Me.GroupBox5.Controls.Add(Me.Label_LeftBorder)
        Me.GroupBox5.Controls.Add(Me.Combo_rechterRand)
        Me.GroupBox5.Location = New System.Drawing.Point(137, 574)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(174, 55)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'Combo_linkerRand
        '
        Me.Combo_linkerRand.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_linkerRand.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_linkerRand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_linkerRand.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.Combo_linkerRand.Location = New System.Drawing.Point(6, 27)
        Me.Combo_linkerRand.Name = "Combo_linkerRand"
        Me.Combo_linkerRand.Size = New System.Drawing.Size(64, 22)
        Me.Combo_linkerRand.TabIndex = 3
        '
        'Label_RightBorder
        '
        Me.Label_RightBorder.AutoSize = True
        Me.Label_RightBorder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_RightBorder.Location = New System.Drawing.Point(92, 11)
        Me.Label_RightBorder.Name = "Label_RightBorder"
        Me.Label_RightBorder.Size = New System.Drawing.Size(74, 13)
        Me.Label_RightBorder.TabIndex = 5
        Me.Label_RightBorder.Text = "Rechter Rand"
        '
        'Label_LeftBorder
        '
        Me.Label_LeftBorder.AutoSize = True
        Me.Label_LeftBorder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_LeftBorder.Location = New System.Drawing.Point(6, 11)
        Me.Label_LeftBorder.Name = "Label_LeftBorder"
        Me.Label_LeftBorder.Size = New System.Drawing.Size(65, 13)
        Me.Label_LeftBorder.TabIndex = 2
        Me.Label_LeftBorder.Text = "Linker Rand"
        '
        'Combo_rechterRand
        '
        Me.Combo_rechterRand.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_rechterRand.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_rechterRand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_rechterRand.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.Combo_rechterRand.Location = New System.Drawing.Point(101, 27)
        Me.Combo_rechterRand.Name = "Combo_rechterRand"
        Me.Combo_rechterRand.Size = New System.Drawing.Size(64, 22)
        Me.Combo_rechterRand.TabIndex = 4
        '
        'btn_Ok
        '
        Me.btn_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Ok.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ok.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ok.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ok.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ok.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ok.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Ok.Image = Nothing
        Me.btn_Ok.Location = New System.Drawing.Point(550, 592)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(97, 22)
        Me.btn_Ok.TabIndex = 12
        Me.btn_Ok.Text = "Ok"
        '
        'btn_Abbrechen
        '
        Me.btn_Abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Abbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Abbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Abbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Abbrechen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Abbrechen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Abbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Abbrechen.Image = Nothing
        Me.btn_Abbrechen.Location = New System.Drawing.Point(653, 592)
        Me.btn_Abbrechen.Name = "btn_Abbrechen"
        Me.btn_Abbrechen.Size = New System.Drawing.Size(97, 22)
        Me.btn_Abbrechen.TabIndex = 11
        Me.btn_Abbrechen.Text = "Abbrechen"
        '
        'FormGridSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 626)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn_Abbrechen)
        Me.Controls.Add(Me.btn_Ok)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormGridSettings"
        Me.ShowInTaskbar = False
        Me.Text = "IxnoVan - Anzeigeeinstellungen"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tp_Allgemein.ResumeLayout(False)
        Me.tp_Allgemein.PerformLayout()
        Me.tp_Kalendereinstellungen.ResumeLayout(False)
        Me.tp_Kalendereinstellungen.PerformLayout()
        Me.GroupBox_Hinweis.ResumeLayout(False)
        Me.GroupBox_Settings.ResumeLayout(False)
        Me.GroupBox_Settings.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpbx_GridPreview.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar_Style, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_Feiertage.ResumeLayout(False)
        Me.tp_Feiertage.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tp_Programm.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
