Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKalenderV2))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivdatenbankÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminsucheToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Drucken_Terminzettel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_DruckenAktuelleAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckeinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Sprachen = New IxnoVan.ClassSprachMenuV2()
        Me.KalenderMehrfachStartenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusschneidenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinfügenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchnellsucheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.WeiterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZurückToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SymbolleistenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SB1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SB2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStripMenuItem_OptimaleBreite = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripComboBox_Breite = New System.Windows.Forms.ToolStripComboBox()
        Me.TStripMenuItem_BreiteAngeben = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_Breite50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_Breite100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_Breite150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_Breite200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_Breite300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStripMenuItem_OptimaleHoehe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox_Hoehe = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStripMenuItem_KalenderRechtsZeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStripMenuItem_TageNebeneinander = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktualisierenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbmeldenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlteTermineArchivierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenbankReorganisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Benutzerverwaltung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Update_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.EinstellungenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecallSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragezeichenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeueFeaturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KalenderiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickSupportStartenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lizenz_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Info_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RessourcenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReihenfolgeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GruppeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PatientendatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnzeigeeinstellungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HintergrundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HintergrundNeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TermineingabeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SucheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LokaleDatenbankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktualisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktIntervallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErinnernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SprachenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.label_GlobalTerminliste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pb_GlobaleTerminListe = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.SimpleTaskBar_Toolbox = New IxnoVan.SimpleTaskBar()
        Me.btn_Pinboard = New IxnoVan.Text3D()
        Me.btn_Recalls = New IxnoVan.Text3D()
        Me.btn_OutlookSync = New IxnoVan.Text3D()
        Me.txt_SyncStatus = New System.Windows.Forms.TextBox()
        Me.pb_Sync = New System.Windows.Forms.ProgressBar()
        Me.btn_NewRecall = New System.Windows.Forms.Button()
        Me.SimpleTaskBar_Navigation = New IxnoVan.SimpleTaskBar()
        Me.ll_MonthCalendarErweitern = New System.Windows.Forms.LinkLabel()
        Me.SimpleTaskBar_Ressourcen = New IxnoVan.SimpleTaskBar()
        Me.Panel_HideScrollbar = New System.Windows.Forms.Panel()
        Me.ToolStrip_Filter = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip_btn_FilterSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_btn_FilterLoeschen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_btn_expand = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_combo_Ansicht = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStrip_btn_OK = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_btn_cancel = New System.Windows.Forms.ToolStripButton()
        Me.flow_Kalender = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel_Navigation = New System.Windows.Forms.Panel()
        Me.pb_Trenner5 = New System.Windows.Forms.PictureBox()
        Me.pb_Trenner4 = New System.Windows.Forms.PictureBox()
        Me.pb_Trenner3 = New System.Windows.Forms.PictureBox()
        Me.pb_Trenner2 = New System.Windows.Forms.PictureBox()
        Me.pb_Trenner1 = New System.Windows.Forms.PictureBox()
        Me.btn_1 = New IxnoVan.ucFlatButton()
        Me.btn_7 = New IxnoVan.ucFlatButton()
        Me.btn_14 = New IxnoVan.ucFlatButton()
        Me.btn_31 = New IxnoVan.ucFlatButton()
        Me.btn_rechts = New IxnoVan.ucFlatButton()
        Me.btn_heute = New IxnoVan.ucFlatButton()
        Me.btn_links = New IxnoVan.ucFlatButton()
        Me.txt_Nav_DatVonBis = New System.Windows.Forms.Label()
        Me.Panel_Kalender = New System.Windows.Forms.Panel()
        Me.picbox_Wait = New System.Windows.Forms.PictureBox()
        Me.Panel_LineMousePos = New System.Windows.Forms.Panel()
        Me.lbl_Uhrzeit_AddOn = New System.Windows.Forms.Label()
        Me.PicBox_Kalender = New System.Windows.Forms.PictureBox()
        Me.Panel_Ueberschrift = New System.Windows.Forms.Panel()
        Me.PicBox_Ueberschrift = New System.Windows.Forms.PictureBox()
        Me.Panel_Ueb_datum = New System.Windows.Forms.Panel()
        Me.PicBox_Ueb_Datum = New System.Windows.Forms.PictureBox()
        Me.Panel_Uhrzeit = New System.Windows.Forms.Panel()
        Me.Panel_LineMousePos_Uhr = New System.Windows.Forms.Panel()
        Me.picbox_Uhrzeit = New System.Windows.Forms.PictureBox()
        Me.panel_Cockpit = New System.Windows.Forms.Panel()
        Me.lbl_Status = New System.Windows.Forms.Label()
        Me.picBox_onlineSyncInProgress_silent = New System.Windows.Forms.PictureBox()
        Me.picbox_onlineSyncInProgress = New System.Windows.Forms.PictureBox()
        Me.ListView_Ressourcen = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pb_Trenner7 = New System.Windows.Forms.PictureBox()
        Me.pb_Trenner6 = New System.Windows.Forms.PictureBox()
        Me.btn_Cockpit_rechts = New IxnoVan.ucFlatButton()
        Me.btn_Cockpit_heute = New IxnoVan.ucFlatButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btn_Cockpit_links = New IxnoVan.ucFlatButton()
        Me.Btn_NeuerRecall = New System.Windows.Forms.Button()
        Me.btn_RecallSystem = New System.Windows.Forms.Button()
        Me.btn_menueToggle = New System.Windows.Forms.Button()
        Me.btn_anwenden = New Qios.DevSuite.Components.QButton()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.TabCont_Ress = New System.Windows.Forms.TabControl()
        Me.tp_ress = New System.Windows.Forms.TabPage()
        Me.tp_Pat = New System.Windows.Forms.TabPage()
        Me.lv_Pat = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pb_HG_Cockpit = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_1Tag = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_5Tage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_7Tage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_14Tage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_31Tage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDown_Drucken = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TerminsucheToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Terminzettel = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WochenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WochenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonateToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DruckAktuelleAnzeige = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AnzeigeAlsBMPSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Heute = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_zurueck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Weiter = New System.Windows.Forms.ToolStripButton()
        Me.tsbtn_TagFlow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtn_MenueToggle = New System.Windows.Forms.ToolStripButton()
        Me.Panel_bittewarten = New System.Windows.Forms.Panel()
        Me.lbl_Pinboard = New System.Windows.Forms.Label()
        Me.ll_BitteWartenSchliessen = New System.Windows.Forms.LinkLabel()
        Me.Panel_TerminInfo = New System.Windows.Forms.Panel()
        Me.pb_TerminInfo = New System.Windows.Forms.PictureBox()
        Me.TimerAkt = New System.Windows.Forms.Timer(Me.components)
        Me.TimerErinnern = New System.Windows.Forms.Timer(Me.components)
        Me.ContMen_RM_Grid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuerTerminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZuDatumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminlisteDruckenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeklickterTagUndRessourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktuelleRessoureUndDatumsintervallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichtenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.InQMedAufrufenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatientenDerGeklicktenRessourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatientenAllerGewähltenRessourcenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmschaltenErledigtOffenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusschneidenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolgeterminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatientAufrufenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.WochenanzeigeAbAktTagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TageToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SucheNachFreiemTerminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_BackgroundBMP = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip_btn_AddFilter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SmallImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.misc32icons = New System.Windows.Forms.ImageList(Me.components)
        Me.largeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Timer_Uhrzeit_AddOn = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer_ActFlow = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel_HideAll = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_AlleTermineGeladen = New System.Windows.Forms.Timer(Me.components)
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.QRibbonApplicationButton1 = New Qios.DevSuite.Components.Ribbon.QRibbonApplicationButton()
        Me.StartMenue = New IxnoVan.Form_StartMenueWindow()
        Me.QRibbonLaunchBar1 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar()
        Me.mi_Drucken = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_Terminsuche = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_TerminzettelQMED = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel_QMED_1M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel_QMED_3M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel_QMED_6M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel_QMED_12M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Terminzettel_QMED_24M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.QCompositeSeparator1 = New Qios.DevSuite.Components.QCompositeSeparator()
        Me.mi_AnsichtDrucken = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_AnsichtAlsBitmap = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Pinboard = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_WebTermin = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_FitWidth = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_BreiteEinstellen = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_Breite_S = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Breite_M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Breite_L = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Breite_XL = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_FitHeight = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_HoeheEinstellen = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.mi_Hoehe_S = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Hoehe_M = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Hoehe_L = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mi_Hoehe_XL = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.TimerOnlineSync = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SimpleTaskBar_Toolbox.SuspendLayout()
        Me.btn_OutlookSync.SuspendLayout()
        Me.SimpleTaskBar_Navigation.SuspendLayout()
        Me.ToolStrip_Filter.SuspendLayout()
        Me.Panel_Navigation.SuspendLayout()
        CType(Me.pb_Trenner5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Kalender.SuspendLayout()
        CType(Me.picbox_Wait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox_Kalender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Ueberschrift.SuspendLayout()
        CType(Me.PicBox_Ueberschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Ueb_datum.SuspendLayout()
        CType(Me.PicBox_Ueb_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Uhrzeit.SuspendLayout()
        CType(Me.picbox_Uhrzeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_Cockpit.SuspendLayout()
        CType(Me.picBox_onlineSyncInProgress_silent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_onlineSyncInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Trenner6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCont_Ress.SuspendLayout()
        Me.tp_Pat.SuspendLayout()
        CType(Me.pb_HG_Cockpit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel_bittewarten.SuspendLayout()
        Me.Panel_TerminInfo.SuspendLayout()
        CType(Me.pb_TerminInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContMen_RM_Grid.SuspendLayout()
        Me.searchContextMenuStrip.SuspendLayout()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.AnsichtToolStripMenuItem, Me.UserToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.FragezeichenToolStripMenuItem, Me.EinstellungenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(113, 411)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(326, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuÖffnenToolStripMenuItem, Me.ArchivdatenbankÖffnenToolStripMenuItem, Me.ToolStripSeparator19, Me.DruckenToolStripMenuItem, Me.DruckeinstellungenToolStripMenuItem1, Me.ToolStripSeparator17, Me.ToolStripMenuItem_Sprachen, Me.KalenderMehrfachStartenToolStripMenuItem, Me.ToolStripSeparator16, Me.SchließenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuÖffnenToolStripMenuItem
        '
        Me.NeuÖffnenToolStripMenuItem.Image = CType(resources.GetObject("NeuÖffnenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuÖffnenToolStripMenuItem.Name = "NeuÖffnenToolStripMenuItem"
        Me.NeuÖffnenToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.NeuÖffnenToolStripMenuItem.Text = "Datenbank wählen"
        '
        'ArchivdatenbankÖffnenToolStripMenuItem
        '
        Me.ArchivdatenbankÖffnenToolStripMenuItem.Name = "ArchivdatenbankÖffnenToolStripMenuItem"
        Me.ArchivdatenbankÖffnenToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ArchivdatenbankÖffnenToolStripMenuItem.Text = "Archivdatenbank öffnen"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(210, 6)
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminsucheToolStripMenuItem2, Me.MI_Drucken_Terminzettel, Me.MI_DruckenAktuelleAnsicht})
        Me.DruckenToolStripMenuItem.Image = CType(resources.GetObject("DruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'TerminsucheToolStripMenuItem2
        '
        Me.TerminsucheToolStripMenuItem2.Name = "TerminsucheToolStripMenuItem2"
        Me.TerminsucheToolStripMenuItem2.Size = New System.Drawing.Size(173, 22)
        Me.TerminsucheToolStripMenuItem2.Text = "Terminsuche"
        '
        'MI_Drucken_Terminzettel
        '
        Me.MI_Drucken_Terminzettel.Image = CType(resources.GetObject("MI_Drucken_Terminzettel.Image"), System.Drawing.Image)
        Me.MI_Drucken_Terminzettel.Name = "MI_Drucken_Terminzettel"
        Me.MI_Drucken_Terminzettel.Size = New System.Drawing.Size(173, 22)
        Me.MI_Drucken_Terminzettel.Text = "Terminzettel"
        '
        'MI_DruckenAktuelleAnsicht
        '
        Me.MI_DruckenAktuelleAnsicht.Image = CType(resources.GetObject("MI_DruckenAktuelleAnsicht.Image"), System.Drawing.Image)
        Me.MI_DruckenAktuelleAnsicht.Name = "MI_DruckenAktuelleAnsicht"
        Me.MI_DruckenAktuelleAnsicht.Size = New System.Drawing.Size(173, 22)
        Me.MI_DruckenAktuelleAnsicht.Text = "Ansichten drucken"
        '
        'DruckeinstellungenToolStripMenuItem1
        '
        Me.DruckeinstellungenToolStripMenuItem1.Enabled = False
        Me.DruckeinstellungenToolStripMenuItem1.Name = "DruckeinstellungenToolStripMenuItem1"
        Me.DruckeinstellungenToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.DruckeinstellungenToolStripMenuItem1.Text = "Druckeinstellungen"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripMenuItem_Sprachen
        '
        Me.ToolStripMenuItem_Sprachen.Name = "ToolStripMenuItem_Sprachen"
        Me.ToolStripMenuItem_Sprachen.Size = New System.Drawing.Size(213, 22)
        Me.ToolStripMenuItem_Sprachen.Text = "Sprachen"
        '
        'KalenderMehrfachStartenToolStripMenuItem
        '
        Me.KalenderMehrfachStartenToolStripMenuItem.Name = "KalenderMehrfachStartenToolStripMenuItem"
        Me.KalenderMehrfachStartenToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.KalenderMehrfachStartenToolStripMenuItem.Text = "Kalender mehrfach starten"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(210, 6)
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Image = CType(resources.GetObject("SchließenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.SchließenToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SchließenToolStripMenuItem.Text = "Schließen"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AusschneidenToolStripMenuItem, Me.KopierenToolStripMenuItem, Me.EinfügenToolStripMenuItem1, Me.SchnellsucheToolStripMenuItem, Me.ToolStripSeparator2, Me.WeiterToolStripMenuItem, Me.ZurückToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten"
        '
        'AusschneidenToolStripMenuItem
        '
        Me.AusschneidenToolStripMenuItem.Enabled = False
        Me.AusschneidenToolStripMenuItem.Image = CType(resources.GetObject("AusschneidenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AusschneidenToolStripMenuItem.Name = "AusschneidenToolStripMenuItem"
        Me.AusschneidenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.AusschneidenToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.AusschneidenToolStripMenuItem.Text = "Ausschneiden"
        '
        'KopierenToolStripMenuItem
        '
        Me.KopierenToolStripMenuItem.Enabled = False
        Me.KopierenToolStripMenuItem.Image = CType(resources.GetObject("KopierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KopierenToolStripMenuItem.Name = "KopierenToolStripMenuItem"
        Me.KopierenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.KopierenToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.KopierenToolStripMenuItem.Text = "Kopieren"
        '
        'EinfügenToolStripMenuItem1
        '
        Me.EinfügenToolStripMenuItem1.Enabled = False
        Me.EinfügenToolStripMenuItem1.Image = CType(resources.GetObject("EinfügenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EinfügenToolStripMenuItem1.Name = "EinfügenToolStripMenuItem1"
        Me.EinfügenToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.EinfügenToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.EinfügenToolStripMenuItem1.Text = "Einfügen"
        '
        'SchnellsucheToolStripMenuItem
        '
        Me.SchnellsucheToolStripMenuItem.Image = CType(resources.GetObject("SchnellsucheToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SchnellsucheToolStripMenuItem.Name = "SchnellsucheToolStripMenuItem"
        Me.SchnellsucheToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.SchnellsucheToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.SchnellsucheToolStripMenuItem.Text = "Schnellsuche"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(188, 6)
        '
        'WeiterToolStripMenuItem
        '
        Me.WeiterToolStripMenuItem.Image = CType(resources.GetObject("WeiterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WeiterToolStripMenuItem.Name = "WeiterToolStripMenuItem"
        Me.WeiterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.WeiterToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.WeiterToolStripMenuItem.Text = "Weiter >"
        '
        'ZurückToolStripMenuItem
        '
        Me.ZurückToolStripMenuItem.Image = CType(resources.GetObject("ZurückToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZurückToolStripMenuItem.Name = "ZurückToolStripMenuItem"
        Me.ZurückToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.ZurückToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.ZurückToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ZurückToolStripMenuItem.Text = "< Zurück"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SymbolleistenToolStripMenuItem, Me.ToolStripSeparator9, Me.TStripMenuItem_OptimaleBreite, Me.TStripComboBox_Breite, Me.TStripMenuItem_BreiteAngeben, Me.TStripMenuItem_OptimaleHoehe, Me.ToolStripTextBox_Hoehe, Me.ToolStripSeparator1, Me.TStripMenuItem_KalenderRechtsZeigen, Me.ToolStripSeparator3, Me.TStripMenuItem_TageNebeneinander, Me.AnimationToolStripMenuItem, Me.AktualisierenToolStripMenuItem1})
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.AnsichtToolStripMenuItem.Text = "Ansicht"
        '
        'SymbolleistenToolStripMenuItem
        '
        Me.SymbolleistenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SB1ToolStripMenuItem, Me.SB2ToolStripMenuItem})
        Me.SymbolleistenToolStripMenuItem.Name = "SymbolleistenToolStripMenuItem"
        Me.SymbolleistenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.SymbolleistenToolStripMenuItem.Text = "Symbolleisten"
        '
        'SB1ToolStripMenuItem
        '
        Me.SB1ToolStripMenuItem.Checked = True
        Me.SB1ToolStripMenuItem.CheckOnClick = True
        Me.SB1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SB1ToolStripMenuItem.Name = "SB1ToolStripMenuItem"
        Me.SB1ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SB1ToolStripMenuItem.Text = "Navigation"
        '
        'SB2ToolStripMenuItem
        '
        Me.SB2ToolStripMenuItem.CheckOnClick = True
        Me.SB2ToolStripMenuItem.Name = "SB2ToolStripMenuItem"
        Me.SB2ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SB2ToolStripMenuItem.Text = "Filter"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(232, 6)
        '
        'TStripMenuItem_OptimaleBreite
        '
        Me.TStripMenuItem_OptimaleBreite.CheckOnClick = True
        Me.TStripMenuItem_OptimaleBreite.Name = "TStripMenuItem_OptimaleBreite"
        Me.TStripMenuItem_OptimaleBreite.Size = New System.Drawing.Size(235, 22)
        Me.TStripMenuItem_OptimaleBreite.Text = "Optimale Breite"
        '
        'TStripComboBox_Breite
        '
        Me.TStripComboBox_Breite.Items.AddRange(New Object() {"50", "100", "150", "200", "250", "300"})
        Me.TStripComboBox_Breite.Name = "TStripComboBox_Breite"
        Me.TStripComboBox_Breite.Size = New System.Drawing.Size(121, 23)
        Me.TStripComboBox_Breite.Text = "100"
        '
        'TStripMenuItem_BreiteAngeben
        '
        Me.TStripMenuItem_BreiteAngeben.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStripMenuItem_Breite50, Me.TStripMenuItem_Breite100, Me.TStripMenuItem_Breite150, Me.TStripMenuItem_Breite200, Me.TStripMenuItem_Breite300})
        Me.TStripMenuItem_BreiteAngeben.Name = "TStripMenuItem_BreiteAngeben"
        Me.TStripMenuItem_BreiteAngeben.Size = New System.Drawing.Size(235, 22)
        Me.TStripMenuItem_BreiteAngeben.Text = "Breite angeben"
        '
        'TStripMenuItem_Breite50
        '
        Me.TStripMenuItem_Breite50.Name = "TStripMenuItem_Breite50"
        Me.TStripMenuItem_Breite50.Size = New System.Drawing.Size(92, 22)
        Me.TStripMenuItem_Breite50.Text = "50"
        '
        'TStripMenuItem_Breite100
        '
        Me.TStripMenuItem_Breite100.Name = "TStripMenuItem_Breite100"
        Me.TStripMenuItem_Breite100.Size = New System.Drawing.Size(92, 22)
        Me.TStripMenuItem_Breite100.Text = "100"
        '
        'TStripMenuItem_Breite150
        '
        Me.TStripMenuItem_Breite150.Name = "TStripMenuItem_Breite150"
        Me.TStripMenuItem_Breite150.Size = New System.Drawing.Size(92, 22)
        Me.TStripMenuItem_Breite150.Text = "150"
        '
        'TStripMenuItem_Breite200
        '
        Me.TStripMenuItem_Breite200.Name = "TStripMenuItem_Breite200"
        Me.TStripMenuItem_Breite200.Size = New System.Drawing.Size(92, 22)
        Me.TStripMenuItem_Breite200.Text = "200"
        '
        'TStripMenuItem_Breite300
        '
        Me.TStripMenuItem_Breite300.Name = "TStripMenuItem_Breite300"
        Me.TStripMenuItem_Breite300.Size = New System.Drawing.Size(92, 22)
        Me.TStripMenuItem_Breite300.Text = "300"
        '
        'TStripMenuItem_OptimaleHoehe
        '
        Me.TStripMenuItem_OptimaleHoehe.CheckOnClick = True
        Me.TStripMenuItem_OptimaleHoehe.Name = "TStripMenuItem_OptimaleHoehe"
        Me.TStripMenuItem_OptimaleHoehe.Size = New System.Drawing.Size(235, 22)
        Me.TStripMenuItem_OptimaleHoehe.Text = "Optimale Höhe"
        '
        'ToolStripTextBox_Hoehe
        '
        Me.ToolStripTextBox_Hoehe.Items.AddRange(New Object() {"540", "1080", "1620", "2160"})
        Me.ToolStripTextBox_Hoehe.Name = "ToolStripTextBox_Hoehe"
        Me.ToolStripTextBox_Hoehe.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox_Hoehe.Text = "1080"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(232, 6)
        '
        'TStripMenuItem_KalenderRechtsZeigen
        '
        Me.TStripMenuItem_KalenderRechtsZeigen.Checked = True
        Me.TStripMenuItem_KalenderRechtsZeigen.CheckOnClick = True
        Me.TStripMenuItem_KalenderRechtsZeigen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TStripMenuItem_KalenderRechtsZeigen.Name = "TStripMenuItem_KalenderRechtsZeigen"
        Me.TStripMenuItem_KalenderRechtsZeigen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.TStripMenuItem_KalenderRechtsZeigen.Size = New System.Drawing.Size(235, 22)
        Me.TStripMenuItem_KalenderRechtsZeigen.Text = "Kalender rechts zeigen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'TStripMenuItem_TageNebeneinander
        '
        Me.TStripMenuItem_TageNebeneinander.Checked = True
        Me.TStripMenuItem_TageNebeneinander.CheckOnClick = True
        Me.TStripMenuItem_TageNebeneinander.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TStripMenuItem_TageNebeneinander.Name = "TStripMenuItem_TageNebeneinander"
        Me.TStripMenuItem_TageNebeneinander.Size = New System.Drawing.Size(235, 22)
        Me.TStripMenuItem_TageNebeneinander.Text = "Tage nebeneinander"
        '
        'AnimationToolStripMenuItem
        '
        Me.AnimationToolStripMenuItem.CheckOnClick = True
        Me.AnimationToolStripMenuItem.Name = "AnimationToolStripMenuItem"
        Me.AnimationToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AnimationToolStripMenuItem.Text = "Animation"
        '
        'AktualisierenToolStripMenuItem1
        '
        Me.AktualisierenToolStripMenuItem1.Image = CType(resources.GetObject("AktualisierenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AktualisierenToolStripMenuItem1.Name = "AktualisierenToolStripMenuItem1"
        Me.AktualisierenToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.AktualisierenToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.AktualisierenToolStripMenuItem1.Text = "Aktualisieren"
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbmeldenToolStripMenuItem})
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.UserToolStripMenuItem.Text = "Benutzer"
        '
        'AbmeldenToolStripMenuItem
        '
        Me.AbmeldenToolStripMenuItem.Name = "AbmeldenToolStripMenuItem"
        Me.AbmeldenToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.AbmeldenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AbmeldenToolStripMenuItem.Text = "Abmelden"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlteTermineArchivierenToolStripMenuItem, Me.DatenbankReorganisierenToolStripMenuItem, Me.ToolStripMenuItem_Benutzerverwaltung, Me.ToolStripSeparator7, Me.Update_ToolStripMenuItem, Me.ToolStripSeparator13, Me.EinstellungenToolStripMenuItem2, Me.RecallSystemToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'AlteTermineArchivierenToolStripMenuItem
        '
        Me.AlteTermineArchivierenToolStripMenuItem.Name = "AlteTermineArchivierenToolStripMenuItem"
        Me.AlteTermineArchivierenToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AlteTermineArchivierenToolStripMenuItem.Text = "Alte Termine archivieren"
        '
        'DatenbankReorganisierenToolStripMenuItem
        '
        Me.DatenbankReorganisierenToolStripMenuItem.Name = "DatenbankReorganisierenToolStripMenuItem"
        Me.DatenbankReorganisierenToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.DatenbankReorganisierenToolStripMenuItem.Text = "Datenbank reorganisieren"
        '
        'ToolStripMenuItem_Benutzerverwaltung
        '
        Me.ToolStripMenuItem_Benutzerverwaltung.Image = CType(resources.GetObject("ToolStripMenuItem_Benutzerverwaltung.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Benutzerverwaltung.Name = "ToolStripMenuItem_Benutzerverwaltung"
        Me.ToolStripMenuItem_Benutzerverwaltung.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem_Benutzerverwaltung.Text = "Benutzerverwaltung"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(206, 6)
        '
        'Update_ToolStripMenuItem
        '
        Me.Update_ToolStripMenuItem.Name = "Update_ToolStripMenuItem"
        Me.Update_ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.Update_ToolStripMenuItem.Text = "Update"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(206, 6)
        '
        'EinstellungenToolStripMenuItem2
        '
        Me.EinstellungenToolStripMenuItem2.Image = CType(resources.GetObject("EinstellungenToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.EinstellungenToolStripMenuItem2.Name = "EinstellungenToolStripMenuItem2"
        Me.EinstellungenToolStripMenuItem2.Size = New System.Drawing.Size(209, 22)
        Me.EinstellungenToolStripMenuItem2.Text = "Einstellungen"
        '
        'RecallSystemToolStripMenuItem
        '
        Me.RecallSystemToolStripMenuItem.Name = "RecallSystemToolStripMenuItem"
        Me.RecallSystemToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RecallSystemToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.RecallSystemToolStripMenuItem.Text = "RecallNeu"
        '
        'FragezeichenToolStripMenuItem
        '
        Me.FragezeichenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem, Me.NeueFeaturesToolStripMenuItem, Me.KalenderiniToolStripMenuItem, Me.QuickSupportStartenToolStripMenuItem, Me.OnlineUpdateToolStripMenuItem, Me.ToolStripSeparator8, Me.Lizenz_ToolStripMenuItem, Me.ToolStripSeparator14, Me.Info_ToolStripMenuItem})
        Me.FragezeichenToolStripMenuItem.Name = "FragezeichenToolStripMenuItem"
        Me.FragezeichenToolStripMenuItem.Size = New System.Drawing.Size(24, 20)
        Me.FragezeichenToolStripMenuItem.Text = "?"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'NeueFeaturesToolStripMenuItem
        '
        Me.NeueFeaturesToolStripMenuItem.Name = "NeueFeaturesToolStripMenuItem"
        Me.NeueFeaturesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.NeueFeaturesToolStripMenuItem.Text = "Neues in IxnoVan"
        '
        'KalenderiniToolStripMenuItem
        '
        Me.KalenderiniToolStripMenuItem.Name = "KalenderiniToolStripMenuItem"
        Me.KalenderiniToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.KalenderiniToolStripMenuItem.Text = "Kalender.ini"
        '
        'QuickSupportStartenToolStripMenuItem
        '
        Me.QuickSupportStartenToolStripMenuItem.Name = "QuickSupportStartenToolStripMenuItem"
        Me.QuickSupportStartenToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.QuickSupportStartenToolStripMenuItem.Text = "QuickSupport starten"
        '
        'OnlineUpdateToolStripMenuItem
        '
        Me.OnlineUpdateToolStripMenuItem.Name = "OnlineUpdateToolStripMenuItem"
        Me.OnlineUpdateToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.OnlineUpdateToolStripMenuItem.Text = "Online Update"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(183, 6)
        '
        'Lizenz_ToolStripMenuItem
        '
        Me.Lizenz_ToolStripMenuItem.Name = "Lizenz_ToolStripMenuItem"
        Me.Lizenz_ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.Lizenz_ToolStripMenuItem.Text = "Lizenz"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator14.Visible = False
        '
        'Info_ToolStripMenuItem
        '
        Me.Info_ToolStripMenuItem.Name = "Info_ToolStripMenuItem"
        Me.Info_ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.Info_ToolStripMenuItem.Text = "Info"
        Me.Info_ToolStripMenuItem.Visible = False
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RessourcenToolStripMenuItem, Me.ReihenfolgeToolStripMenuItem, Me.GruppeToolStripMenuItem, Me.ToolStripSeparator5, Me.PatientendatenToolStripMenuItem, Me.AnzeigeeinstellungToolStripMenuItem, Me.TermineingabeToolStripMenuItem, Me.SucheToolStripMenuItem, Me.DruckeinstellungenToolStripMenuItem, Me.LokaleDatenbankToolStripMenuItem, Me.AktualisierenToolStripMenuItem, Me.AktIntervallToolStripMenuItem, Me.ErinnernToolStripMenuItem, Me.SprachenToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        Me.EinstellungenToolStripMenuItem.Visible = False
        '
        'RessourcenToolStripMenuItem
        '
        Me.RessourcenToolStripMenuItem.Name = "RessourcenToolStripMenuItem"
        Me.RessourcenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RessourcenToolStripMenuItem.Text = "Ressourcen"
        '
        'ReihenfolgeToolStripMenuItem
        '
        Me.ReihenfolgeToolStripMenuItem.Name = "ReihenfolgeToolStripMenuItem"
        Me.ReihenfolgeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ReihenfolgeToolStripMenuItem.Text = "Reihenfolge"
        '
        'GruppeToolStripMenuItem
        '
        Me.GruppeToolStripMenuItem.Name = "GruppeToolStripMenuItem"
        Me.GruppeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.GruppeToolStripMenuItem.Text = "Gruppe"
        Me.GruppeToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(173, 6)
        '
        'PatientendatenToolStripMenuItem
        '
        Me.PatientendatenToolStripMenuItem.Name = "PatientendatenToolStripMenuItem"
        Me.PatientendatenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.PatientendatenToolStripMenuItem.Text = "Patientendaten"
        '
        'AnzeigeeinstellungToolStripMenuItem
        '
        Me.AnzeigeeinstellungToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HintergrundToolStripMenuItem, Me.HintergrundNeuToolStripMenuItem})
        Me.AnzeigeeinstellungToolStripMenuItem.Name = "AnzeigeeinstellungToolStripMenuItem"
        Me.AnzeigeeinstellungToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AnzeigeeinstellungToolStripMenuItem.Text = "Anzeigeeinstellung"
        '
        'HintergrundToolStripMenuItem
        '
        Me.HintergrundToolStripMenuItem.Name = "HintergrundToolStripMenuItem"
        Me.HintergrundToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.HintergrundToolStripMenuItem.Text = "Hintergrund"
        '
        'HintergrundNeuToolStripMenuItem
        '
        Me.HintergrundNeuToolStripMenuItem.Name = "HintergrundNeuToolStripMenuItem"
        Me.HintergrundNeuToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.HintergrundNeuToolStripMenuItem.Text = "Hintergrund Neu"
        '
        'TermineingabeToolStripMenuItem
        '
        Me.TermineingabeToolStripMenuItem.Name = "TermineingabeToolStripMenuItem"
        Me.TermineingabeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.TermineingabeToolStripMenuItem.Text = "Termineingabe"
        '
        'SucheToolStripMenuItem
        '
        Me.SucheToolStripMenuItem.Name = "SucheToolStripMenuItem"
        Me.SucheToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SucheToolStripMenuItem.Text = "Suche"
        '
        'DruckeinstellungenToolStripMenuItem
        '
        Me.DruckeinstellungenToolStripMenuItem.Name = "DruckeinstellungenToolStripMenuItem"
        Me.DruckeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DruckeinstellungenToolStripMenuItem.Text = "Druckeinstellungen"
        '
        'LokaleDatenbankToolStripMenuItem
        '
        Me.LokaleDatenbankToolStripMenuItem.Name = "LokaleDatenbankToolStripMenuItem"
        Me.LokaleDatenbankToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.LokaleDatenbankToolStripMenuItem.Text = "Lokale Datenbank"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
