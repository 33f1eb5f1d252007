Partial Class Form_WebApp
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Item1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_WebApp))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.tp_Termine = New Qios.DevSuite.Components.QTabPage
        Me.lbox_Status = New System.Windows.Forms.ListBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.cbx_VorherLoeschen = New System.Windows.Forms.CheckBox
        Me.btn_StartOnlineSync = New Qios.DevSuite.Components.QButton
        Me.Label40 = New System.Windows.Forms.Label
        Me.ll_GoToWebSiteWebKal = New System.Windows.Forms.LinkLabel
        Me.txt_Termin_IxnoVanRessID = New Qios.DevSuite.Components.QTextBox
        Me.btn_publish = New Qios.DevSuite.Components.QButton
        Me.btn_DelDay = New Qios.DevSuite.Components.QButton
        Me.cbx_KernzeitBenutzen = New System.Windows.Forms.CheckBox
        Me.txt_Ress = New Qios.DevSuite.Components.QTextBox
        Me.txt_Termin_RessName = New Qios.DevSuite.Components.QTextBox
        Me.lv_Termin_Ress = New System.Windows.Forms.ListView
        Me.txt_Status = New System.Windows.Forms.TextBox
        Me.ll_GoToWebSite = New System.Windows.Forms.LinkLabel
        Me.combo_So_bis = New System.Windows.Forms.ComboBox
        Me.combo_So_von = New System.Windows.Forms.ComboBox
        Me.cbx_So = New System.Windows.Forms.CheckBox
        Me.combo_Sa_bis = New System.Windows.Forms.ComboBox
        Me.combo_Sa_von = New System.Windows.Forms.ComboBox
        Me.cbx_Sa = New System.Windows.Forms.CheckBox
        Me.combo_Fr_bis = New System.Windows.Forms.ComboBox
        Me.combo_Fr_von = New System.Windows.Forms.ComboBox
        Me.cbx_Fr = New System.Windows.Forms.CheckBox
        Me.combo_Do_bis = New System.Windows.Forms.ComboBox
        Me.combo_Do_von = New System.Windows.Forms.ComboBox
        Me.cbx_Do = New System.Windows.Forms.CheckBox
        Me.combo_Mi_bis = New System.Windows.Forms.ComboBox
        Me.combo_Mi_von = New System.Windows.Forms.ComboBox
        Me.cbx_Mi = New System.Windows.Forms.CheckBox
        Me.combo_Di_bis = New System.Windows.Forms.ComboBox
        Me.combo_Di_von = New System.Windows.Forms.ComboBox
        Me.cbx_Di = New System.Windows.Forms.CheckBox
        Me.dtp_bis = New System.Windows.Forms.DateTimePicker
        Me.dtp_von = New System.Windows.Forms.DateTimePicker
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.combo_So_Len = New System.Windows.Forms.ComboBox
        Me.combo_Sa_Len = New System.Windows.Forms.ComboBox
        Me.combo_Fr_Len = New System.Windows.Forms.ComboBox
        Me.combo_Mi_Len = New System.Windows.Forms.ComboBox
        Me.combo_Do_Len = New System.Windows.Forms.ComboBox
        Me.combo_Di_Len = New System.Windows.Forms.ComboBox
        Me.combo_Mo_Len = New System.Windows.Forms.ComboBox
        Me.combo_Mo_bis = New System.Windows.Forms.ComboBox
        Me.combo_Mo_von = New System.Windows.Forms.ComboBox
        Me.cbx_Mo = New System.Windows.Forms.CheckBox
        Me.tp_Kalender = New Qios.DevSuite.Components.QTabPage
        Me.txt_Ress_Info1 = New Qios.DevSuite.Components.QTextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.btn_Info_del = New Qios.DevSuite.Components.QButton
        Me.btn_Info_Add = New Qios.DevSuite.Components.QButton
        Me.btn_Dok_Del = New Qios.DevSuite.Components.QButton
        Me.btn_Dok_Add = New Qios.DevSuite.Components.QButton
        Me.lbox_Informationen = New System.Windows.Forms.ListBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.lbox_Dokumente = New System.Windows.Forms.ListBox
        Me.btn_RessLogo = New Qios.DevSuite.Components.QButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.txt_Ress_Logo = New Qios.DevSuite.Components.QTextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txt_Ress_Art = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txt_Ress_Text = New Qios.DevSuite.Components.QTextBox
        Me.ListView_Ressourcen = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Label28 = New System.Windows.Forms.Label
        Me.txt_Ress_Name = New Qios.DevSuite.Components.QTextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt_Ress_ID = New Qios.DevSuite.Components.QTextBox
        Me.btn_DelRessource = New Qios.DevSuite.Components.QButton
        Me.lv_Ressourcen = New System.Windows.Forms.ListView
        Me.btn_AddRessource = New Qios.DevSuite.Components.QButton
        Me.tp_WebKal = New Qios.DevSuite.Components.QTabPage
        Me.cbx_LoginFirst = New System.Windows.Forms.CheckBox
        Me.cbx_UserReg = New System.Windows.Forms.CheckBox
        Me.btn_SelectLogo = New Qios.DevSuite.Components.QButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt_KtoName = New Qios.DevSuite.Components.QTextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt_KtoBLZ = New Qios.DevSuite.Components.QTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_KtoNr = New Qios.DevSuite.Components.QTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Code = New Qios.DevSuite.Components.QTextBox
        Me.cbx_SMSerinnerung = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbx_EmailErinnerung = New System.Windows.Forms.CheckBox
        Me.txt_URLlogo = New Qios.DevSuite.Components.QTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_TestnachrichtSenden = New Qios.DevSuite.Components.QButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_emailEsrv = New Qios.DevSuite.Components.QTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_emailAsrv = New Qios.DevSuite.Components.QTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_emailPass = New Qios.DevSuite.Components.QTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_emailUser = New Qios.DevSuite.Components.QTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_EmailName = New Qios.DevSuite.Components.QTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_SMStext = New Qios.DevSuite.Components.QTextBox
        Me.txt_EmailRech = New Qios.DevSuite.Components.QTextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtn_PayPal = New System.Windows.Forms.RadioButton
        Me.rbtn_Ueberweisung = New System.Windows.Forms.RadioButton
        Me.rbtn_Abbuchung = New System.Windows.Forms.RadioButton
        Me.txt_URLImpressum = New Qios.DevSuite.Components.QTextBox
        Me.cbx_AbwRg = New System.Windows.Forms.CheckBox
        Me.grpbx_AbwRg = New System.Windows.Forms.GroupBox
        Me.txt_rgName1 = New Qios.DevSuite.Components.QTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_rgName2 = New Qios.DevSuite.Components.QTextBox
        Me.txt_rgStr = New Qios.DevSuite.Components.QTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_rgPLZ = New Qios.DevSuite.Components.QTextBox
        Me.txt_rgOrt = New Qios.DevSuite.Components.QTextBox
        Me.txt_rgName3 = New Qios.DevSuite.Components.QTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Str = New Qios.DevSuite.Components.QTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_Ort = New Qios.DevSuite.Components.QTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_Name3 = New Qios.DevSuite.Components.QTextBox
        Me.txt_PLZ = New Qios.DevSuite.Components.QTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Name2 = New Qios.DevSuite.Components.QTextBox
        Me.txt_Name1 = New Qios.DevSuite.Components.QTextBox
        Me.txt_ID = New Qios.DevSuite.Components.QTextBox
        Me.PicBox_Preisliste = New System.Windows.Forms.PictureBox
        Me.btn_Anmelden = New Qios.DevSuite.Components.QButton
        Me.TabControl = New Qios.DevSuite.Components.QTabControl
        Me.tp_User = New Qios.DevSuite.Components.QTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txt_User_Email = New Qios.DevSuite.Components.QTextBox
        Me.btn_User_Autorisieren = New Qios.DevSuite.Components.QButton
        Me.txt_User_PatID = New Qios.DevSuite.Components.QTextBox
        Me.txt_User_PatDaten = New System.Windows.Forms.TextBox
        Me.btn_QMedPatHolen = New Qios.DevSuite.Components.QButton
        Me.tp_Texte = New Qios.DevSuite.Components.QTabPage
        Me.Flow_Texte = New System.Windows.Forms.FlowLayoutPanel
        Me.cbx_AutoAktualisierung = New System.Windows.Forms.CheckBox
        Me.combo_Termin_Res = New Qios.DevSuite.Components.QComboBox
        Me.lbl_Pat_ID = New System.Windows.Forms.Label
        Me.cbx_tm_kartei = New System.Windows.Forms.CheckBox
        Me.QTextBox1 = New Qios.DevSuite.Components.QTextBox
        Me.btn_pat2 = New Qios.DevSuite.Components.QButton
        Me.QNumericUpDown1 = New Qios.DevSuite.Components.QNumericUpDown
        Me.cmb_beginn = New Qios.DevSuite.Components.QComboBox
        Me.QBalloon1 = New Qios.DevSuite.Components.QBalloon
        Me.btn_Abbrechen = New Qios.DevSuite.Components.QButton
        Me.btn_Uebernehmen = New Qios.DevSuite.Components.QButton
        Me.btn_OK = New Qios.DevSuite.Components.QButton
        Me.btn_Test = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_Termine.SuspendLayout()
        Me.tp_Kalender.SuspendLayout()
        Me.tp_WebKal.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpbx_AbwRg.SuspendLayout()
        CType(Me.PicBox_Preisliste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.tp_User.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tp_Texte.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(956, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "appointments.portal.example"
        '
        'tp_Termine
        '
        Me.tp_Termine.ButtonOrder = 3
        Me.tp_Termine.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Termine.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Termine.Controls.Add(Me.lbox_Status)
        Me.tp_Termine.Controls.Add(Me.Label41)
        Me.tp_Termine.Controls.Add(Me.cbx_VorherLoeschen)
        Me.tp_Termine.Controls.Add(Me.btn_StartOnlineSync)
        Me.tp_Termine.Controls.Add(Me.Label40)
        Me.tp_Termine.Controls.Add(Me.ll_GoToWebSiteWebKal)
        Me.tp_Termine.Controls.Add(Me.txt_Termin_IxnoVanRessID)
        Me.tp_Termine.Controls.Add(Me.btn_publish)
        Me.tp_Termine.Controls.Add(Me.btn_DelDay)
        Me.tp_Termine.Controls.Add(Me.cbx_KernzeitBenutzen)
        Me.tp_Termine.Controls.Add(Me.txt_Ress)
        Me.tp_Termine.Controls.Add(Me.txt_Termin_RessName)
        Me.tp_Termine.Controls.Add(Me.lv_Termin_Ress)
        Me.tp_Termine.Controls.Add(Me.txt_Status)
        Me.tp_Termine.Controls.Add(Me.ll_GoToWebSite)
        Me.tp_Termine.Controls.Add(Me.combo_So_bis)
        Me.tp_Termine.Controls.Add(Me.combo_So_von)
        Me.tp_Termine.Controls.Add(Me.cbx_So)
        Me.tp_Termine.Controls.Add(Me.combo_Sa_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Sa_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Sa)
        Me.tp_Termine.Controls.Add(Me.combo_Fr_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Fr_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Fr)
        Me.tp_Termine.Controls.Add(Me.combo_Do_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Do_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Do)
        Me.tp_Termine.Controls.Add(Me.combo_Mi_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Mi_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Mi)
        Me.tp_Termine.Controls.Add(Me.combo_Di_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Di_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Di)
        Me.tp_Termine.Controls.Add(Me.dtp_bis)
        Me.tp_Termine.Controls.Add(Me.dtp_von)
        Me.tp_Termine.Controls.Add(Me.Label34)
        Me.tp_Termine.Controls.Add(Me.Label35)
        Me.tp_Termine.Controls.Add(Me.Label36)
        Me.tp_Termine.Controls.Add(Me.Label38)
        Me.tp_Termine.Controls.Add(Me.combo_So_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Sa_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Fr_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Mi_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Do_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Di_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Mo_Len)
        Me.tp_Termine.Controls.Add(Me.combo_Mo_bis)
        Me.tp_Termine.Controls.Add(Me.combo_Mo_von)
        Me.tp_Termine.Controls.Add(Me.cbx_Mo)
        Me.tp_Termine.Enabled = False
        Me.tp_Termine.Location = New System.Drawing.Point(0, 30)
        Me.tp_Termine.Name = "tp_Termine"
        Me.tp_Termine.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Termine.PersistGuid = New System.Guid("b1b0ba87-677c-4589-872a-81a540993003")
        Me.tp_Termine.Size = New System.Drawing.Size(956, 386)
        Me.tp_Termine.Text = "Online Termine"
        '
        'lbox_Status
        '
        Me.lbox_Status.FormattingEnabled = True
        Me.lbox_Status.ItemHeight = 15
        Me.lbox_Status.Location = New System.Drawing.Point(711, 79)
        Me.lbox_Status.Name = "lbox_Status"
        Me.lbox_Status.Size = New System.Drawing.Size(232, 229)
        Me.lbox_Status.TabIndex = 101
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(713, 322)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(215, 59)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "Zusätzliche Optionen: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ShowLogo=false " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "backc" & _
            "olor=FF0000"
        '
        'cbx_VorherLoeschen
        '
        Me.cbx_VorherLoeschen.AutoSize = True
        Me.cbx_VorherLoeschen.Checked = True
        Me.cbx_VorherLoeschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_VorherLoeschen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_VorherLoeschen.Location = New System.Drawing.Point(272, 92)
        Me.cbx_VorherLoeschen.Name = "cbx_VorherLoeschen"
        Me.cbx_VorherLoeschen.Size = New System.Drawing.Size(223, 19)
        Me.cbx_VorherLoeschen.TabIndex = 99
        Me.cbx_VorherLoeschen.Text = "Termine dieses Tages  vorher löschen"
        Me.cbx_VorherLoeschen.UseVisualStyleBackColor = True
        '
        'btn_StartOnlineSync
        '
        Me.btn_StartOnlineSync.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartOnlineSync.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartOnlineSync.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartOnlineSync.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartOnlineSync.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartOnlineSync.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StartOnlineSync.Enabled = False
        Me.btn_StartOnlineSync.Image = Nothing
        Me.btn_StartOnlineSync.Location = New System.Drawing.Point(818, 51)
        Me.btn_StartOnlineSync.Name = "btn_StartOnlineSync"
        Me.btn_StartOnlineSync.Size = New System.Drawing.Size(125, 22)
        Me.btn_StartOnlineSync.TabIndex = 98
        Me.btn_StartOnlineSync.Text = "Online Sync Starten"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(287, 348)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(149, 16)
        Me.Label40.TabIndex = 97
        Me.Label40.Text = "IxnoVan Ressource:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label40.Visible = False
        '
        'll_GoToWebSiteWebKal
        '
        Me.ll_GoToWebSiteWebKal.AutoSize = True
        Me.ll_GoToWebSiteWebKal.Location = New System.Drawing.Point(192, 356)
        Me.ll_GoToWebSiteWebKal.Name = "ll_GoToWebSiteWebKal"
        Me.ll_GoToWebSiteWebKal.Size = New System.Drawing.Size(84, 15)
        Me.ll_GoToWebSiteWebKal.TabIndex = 95
        Me.ll_GoToWebSiteWebKal.TabStop = True
        Me.ll_GoToWebSiteWebKal.Text = "Go To Website"
        '
        'txt_Termin_IxnoVanRessID
        '
        Me.txt_Termin_IxnoVanRessID.Enabled = False
        Me.txt_Termin_IxnoVanRessID.Location = New System.Drawing.Point(442, 346)
        Me.txt_Termin_IxnoVanRessID.Name = "txt_Termin_IxnoVanRessID"
        Me.txt_Termin_IxnoVanRessID.Size = New System.Drawing.Size(42, 21)
        Me.txt_Termin_IxnoVanRessID.TabIndex = 96
        Me.txt_Termin_IxnoVanRessID.Visible = False
        '
        'btn_publish
        '
        Me.btn_publish.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_publish.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_publish.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_publish.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_publish.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_publish.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_publish.Enabled = False
        Me.btn_publish.Image = Nothing
        Me.btn_publish.Location = New System.Drawing.Point(565, 248)
        Me.btn_publish.Name = "btn_publish"
        Me.btn_publish.Size = New System.Drawing.Size(125, 22)
        Me.btn_publish.TabIndex = 94
        Me.btn_publish.Text = "Veröffentlichen"
        '
        'btn_DelDay
        '
        Me.btn_DelDay.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelDay.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelDay.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelDay.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_DelDay.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_DelDay.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_DelDay.Enabled = False
        Me.btn_DelDay.Image = Nothing
        Me.btn_DelDay.Location = New System.Drawing.Point(434, 248)
        Me.btn_DelDay.Name = "btn_DelDay"
        Me.btn_DelDay.Size = New System.Drawing.Size(125, 22)
        Me.btn_DelDay.TabIndex = 38
        Me.btn_DelDay.Text = "Tag löschen"
        '
        'cbx_KernzeitBenutzen
        '
        Me.cbx_KernzeitBenutzen.AutoSize = True
        Me.cbx_KernzeitBenutzen.Enabled = False
        Me.cbx_KernzeitBenutzen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_KernzeitBenutzen.Location = New System.Drawing.Point(272, 67)
        Me.cbx_KernzeitBenutzen.Name = "cbx_KernzeitBenutzen"
        Me.cbx_KernzeitBenutzen.Size = New System.Drawing.Size(231, 19)
        Me.cbx_KernzeitBenutzen.TabIndex = 79
        Me.cbx_KernzeitBenutzen.Text = "Termine anhand der Kernzeit eintragen"
        Me.cbx_KernzeitBenutzen.UseVisualStyleBackColor = True
        '
        'txt_Ress
        '
        Me.txt_Ress.Enabled = False
        Me.txt_Ress.Location = New System.Drawing.Point(238, 346)
        Me.txt_Ress.Name = "txt_Ress"
        Me.txt_Ress.Size = New System.Drawing.Size(42, 21)
        Me.txt_Ress.TabIndex = 77
        Me.txt_Ress.Visible = False
        '
        'txt_Termin_RessName
        '
        Me.txt_Termin_RessName.Enabled = False
        Me.txt_Termin_RessName.Location = New System.Drawing.Point(13, 346)
        Me.txt_Termin_RessName.Name = "txt_Termin_RessName"
        Me.txt_Termin_RessName.Size = New System.Drawing.Size(219, 21)
        Me.txt_Termin_RessName.TabIndex = 75
        Me.txt_Termin_RessName.Visible = False
        '
        'lv_Termin_Ress
        '
        Me.lv_Termin_Ress.FullRowSelect = True
        Me.lv_Termin_Ress.HideSelection = False
        Me.lv_Termin_Ress.Location = New System.Drawing.Point(11, 15)
        Me.lv_Termin_Ress.Name = "lv_Termin_Ress"
        Me.lv_Termin_Ress.Size = New System.Drawing.Size(162, 318)
        Me.lv_Termin_Ress.TabIndex = 74
        Me.lv_Termin_Ress.UseCompatibleStateImageBehavior = False
        Me.lv_Termin_Ress.View = System.Windows.Forms.View.List
        '
        'txt_Status
        '
        Me.txt_Status.Location = New System.Drawing.Point(266, 285)
        Me.txt_Status.Name = "txt_Status"
        Me.txt_Status.Size = New System.Drawing.Size(424, 23)
        Me.txt_Status.TabIndex = 73
        Me.txt_Status.Text = "Status"
        '
        'll_GoToWebSite
        '
        Me.ll_GoToWebSite.AutoSize = True
        Me.ll_GoToWebSite.Location = New System.Drawing.Point(192, 328)
        Me.ll_GoToWebSite.Name = "ll_GoToWebSite"
        Me.ll_GoToWebSite.Size = New System.Drawing.Size(84, 15)
        Me.ll_GoToWebSite.TabIndex = 72
        Me.ll_GoToWebSite.TabStop = True
        Me.ll_GoToWebSite.Text = "Go To Website"
        '
        'combo_So_bis
        '
        Me.combo_So_bis.FormattingEnabled = True
        Me.combo_So_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_So_bis.Location = New System.Drawing.Point(636, 184)
        Me.combo_So_bis.Name = "combo_So_bis"
        Me.combo_So_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_So_bis.TabIndex = 65
        Me.combo_So_bis.Text = "08:00"
        '
        'combo_So_von
        '
        Me.combo_So_von.FormattingEnabled = True
        Me.combo_So_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_So_von.Location = New System.Drawing.Point(636, 157)
        Me.combo_So_von.Name = "combo_So_von"
        Me.combo_So_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_So_von.TabIndex = 66
        Me.combo_So_von.Text = "08:00"
        '
        'cbx_So
        '
        Me.cbx_So.AutoSize = True
        Me.cbx_So.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_So.Location = New System.Drawing.Point(642, 134)
        Me.cbx_So.Name = "cbx_So"
        Me.cbx_So.Size = New System.Drawing.Size(39, 19)
        Me.cbx_So.TabIndex = 64
        Me.cbx_So.Text = "So"
        Me.cbx_So.UseVisualStyleBackColor = True
        '
        'combo_Sa_bis
        '
        Me.combo_Sa_bis.FormattingEnabled = True
        Me.combo_Sa_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Sa_bis.Location = New System.Drawing.Point(576, 184)
        Me.combo_Sa_bis.Name = "combo_Sa_bis"
        Me.combo_Sa_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Sa_bis.TabIndex = 62
        Me.combo_Sa_bis.Text = "08:00"
        '
        'combo_Sa_von
        '
        Me.combo_Sa_von.FormattingEnabled = True
        Me.combo_Sa_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Sa_von.Location = New System.Drawing.Point(576, 157)
        Me.combo_Sa_von.Name = "combo_Sa_von"
        Me.combo_Sa_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Sa_von.TabIndex = 63
        Me.combo_Sa_von.Text = "08:00"
        '
        'cbx_Sa
        '
        Me.cbx_Sa.AutoSize = True
        Me.cbx_Sa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Sa.Location = New System.Drawing.Point(582, 134)
        Me.cbx_Sa.Name = "cbx_Sa"
        Me.cbx_Sa.Size = New System.Drawing.Size(38, 19)
        Me.cbx_Sa.TabIndex = 61
        Me.cbx_Sa.Text = "Sa"
        Me.cbx_Sa.UseVisualStyleBackColor = True
        '
        'combo_Fr_bis
        '
        Me.combo_Fr_bis.FormattingEnabled = True
        Me.combo_Fr_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Fr_bis.Location = New System.Drawing.Point(513, 184)
        Me.combo_Fr_bis.Name = "combo_Fr_bis"
        Me.combo_Fr_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Fr_bis.TabIndex = 59
        Me.combo_Fr_bis.Text = "08:00"
        '
        'combo_Fr_von
        '
        Me.combo_Fr_von.FormattingEnabled = True
        Me.combo_Fr_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Fr_von.Location = New System.Drawing.Point(513, 157)
        Me.combo_Fr_von.Name = "combo_Fr_von"
        Me.combo_Fr_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Fr_von.TabIndex = 60
        Me.combo_Fr_von.Text = "08:00"
        '
        'cbx_Fr
        '
        Me.cbx_Fr.AutoSize = True
        Me.cbx_Fr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Fr.Location = New System.Drawing.Point(519, 134)
        Me.cbx_Fr.Name = "cbx_Fr"
        Me.cbx_Fr.Size = New System.Drawing.Size(36, 19)
        Me.cbx_Fr.TabIndex = 58
        Me.cbx_Fr.Text = "Fr"
        Me.cbx_Fr.UseVisualStyleBackColor = True
        '
        'combo_Do_bis
        '
        Me.combo_Do_bis.FormattingEnabled = True
        Me.combo_Do_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Do_bis.Location = New System.Drawing.Point(451, 184)
        Me.combo_Do_bis.Name = "combo_Do_bis"
        Me.combo_Do_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Do_bis.TabIndex = 56
        Me.combo_Do_bis.Text = "08:00"
        '
        'combo_Do_von
        '
        Me.combo_Do_von.FormattingEnabled = True
        Me.combo_Do_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Do_von.Location = New System.Drawing.Point(451, 157)
        Me.combo_Do_von.Name = "combo_Do_von"
        Me.combo_Do_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Do_von.TabIndex = 57
        Me.combo_Do_von.Text = "08:00"
        '
        'cbx_Do
        '
        Me.cbx_Do.AutoSize = True
        Me.cbx_Do.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Do.Location = New System.Drawing.Point(457, 134)
        Me.cbx_Do.Name = "cbx_Do"
        Me.cbx_Do.Size = New System.Drawing.Size(41, 19)
        Me.cbx_Do.TabIndex = 55
        Me.cbx_Do.Text = "Do"
        Me.cbx_Do.UseVisualStyleBackColor = True
        '
        'combo_Mi_bis
        '
        Me.combo_Mi_bis.FormattingEnabled = True
        Me.combo_Mi_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mi_bis.Location = New System.Drawing.Point(391, 184)
        Me.combo_Mi_bis.Name = "combo_Mi_bis"
        Me.combo_Mi_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mi_bis.TabIndex = 53
        Me.combo_Mi_bis.Text = "08:00"
        '
        'combo_Mi_von
        '
        Me.combo_Mi_von.FormattingEnabled = True
        Me.combo_Mi_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mi_von.Location = New System.Drawing.Point(391, 157)
        Me.combo_Mi_von.Name = "combo_Mi_von"
        Me.combo_Mi_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mi_von.TabIndex = 54
        Me.combo_Mi_von.Text = "08:00"
        '
        'cbx_Mi
        '
        Me.cbx_Mi.AutoSize = True
        Me.cbx_Mi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Mi.Location = New System.Drawing.Point(397, 134)
        Me.cbx_Mi.Name = "cbx_Mi"
        Me.cbx_Mi.Size = New System.Drawing.Size(40, 19)
        Me.cbx_Mi.TabIndex = 52
        Me.cbx_Mi.Text = "Mi"
        Me.cbx_Mi.UseVisualStyleBackColor = True
        '
        'combo_Di_bis
        '
        Me.combo_Di_bis.FormattingEnabled = True
        Me.combo_Di_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Di_bis.Location = New System.Drawing.Point(328, 184)
        Me.combo_Di_bis.Name = "combo_Di_bis"
        Me.combo_Di_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Di_bis.TabIndex = 50
        Me.combo_Di_bis.Text = "08:00"
        '
        'combo_Di_von
        '
        Me.combo_Di_von.FormattingEnabled = True
        Me.combo_Di_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Di_von.Location = New System.Drawing.Point(328, 157)
        Me.combo_Di_von.Name = "combo_Di_von"
        Me.combo_Di_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Di_von.TabIndex = 51
        Me.combo_Di_von.Text = "08:00"
        '
        'cbx_Di
        '
        Me.cbx_Di.AutoSize = True
        Me.cbx_Di.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Di.Location = New System.Drawing.Point(334, 134)
        Me.cbx_Di.Name = "cbx_Di"
        Me.cbx_Di.Size = New System.Drawing.Size(37, 19)
        Me.cbx_Di.TabIndex = 49
        Me.cbx_Di.Text = "Di"
        Me.cbx_Di.UseVisualStyleBackColor = True
        '
        'dtp_bis
        '
        Me.dtp_bis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_bis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_bis.Location = New System.Drawing.Point(418, 15)
        Me.dtp_bis.Name = "dtp_bis"
        Me.dtp_bis.Size = New System.Drawing.Size(116, 23)
        Me.dtp_bis.TabIndex = 47
        '
        'dtp_von
        '
        Me.dtp_von.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_von.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_von.Location = New System.Drawing.Point(271, 15)
        Me.dtp_von.Name = "dtp_von"
        Me.dtp_von.Size = New System.Drawing.Size(116, 23)
        Me.dtp_von.TabIndex = 48
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(213, 213)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 15)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Länge:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(213, 171)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(25, 15)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "Bis:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(213, 147)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(31, 15)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "Von:"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(191, 134)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 15)
        Me.Label38.TabIndex = 43
        Me.Label38.Text = "Wochentag"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'combo_So_Len
        '
        Me.combo_So_Len.FormattingEnabled = True
        Me.combo_So_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_So_Len.Location = New System.Drawing.Point(636, 210)
        Me.combo_So_Len.Name = "combo_So_Len"
        Me.combo_So_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_So_Len.TabIndex = 35
        Me.combo_So_Len.Text = "15"
        '
        'combo_Sa_Len
        '
        Me.combo_Sa_Len.FormattingEnabled = True
        Me.combo_Sa_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Sa_Len.Location = New System.Drawing.Point(576, 210)
        Me.combo_Sa_Len.Name = "combo_Sa_Len"
        Me.combo_Sa_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Sa_Len.TabIndex = 36
        Me.combo_Sa_Len.Text = "15"
        '
        'combo_Fr_Len
        '
        Me.combo_Fr_Len.FormattingEnabled = True
        Me.combo_Fr_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Fr_Len.Location = New System.Drawing.Point(513, 210)
        Me.combo_Fr_Len.Name = "combo_Fr_Len"
        Me.combo_Fr_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Fr_Len.TabIndex = 33
        Me.combo_Fr_Len.Text = "15"
        '
        'combo_Mi_Len
        '
        Me.combo_Mi_Len.FormattingEnabled = True
        Me.combo_Mi_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Mi_Len.Location = New System.Drawing.Point(391, 210)
        Me.combo_Mi_Len.Name = "combo_Mi_Len"
        Me.combo_Mi_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mi_Len.TabIndex = 34
        Me.combo_Mi_Len.Text = "15"
        '
        'combo_Do_Len
        '
        Me.combo_Do_Len.FormattingEnabled = True
        Me.combo_Do_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Do_Len.Location = New System.Drawing.Point(451, 210)
        Me.combo_Do_Len.Name = "combo_Do_Len"
        Me.combo_Do_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Do_Len.TabIndex = 37
        Me.combo_Do_Len.Text = "15"
        '
        'combo_Di_Len
        '
        Me.combo_Di_Len.FormattingEnabled = True
        Me.combo_Di_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Di_Len.Location = New System.Drawing.Point(328, 210)
        Me.combo_Di_Len.Name = "combo_Di_Len"
        Me.combo_Di_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Di_Len.TabIndex = 40
        Me.combo_Di_Len.Text = "15"
        '
        'combo_Mo_Len
        '
        Me.combo_Mo_Len.FormattingEnabled = True
        Me.combo_Mo_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Mo_Len.Location = New System.Drawing.Point(266, 210)
        Me.combo_Mo_Len.Name = "combo_Mo_Len"
        Me.combo_Mo_Len.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mo_Len.TabIndex = 41
        Me.combo_Mo_Len.Text = "15"
        '
        'combo_Mo_bis
        '
        Me.combo_Mo_bis.FormattingEnabled = True
        Me.combo_Mo_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mo_bis.Location = New System.Drawing.Point(266, 183)
        Me.combo_Mo_bis.Name = "combo_Mo_bis"
        Me.combo_Mo_bis.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mo_bis.TabIndex = 38
        Me.combo_Mo_bis.Text = "08:00"
        '
        'combo_Mo_von
        '
        Me.combo_Mo_von.FormattingEnabled = True
        Me.combo_Mo_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mo_von.Location = New System.Drawing.Point(266, 156)
        Me.combo_Mo_von.Name = "combo_Mo_von"
        Me.combo_Mo_von.Size = New System.Drawing.Size(54, 23)
        Me.combo_Mo_von.TabIndex = 39
        Me.combo_Mo_von.Text = "08:00"
        '
        'cbx_Mo
        '
        Me.cbx_Mo.AutoSize = True
        Me.cbx_Mo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Mo.Location = New System.Drawing.Point(272, 133)
        Me.cbx_Mo.Name = "cbx_Mo"
        Me.cbx_Mo.Size = New System.Drawing.Size(44, 19)
        Me.cbx_Mo.TabIndex = 32
        Me.cbx_Mo.Text = "Mo"
        Me.cbx_Mo.UseVisualStyleBackColor = True
        '
        'tp_Kalender
        '
        Me.tp_Kalender.ButtonOrder = 2
        Me.tp_Kalender.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Kalender.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_Info1)
        Me.tp_Kalender.Controls.Add(Me.Label42)
        Me.tp_Kalender.Controls.Add(Me.btn_Info_del)
        Me.tp_Kalender.Controls.Add(Me.btn_Info_Add)
        Me.tp_Kalender.Controls.Add(Me.btn_Dok_Del)
        Me.tp_Kalender.Controls.Add(Me.btn_Dok_Add)
        Me.tp_Kalender.Controls.Add(Me.lbox_Informationen)
        Me.tp_Kalender.Controls.Add(Me.Label37)
        Me.tp_Kalender.Controls.Add(Me.lbox_Dokumente)
        Me.tp_Kalender.Controls.Add(Me.btn_RessLogo)
        Me.tp_Kalender.Controls.Add(Me.Label32)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_Logo)
        Me.tp_Kalender.Controls.Add(Me.Label31)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_Art)
        Me.tp_Kalender.Controls.Add(Me.Label33)
        Me.tp_Kalender.Controls.Add(Me.Label30)
        Me.tp_Kalender.Controls.Add(Me.Label29)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_Text)
        Me.tp_Kalender.Controls.Add(Me.ListView_Ressourcen)
        Me.tp_Kalender.Controls.Add(Me.Label28)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_Name)
        Me.tp_Kalender.Controls.Add(Me.Label27)
        Me.tp_Kalender.Controls.Add(Me.txt_Ress_ID)
        Me.tp_Kalender.Controls.Add(Me.btn_DelRessource)
        Me.tp_Kalender.Controls.Add(Me.lv_Ressourcen)
        Me.tp_Kalender.Controls.Add(Me.btn_AddRessource)
        Me.tp_Kalender.Enabled = False
        Me.tp_Kalender.Location = New System.Drawing.Point(0, 30)
        Me.tp_Kalender.Name = "tp_Kalender"
        Me.tp_Kalender.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Kalender.PersistGuid = New System.Guid("5d97461a-393d-4355-8152-dcc8e8e889ac")
        Me.tp_Kalender.Size = New System.Drawing.Size(956, 386)
        Me.tp_Kalender.Text = "Online Kalender"
        '
        'txt_Ress_Info1
        '
        Me.txt_Ress_Info1.Appearance.BorderWidth = 0
        Me.txt_Ress_Info1.Location = New System.Drawing.Point(526, 210)
        Me.txt_Ress_Info1.Multiline = True
        Me.txt_Ress_Info1.Name = "txt_Ress_Info1"
        Me.txt_Ress_Info1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Ress_Info1.Size = New System.Drawing.Size(167, 155)
        Me.txt_Ress_Info1.TabIndex = 118
        Me.txt_Ress_Info1.WordWrap = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(523, 175)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(170, 32)
        Me.Label42.TabIndex = 117
        Me.Label42.Text = "Zusatzinformation für Termin-Email:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btn_Info_del
        '
        Me.btn_Info_del.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_del.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_del.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_del.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Info_del.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Info_del.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Info_del.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_Info_del.Image = Nothing
        Me.btn_Info_del.Location = New System.Drawing.Point(922, 195)
        Me.btn_Info_del.Name = "btn_Info_del"
        Me.btn_Info_del.Size = New System.Drawing.Size(19, 17)
        Me.btn_Info_del.TabIndex = 116
        Me.btn_Info_del.Text = "-"
        '
        'btn_Info_Add
        '
        Me.btn_Info_Add.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_Add.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_Add.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Info_Add.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Info_Add.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Info_Add.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Info_Add.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_Info_Add.Image = Nothing
        Me.btn_Info_Add.Location = New System.Drawing.Point(894, 195)
        Me.btn_Info_Add.Name = "btn_Info_Add"
        Me.btn_Info_Add.Size = New System.Drawing.Size(19, 17)
        Me.btn_Info_Add.TabIndex = 115
        Me.btn_Info_Add.Text = "+"
        '
        'btn_Dok_Del
        '
        Me.btn_Dok_Del.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Del.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Del.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Del.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Dok_Del.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Dok_Del.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Dok_Del.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_Dok_Del.Image = Nothing
        Me.btn_Dok_Del.Location = New System.Drawing.Point(922, 22)
        Me.btn_Dok_Del.Name = "btn_Dok_Del"
        Me.btn_Dok_Del.Size = New System.Drawing.Size(19, 17)
        Me.btn_Dok_Del.TabIndex = 114
        Me.btn_Dok_Del.Text = "-"
        '
        'btn_Dok_Add
        '
        Me.btn_Dok_Add.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Add.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Add.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Dok_Add.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Dok_Add.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Dok_Add.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Dok_Add.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_Dok_Add.Image = Nothing
        Me.btn_Dok_Add.Location = New System.Drawing.Point(894, 22)
        Me.btn_Dok_Add.Name = "btn_Dok_Add"
        Me.btn_Dok_Add.Size = New System.Drawing.Size(19, 17)
        Me.btn_Dok_Add.TabIndex = 113
        Me.btn_Dok_Add.Text = "+"
        '
        'lbox_Informationen
        '
        Me.lbox_Informationen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbox_Informationen.FormattingEnabled = True
        Me.lbox_Informationen.HorizontalScrollbar = True
        Me.lbox_Informationen.ItemHeight = 15
        Me.lbox_Informationen.Location = New System.Drawing.Point(715, 215)
        Me.lbox_Informationen.Name = "lbox_Informationen"
        Me.lbox_Informationen.Size = New System.Drawing.Size(228, 150)
        Me.lbox_Informationen.TabIndex = 112
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(712, 195)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(140, 19)
        Me.Label37.TabIndex = 111
        Me.Label37.Text = "Informationen"
        '
        'lbox_Dokumente
        '
        Me.lbox_Dokumente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbox_Dokumente.FormattingEnabled = True
        Me.lbox_Dokumente.HorizontalScrollbar = True
        Me.lbox_Dokumente.ItemHeight = 15
        Me.lbox_Dokumente.Location = New System.Drawing.Point(715, 42)
        Me.lbox_Dokumente.Name = "lbox_Dokumente"
        Me.lbox_Dokumente.Size = New System.Drawing.Size(228, 150)
        Me.lbox_Dokumente.TabIndex = 110
        '
        'btn_RessLogo
        '
        Me.btn_RessLogo.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RessLogo.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RessLogo.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RessLogo.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_RessLogo.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_RessLogo.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_RessLogo.Image = Nothing
        Me.btn_RessLogo.Location = New System.Drawing.Point(477, 145)
        Me.btn_RessLogo.Name = "btn_RessLogo"
        Me.btn_RessLogo.Size = New System.Drawing.Size(22, 21)
        Me.btn_RessLogo.TabIndex = 109
        Me.btn_RessLogo.Text = "..."
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(212, 147)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 16)
        Me.Label32.TabIndex = 108
        Me.Label32.Text = "Logo:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Ress_Logo
        '
        Me.txt_Ress_Logo.Appearance.BorderWidth = 0
        Me.txt_Ress_Logo.Location = New System.Drawing.Point(280, 145)
        Me.txt_Ress_Logo.Name = "txt_Ress_Logo"
        Me.txt_Ress_Logo.Size = New System.Drawing.Size(191, 21)
        Me.txt_Ress_Logo.TabIndex = 107
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(523, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(137, 17)
        Me.Label31.TabIndex = 70
        Me.Label31.Text = "Untersuchungsarten:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt_Ress_Art
        '
        Me.txt_Ress_Art.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Ress_Art.Location = New System.Drawing.Point(526, 42)
        Me.txt_Ress_Art.Multiline = True
        Me.txt_Ress_Art.Name = "txt_Ress_Art"
        Me.txt_Ress_Art.Size = New System.Drawing.Size(167, 124)
        Me.txt_Ress_Art.TabIndex = 69
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(712, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(140, 19)
        Me.Label33.TabIndex = 68
        Me.Label33.Text = "Dokumente"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(179, 172)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 35)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Zugeordnete Ressource:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(184, 76)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 16)
        Me.Label29.TabIndex = 67
        Me.Label29.Text = "Text:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Ress_Text
        '
        Me.txt_Ress_Text.Appearance.BorderWidth = 0
        Me.txt_Ress_Text.Location = New System.Drawing.Point(280, 74)
        Me.txt_Ress_Text.Multiline = True
        Me.txt_Ress_Text.Name = "txt_Ress_Text"
        Me.txt_Ress_Text.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Ress_Text.Size = New System.Drawing.Size(219, 65)
        Me.txt_Ress_Text.TabIndex = 66
        '
        'ListView_Ressourcen
        '
        Me.ListView_Ressourcen.BackColor = System.Drawing.Color.White
        Me.ListView_Ressourcen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Ressourcen.CheckBoxes = True
        Me.ListView_Ressourcen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView_Ressourcen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        Me.ListView_Ressourcen.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView_Ressourcen.Location = New System.Drawing.Point(280, 172)
        Me.ListView_Ressourcen.Name = "ListView_Ressourcen"
        Me.ListView_Ressourcen.Size = New System.Drawing.Size(219, 193)
        Me.ListView_Ressourcen.TabIndex = 65
        Me.ListView_Ressourcen.UseCompatibleStateImageBehavior = False
        Me.ListView_Ressourcen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ressourcen"
        Me.ColumnHeader1.Width = 177
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(184, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "Name:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Ress_Name
        '
        Me.txt_Ress_Name.Appearance.BorderWidth = 0
        Me.txt_Ress_Name.Location = New System.Drawing.Point(280, 47)
        Me.txt_Ress_Name.Name = "txt_Ress_Name"
        Me.txt_Ress_Name.Size = New System.Drawing.Size(219, 21)
        Me.txt_Ress_Name.TabIndex = 63
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(184, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 16)
        Me.Label27.TabIndex = 62
        Me.Label27.Text = "ID:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Ress_ID
        '
        Me.txt_Ress_ID.Appearance.BorderWidth = 0
        Me.txt_Ress_ID.Enabled = False
        Me.txt_Ress_ID.Location = New System.Drawing.Point(280, 20)
        Me.txt_Ress_ID.Name = "txt_Ress_ID"
        Me.txt_Ress_ID.Size = New System.Drawing.Size(97, 21)
        Me.txt_Ress_ID.TabIndex = 61
        Me.txt_Ress_ID.Text = "-1"
        '
        'btn_DelRessource
        '
        Me.btn_DelRessource.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelRessource.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelRessource.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_DelRessource.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_DelRessource.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_DelRessource.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_DelRessource.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_DelRessource.Image = Nothing
        Me.btn_DelRessource.Location = New System.Drawing.Point(150, 343)
        Me.btn_DelRessource.Name = "btn_DelRessource"
        Me.btn_DelRessource.Size = New System.Drawing.Size(24, 22)
        Me.btn_DelRessource.TabIndex = 60
        Me.btn_DelRessource.Text = "-"
        '
        'lv_Ressourcen
        '
        Me.lv_Ressourcen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lv_Ressourcen.FullRowSelect = True
        Me.lv_Ressourcen.HideSelection = False
        Me.lv_Ressourcen.Location = New System.Drawing.Point(11, 19)
        Me.lv_Ressourcen.Name = "lv_Ressourcen"
        Me.lv_Ressourcen.Size = New System.Drawing.Size(162, 318)
        Me.lv_Ressourcen.TabIndex = 59
        Me.lv_Ressourcen.UseCompatibleStateImageBehavior = False
        Me.lv_Ressourcen.View = System.Windows.Forms.View.List
        '
        'btn_AddRessource
        '
        Me.btn_AddRessource.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AddRessource.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AddRessource.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_AddRessource.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_AddRessource.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_AddRessource.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_AddRessource.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btn_AddRessource.Image = Nothing
        Me.btn_AddRessource.Location = New System.Drawing.Point(120, 343)
        Me.btn_AddRessource.Name = "btn_AddRessource"
        Me.btn_AddRessource.Size = New System.Drawing.Size(24, 22)
        Me.btn_AddRessource.TabIndex = 57
        Me.btn_AddRessource.Text = "+"
        '
        'tp_WebKal
        '
        Me.tp_WebKal.ButtonOrder = 0
        Me.tp_WebKal.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_WebKal.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_WebKal.Controls.Add(Me.cbx_LoginFirst)
        Me.tp_WebKal.Controls.Add(Me.cbx_UserReg)
        Me.tp_WebKal.Controls.Add(Me.btn_SelectLogo)
        Me.tp_WebKal.Controls.Add(Me.GroupBox4)
        Me.tp_WebKal.Controls.Add(Me.Label24)
        Me.tp_WebKal.Controls.Add(Me.Label5)
        Me.tp_WebKal.Controls.Add(Me.txt_Code)
        Me.tp_WebKal.Controls.Add(Me.cbx_SMSerinnerung)
        Me.tp_WebKal.Controls.Add(Me.Label16)
        Me.tp_WebKal.Controls.Add(Me.cbx_EmailErinnerung)
        Me.tp_WebKal.Controls.Add(Me.txt_URLlogo)
        Me.tp_WebKal.Controls.Add(Me.GroupBox3)
        Me.tp_WebKal.Controls.Add(Me.Label14)
        Me.tp_WebKal.Controls.Add(Me.Label23)
        Me.tp_WebKal.Controls.Add(Me.Label15)
        Me.tp_WebKal.Controls.Add(Me.txt_SMStext)
        Me.tp_WebKal.Controls.Add(Me.txt_EmailRech)
        Me.tp_WebKal.Controls.Add(Me.GroupBox2)
        Me.tp_WebKal.Controls.Add(Me.txt_URLImpressum)
        Me.tp_WebKal.Controls.Add(Me.cbx_AbwRg)
        Me.tp_WebKal.Controls.Add(Me.grpbx_AbwRg)
        Me.tp_WebKal.Controls.Add(Me.Label4)
        Me.tp_WebKal.Controls.Add(Me.txt_Str)
        Me.tp_WebKal.Controls.Add(Me.Label7)
        Me.tp_WebKal.Controls.Add(Me.txt_Ort)
        Me.tp_WebKal.Controls.Add(Me.Label6)
        Me.tp_WebKal.Controls.Add(Me.txt_Name3)
        Me.tp_WebKal.Controls.Add(Me.txt_PLZ)
        Me.tp_WebKal.Controls.Add(Me.Label3)
        Me.tp_WebKal.Controls.Add(Me.Label2)
        Me.tp_WebKal.Controls.Add(Me.Label1)
        Me.tp_WebKal.Controls.Add(Me.txt_Name2)
        Me.tp_WebKal.Controls.Add(Me.txt_Name1)
        Me.tp_WebKal.Controls.Add(Me.txt_ID)
        Me.tp_WebKal.Enabled = False
        Me.tp_WebKal.Location = New System.Drawing.Point(0, 30)
        Me.tp_WebKal.Name = "tp_WebKal"
        Me.tp_WebKal.PersistGuid = New System.Guid("5d3f45c8-8054-4ee0-b493-52a1792e93e7")
        Me.tp_WebKal.Size = New System.Drawing.Size(956, 386)
        Me.tp_WebKal.Text = "Mandant"
        '
        'cbx_LoginFirst
        '
        Me.cbx_LoginFirst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_LoginFirst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_LoginFirst.Location = New System.Drawing.Point(404, 292)
        Me.cbx_LoginFirst.Name = "cbx_LoginFirst"
        Me.cbx_LoginFirst.Size = New System.Drawing.Size(230, 17)
        Me.cbx_LoginFirst.TabIndex = 108
        Me.cbx_LoginFirst.Text = "Zuerst Logindaten eingeben"
        '
        'cbx_UserReg
        '
        Me.cbx_UserReg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_UserReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_UserReg.Location = New System.Drawing.Point(404, 269)
        Me.cbx_UserReg.Name = "cbx_UserReg"
        Me.cbx_UserReg.Size = New System.Drawing.Size(292, 17)
        Me.cbx_UserReg.TabIndex = 107
        Me.cbx_UserReg.Text = "Neue Benuzter dürfen sich registrieren"
        '
        'btn_SelectLogo
        '
        Me.btn_SelectLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectLogo.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLogo.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLogo.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLogo.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SelectLogo.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SelectLogo.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_SelectLogo.Image = Nothing
        Me.btn_SelectLogo.Location = New System.Drawing.Point(698, 347)
        Me.btn_SelectLogo.Name = "btn_SelectLogo"
        Me.btn_SelectLogo.Size = New System.Drawing.Size(22, 21)
        Me.btn_SelectLogo.TabIndex = 106
        Me.btn_SelectLogo.Text = "..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.txt_KtoName)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.txt_KtoBLZ)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txt_KtoNr)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(730, 143)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(178, 120)
        Me.GroupBox4.TabIndex = 105
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Bankverbindung"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(3, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 16)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "Bank:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_KtoName
        '
        Me.txt_KtoName.Location = New System.Drawing.Point(42, 65)
        Me.txt_KtoName.Name = "txt_KtoName"
        Me.txt_KtoName.Size = New System.Drawing.Size(130, 21)
        Me.txt_KtoName.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(6, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 16)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "BLZ:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_KtoBLZ
        '
        Me.txt_KtoBLZ.Location = New System.Drawing.Point(42, 42)
        Me.txt_KtoBLZ.Name = "txt_KtoBLZ"
        Me.txt_KtoBLZ.Size = New System.Drawing.Size(130, 21)
        Me.txt_KtoBLZ.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(6, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 16)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "Kto:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_KtoNr
        '
        Me.txt_KtoNr.Location = New System.Drawing.Point(42, 19)
        Me.txt_KtoNr.Name = "txt_KtoNr"
        Me.txt_KtoNr.Size = New System.Drawing.Size(130, 21)
        Me.txt_KtoNr.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(11, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 16)
        Me.Label24.TabIndex = 103
        Me.Label24.Text = "Code:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(11, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 16)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Name 3:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Code
        '
        Me.txt_Code.Enabled = False
        Me.txt_Code.Location = New System.Drawing.Point(162, 29)
        Me.txt_Code.Name = "txt_Code"
        Me.txt_Code.Size = New System.Drawing.Size(145, 21)
        Me.txt_Code.TabIndex = 1
        '
        'cbx_SMSerinnerung
        '
        Me.cbx_SMSerinnerung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_SMSerinnerung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_SMSerinnerung.Location = New System.Drawing.Point(404, 243)
        Me.cbx_SMSerinnerung.Name = "cbx_SMSerinnerung"
        Me.cbx_SMSerinnerung.Size = New System.Drawing.Size(292, 20)
        Me.cbx_SMSerinnerung.TabIndex = 89
        Me.cbx_SMSerinnerung.Text = "SMS-Erinnerungen aktivieren"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(404, 355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 16)
        Me.Label16.TabIndex = 84
        Me.Label16.Text = "Praxis-Logo:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_EmailErinnerung
        '
        Me.cbx_EmailErinnerung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_EmailErinnerung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_EmailErinnerung.Location = New System.Drawing.Point(404, 225)
        Me.cbx_EmailErinnerung.Name = "cbx_EmailErinnerung"
        Me.cbx_EmailErinnerung.Size = New System.Drawing.Size(284, 19)
        Me.cbx_EmailErinnerung.TabIndex = 88
        Me.cbx_EmailErinnerung.Text = "Email-Erinnerungen aktivieren"
        '
        'txt_URLlogo
        '
        Me.txt_URLlogo.Location = New System.Drawing.Point(521, 353)
        Me.txt_URLlogo.Name = "txt_URLlogo"
        Me.txt_URLlogo.Size = New System.Drawing.Size(171, 21)
        Me.txt_URLlogo.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_TestnachrichtSenden)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txt_emailEsrv)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txt_emailAsrv)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txt_emailPass)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txt_emailUser)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txt_EmailName)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 211)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(395, 170)
        Me.GroupBox3.TabIndex = 88
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Emailversand (Absender von Terminerinnerungen)"
        '
        'btn_TestnachrichtSenden
        '
        Me.btn_TestnachrichtSenden.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_TestnachrichtSenden.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_TestnachrichtSenden.Image = Nothing
        Me.btn_TestnachrichtSenden.Location = New System.Drawing.Point(241, 140)
        Me.btn_TestnachrichtSenden.Name = "btn_TestnachrichtSenden"
        Me.btn_TestnachrichtSenden.Size = New System.Drawing.Size(137, 22)
        Me.btn_TestnachrichtSenden.TabIndex = 98
        Me.btn_TestnachrichtSenden.Text = "Testnachricht senden"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(13, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 16)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "Posteingangsserver:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_emailEsrv
        '
        Me.txt_emailEsrv.Location = New System.Drawing.Point(159, 113)
        Me.txt_emailEsrv.Name = "txt_emailEsrv"
        Me.txt_emailEsrv.Size = New System.Drawing.Size(219, 21)
        Me.txt_emailEsrv.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(13, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 16)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "Postausgangsserver:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_emailAsrv
        '
        Me.txt_emailAsrv.Location = New System.Drawing.Point(159, 90)
        Me.txt_emailAsrv.Name = "txt_emailAsrv"
        Me.txt_emailAsrv.Size = New System.Drawing.Size(219, 21)
        Me.txt_emailAsrv.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(13, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(145, 16)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "Passwort:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_emailPass
        '
        Me.txt_emailPass.Location = New System.Drawing.Point(159, 68)
        Me.txt_emailPass.Name = "txt_emailPass"
        Me.txt_emailPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_emailPass.Size = New System.Drawing.Size(219, 21)
        Me.txt_emailPass.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(13, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 16)
        Me.Label19.TabIndex = 91
        Me.Label19.Text = "Benutzername:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_emailUser
        '
        Me.txt_emailUser.Location = New System.Drawing.Point(159, 45)
        Me.txt_emailUser.Name = "txt_emailUser"
        Me.txt_emailUser.Size = New System.Drawing.Size(219, 21)
        Me.txt_emailUser.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(13, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 16)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "Absender Email:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_EmailName
        '
        Me.txt_EmailName.Location = New System.Drawing.Point(159, 22)
        Me.txt_EmailName.Name = "txt_EmailName"
        Me.txt_EmailName.Size = New System.Drawing.Size(219, 21)
        Me.txt_EmailName.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(11, 180)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 16)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Email Rechnung:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(17, 203)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 16)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "SMS Text:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label23.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(404, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 16)
        Me.Label15.TabIndex = 82
        Me.Label15.Text = "URL Impressum:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_SMStext
        '
        Me.txt_SMStext.Location = New System.Drawing.Point(96, 201)
        Me.txt_SMStext.Name = "txt_SMStext"
        Me.txt_SMStext.Size = New System.Drawing.Size(225, 21)
        Me.txt_SMStext.TabIndex = 9
        Me.txt_SMStext.Visible = False
        '
        'txt_EmailRech
        '
        Me.txt_EmailRech.Location = New System.Drawing.Point(162, 178)
        Me.txt_EmailRech.Name = "txt_EmailRech"
        Me.txt_EmailRech.Size = New System.Drawing.Size(219, 21)
        Me.txt_EmailRech.TabIndex = 8
        Me.txt_EmailRech.ToolTipText = "Emailadresse an die die Rechnung verschickt wird."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn_PayPal)
        Me.GroupBox2.Controls.Add(Me.rbtn_Ueberweisung)
        Me.GroupBox2.Controls.Add(Me.rbtn_Abbuchung)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(730, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(178, 94)
        Me.GroupBox2.TabIndex = 79
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zahlungsweise"
        '
        'rbtn_PayPal
        '
        Me.rbtn_PayPal.Enabled = False
        Me.rbtn_PayPal.Location = New System.Drawing.Point(6, 68)
        Me.rbtn_PayPal.Name = "rbtn_PayPal"
        Me.rbtn_PayPal.Size = New System.Drawing.Size(107, 25)
        Me.rbtn_PayPal.TabIndex = 2
        Me.rbtn_PayPal.Text = "PayPal"
        Me.rbtn_PayPal.UseVisualStyleBackColor = True
        '
        'rbtn_Ueberweisung
        '
        Me.rbtn_Ueberweisung.Location = New System.Drawing.Point(6, 45)
        Me.rbtn_Ueberweisung.Name = "rbtn_Ueberweisung"
        Me.rbtn_Ueberweisung.Size = New System.Drawing.Size(107, 25)
        Me.rbtn_Ueberweisung.TabIndex = 1
        Me.rbtn_Ueberweisung.Text = "Überweisung"
        Me.rbtn_Ueberweisung.UseVisualStyleBackColor = True
        '
        'rbtn_Abbuchung
        '
        Me.rbtn_Abbuchung.Checked = True
        Me.rbtn_Abbuchung.Location = New System.Drawing.Point(6, 22)
        Me.rbtn_Abbuchung.Name = "rbtn_Abbuchung"
        Me.rbtn_Abbuchung.Size = New System.Drawing.Size(107, 25)
        Me.rbtn_Abbuchung.TabIndex = 0
        Me.rbtn_Abbuchung.TabStop = True
        Me.rbtn_Abbuchung.Text = "Abbuchung"
        Me.rbtn_Abbuchung.UseVisualStyleBackColor = True
        '
        'txt_URLImpressum
        '
        Me.txt_URLImpressum.Location = New System.Drawing.Point(521, 326)
        Me.txt_URLImpressum.Name = "txt_URLImpressum"
        Me.txt_URLImpressum.Size = New System.Drawing.Size(171, 21)
        Me.txt_URLImpressum.TabIndex = 10
        '
        'cbx_AbwRg
        '
        Me.cbx_AbwRg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_AbwRg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_AbwRg.Location = New System.Drawing.Point(394, 36)
        Me.cbx_AbwRg.Name = "cbx_AbwRg"
        Me.cbx_AbwRg.Size = New System.Drawing.Size(17, 22)
        Me.cbx_AbwRg.TabIndex = 55
        '
        'grpbx_AbwRg
        '
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgName1)
        Me.grpbx_AbwRg.Controls.Add(Me.Label8)
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgName2)
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgStr)
        Me.grpbx_AbwRg.Controls.Add(Me.Label13)
        Me.grpbx_AbwRg.Controls.Add(Me.Label9)
        Me.grpbx_AbwRg.Controls.Add(Me.Label12)
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgPLZ)
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgOrt)
        Me.grpbx_AbwRg.Controls.Add(Me.txt_rgName3)
        Me.grpbx_AbwRg.Controls.Add(Me.Label10)
        Me.grpbx_AbwRg.Controls.Add(Me.Label11)
        Me.grpbx_AbwRg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_AbwRg.Location = New System.Drawing.Point(402, 38)
        Me.grpbx_AbwRg.Name = "grpbx_AbwRg"
        Me.grpbx_AbwRg.Size = New System.Drawing.Size(309, 174)
        Me.grpbx_AbwRg.TabIndex = 78
        Me.grpbx_AbwRg.TabStop = False
        Me.grpbx_AbwRg.Text = "Abweichender Rechnungsempfänger"
        '
        'txt_rgName1
        '
        Me.txt_rgName1.Location = New System.Drawing.Point(71, 22)
        Me.txt_rgName1.Name = "txt_rgName1"
        Me.txt_rgName1.Size = New System.Drawing.Size(219, 21)
        Me.txt_rgName1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 16)
        Me.Label8.TabIndex = 76
        Me.Label8.Text = "Str:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_rgName2
        '
        Me.txt_rgName2.Location = New System.Drawing.Point(71, 49)
        Me.txt_rgName2.Name = "txt_rgName2"
        Me.txt_rgName2.Size = New System.Drawing.Size(219, 21)
        Me.txt_rgName2.TabIndex = 1
        '
        'txt_rgStr
        '
        Me.txt_rgStr.Location = New System.Drawing.Point(71, 103)
        Me.txt_rgStr.Name = "txt_rgStr"
        Me.txt_rgStr.Size = New System.Drawing.Size(219, 21)
        Me.txt_rgStr.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(6, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 16)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "Name 1:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(116, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 16)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "Ort:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(6, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "Name 2:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_rgPLZ
        '
        Me.txt_rgPLZ.Location = New System.Drawing.Point(71, 130)
        Me.txt_rgPLZ.Name = "txt_rgPLZ"
        Me.txt_rgPLZ.Size = New System.Drawing.Size(44, 21)
        Me.txt_rgPLZ.TabIndex = 4
        '
        'txt_rgOrt
        '
        Me.txt_rgOrt.Location = New System.Drawing.Point(153, 130)
        Me.txt_rgOrt.Name = "txt_rgOrt"
        Me.txt_rgOrt.Size = New System.Drawing.Size(137, 21)
        Me.txt_rgOrt.TabIndex = 5
        '
        'txt_rgName3
        '
        Me.txt_rgName3.Location = New System.Drawing.Point(71, 76)
        Me.txt_rgName3.Name = "txt_rgName3"
        Me.txt_rgName3.Size = New System.Drawing.Size(219, 21)
        Me.txt_rgName3.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 16)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Name 3:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 16)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "PLZ:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(11, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Str:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Str
        '
        Me.txt_Str.Location = New System.Drawing.Point(162, 128)
        Me.txt_Str.Name = "txt_Str"
        Me.txt_Str.Size = New System.Drawing.Size(219, 21)
        Me.txt_Str.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(207, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 16)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Ort:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Ort
        '
        Me.txt_Ort.Location = New System.Drawing.Point(244, 150)
        Me.txt_Ort.Name = "txt_Ort"
        Me.txt_Ort.Size = New System.Drawing.Size(137, 21)
        Me.txt_Ort.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "PLZ:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Name3
        '
        Me.txt_Name3.Location = New System.Drawing.Point(162, 106)
        Me.txt_Name3.Name = "txt_Name3"
        Me.txt_Name3.Size = New System.Drawing.Size(219, 21)
        Me.txt_Name3.TabIndex = 4
        '
        'txt_PLZ
        '
        Me.txt_PLZ.Location = New System.Drawing.Point(162, 150)
        Me.txt_PLZ.Name = "txt_PLZ"
        Me.txt_PLZ.Size = New System.Drawing.Size(44, 21)
        Me.txt_PLZ.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(11, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 16)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Name 2:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(11, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Name 1:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 16)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Online Kundennummer:"
        '
        'txt_Name2
        '
        Me.txt_Name2.Location = New System.Drawing.Point(162, 84)
        Me.txt_Name2.Name = "txt_Name2"
        Me.txt_Name2.Size = New System.Drawing.Size(219, 21)
        Me.txt_Name2.TabIndex = 3
        '
        'txt_Name1
        '
        Me.txt_Name1.Location = New System.Drawing.Point(162, 61)
        Me.txt_Name1.Name = "txt_Name1"
        Me.txt_Name1.Size = New System.Drawing.Size(219, 21)
        Me.txt_Name1.TabIndex = 2
        '
        'txt_ID
        '
        Me.txt_ID.Enabled = False
        Me.txt_ID.Location = New System.Drawing.Point(162, 7)
        Me.txt_ID.Name = "txt_ID"
        Me.txt_ID.Size = New System.Drawing.Size(145, 21)
        Me.txt_ID.TabIndex = 0
        '
        'PicBox_Preisliste
        '
        Me.PicBox_Preisliste.BackgroundImage = CType(resources.GetObject("PicBox_Preisliste.BackgroundImage"), System.Drawing.Image)
        Me.PicBox_Preisliste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBox_Preisliste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox_Preisliste.Location = New System.Drawing.Point(912, 66)
        Me.PicBox_Preisliste.Name = "PicBox_Preisliste"
        Me.PicBox_Preisliste.Size = New System.Drawing.Size(32, 24)
        Me.PicBox_Preisliste.TabIndex = 107
        Me.PicBox_Preisliste.TabStop = False
        '
        'btn_Anmelden
        '
        Me.btn_Anmelden.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Anmelden.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Anmelden.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Anmelden.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Anmelden.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Anmelden.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Anmelden.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Anmelden.Image = Nothing
        Me.btn_Anmelden.Location = New System.Drawing.Point(12, 541)
        Me.btn_Anmelden.Name = "btn_Anmelden"
        Me.btn_Anmelden.Size = New System.Drawing.Size(129, 22)
        Me.btn_Anmelden.TabIndex = 37
        Me.btn_Anmelden.Text = "Anmelden "
        '
        'TabControl
        '
        Me.TabControl.ActiveTabPage = Me.tp_User
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.ColorScheme.TabControlBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl.ColorScheme.TabControlBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl.ColorScheme.TabControlBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.TabControl.Controls.Add(Me.tp_WebKal)
        Me.TabControl.Controls.Add(Me.tp_Kalender)
        Me.TabControl.Controls.Add(Me.tp_Termine)
        Me.TabControl.Controls.Add(Me.tp_User)
        Me.TabControl.Controls.Add(Me.tp_Texte)
        Me.TabControl.Controls.Add(Me.cbx_AutoAktualisierung)
        Me.TabControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl.Location = New System.Drawing.Point(0, 120)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.PersistGuid = New System.Guid("76d9c65f-e707-41c1-8e1d-bdc73d07232d")
        Me.TabControl.Size = New System.Drawing.Size(956, 416)
        Me.TabControl.TabIndex = 1
        '
        'tp_User
        '
        Me.tp_User.ButtonOrder = 4
        Me.tp_User.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_User.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_User.Controls.Add(Me.GroupBox1)
        Me.tp_User.Controls.Add(Me.Label39)
        Me.tp_User.Controls.Add(Me.txt_User_Email)
        Me.tp_User.Controls.Add(Me.btn_User_Autorisieren)
        Me.tp_User.Controls.Add(Me.txt_User_PatID)
        Me.tp_User.Controls.Add(Me.txt_User_PatDaten)
        Me.tp_User.Controls.Add(Me.btn_QMedPatHolen)
        Me.tp_User.Location = New System.Drawing.Point(0, 30)
        Me.tp_User.Name = "tp_User"
        Me.tp_User.PersistGuid = New System.Guid("7792c67c-180d-4f01-ab42-5b185c764c46")
        Me.tp_User.Size = New System.Drawing.Size(954, 384)
        Me.tp_User.Text = "User"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(544, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 243)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Info"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(6, 28)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(387, 197)
        Me.TextBox1.TabIndex = 43
        Me.TextBox1.Text = "Nach erfolgreicher Autorisierung und Übertragung zum TerminServer erhält der Pati" & _
            "ent automatisch eine Email mit einem Passwort." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Der Patient kann sein Passw" & _
            "ort dann selber ändern." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(238, 115)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(180, 16)
        Me.Label39.TabIndex = 98
        Me.Label39.Text = "Emailadresse eintragen:"
        '
        'txt_User_Email
        '
        Me.txt_User_Email.Location = New System.Drawing.Point(241, 137)
        Me.txt_User_Email.Name = "txt_User_Email"
        Me.txt_User_Email.Size = New System.Drawing.Size(243, 21)
        Me.txt_User_Email.TabIndex = 78
        '
        'btn_User_Autorisieren
        '
        Me.btn_User_Autorisieren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_User_Autorisieren.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_User_Autorisieren.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_User_Autorisieren.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_User_Autorisieren.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_User_Autorisieren.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_User_Autorisieren.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_User_Autorisieren.Image = Nothing
        Me.btn_User_Autorisieren.Location = New System.Drawing.Point(241, 161)
        Me.btn_User_Autorisieren.Name = "btn_User_Autorisieren"
        Me.btn_User_Autorisieren.Size = New System.Drawing.Size(243, 29)
        Me.btn_User_Autorisieren.TabIndex = 77
        Me.btn_User_Autorisieren.Text = "Patient für WebTermine autorisieren"
        '
        'txt_User_PatID
        '
        Me.txt_User_PatID.Enabled = False
        Me.txt_User_PatID.Location = New System.Drawing.Point(11, 44)
        Me.txt_User_PatID.Name = "txt_User_PatID"
        Me.txt_User_PatID.Size = New System.Drawing.Size(176, 21)
        Me.txt_User_PatID.TabIndex = 76
        '
        'txt_User_PatDaten
        '
        Me.txt_User_PatDaten.Location = New System.Drawing.Point(11, 71)
        Me.txt_User_PatDaten.Multiline = True
        Me.txt_User_PatDaten.Name = "txt_User_PatDaten"
        Me.txt_User_PatDaten.Size = New System.Drawing.Size(176, 119)
        Me.txt_User_PatDaten.TabIndex = 42
        '
        'btn_QMedPatHolen
        '
        Me.btn_QMedPatHolen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_QMedPatHolen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_QMedPatHolen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_QMedPatHolen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_QMedPatHolen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_QMedPatHolen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_QMedPatHolen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_QMedPatHolen.Image = Nothing
        Me.btn_QMedPatHolen.Location = New System.Drawing.Point(11, 16)
        Me.btn_QMedPatHolen.Name = "btn_QMedPatHolen"
        Me.btn_QMedPatHolen.Size = New System.Drawing.Size(176, 22)
        Me.btn_QMedPatHolen.TabIndex = 41
        Me.btn_QMedPatHolen.Text = "Akt. Pat. übernehmen"
        '
        'tp_Texte
        '
        Me.tp_Texte.ButtonOrder = 1
        Me.tp_Texte.ColorScheme.TabPageBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Texte.ColorScheme.TabPageBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.tp_Texte.Controls.Add(Me.Flow_Texte)
        Me.tp_Texte.Location = New System.Drawing.Point(0, 30)
        Me.tp_Texte.Name = "tp_Texte"
        Me.tp_Texte.PersistGuid = New System.Guid("65c1cf65-a56e-4d96-a311-5901fcbf24ee")
        Me.tp_Texte.Size = New System.Drawing.Size(956, 386)
        Me.tp_Texte.Text = "Texte"
        '
        'Flow_Texte
        '
        Me.Flow_Texte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Flow_Texte.AutoScroll = True
        Me.Flow_Texte.Location = New System.Drawing.Point(3, 3)
        Me.Flow_Texte.Name = "Flow_Texte"
        Me.Flow_Texte.Size = New System.Drawing.Size(936, 366)
        Me.Flow_Texte.TabIndex = 0
        '
        'cbx_AutoAktualisierung
        '
        Me.cbx_AutoAktualisierung.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_AutoAktualisierung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_AutoAktualisierung.Location = New System.Drawing.Point(679, -1)
        Me.cbx_AutoAktualisierung.Name = "cbx_AutoAktualisierung"
        Me.cbx_AutoAktualisierung.Size = New System.Drawing.Size(272, 29)
        Me.cbx_AutoAktualisierung.TabIndex = 101
        Me.cbx_AutoAktualisierung.Text = "Automatische Aktualisierung"
        Me.cbx_AutoAktualisierung.UseVisualStyleBackColor = True
        '
        'combo_Termin_Res
        '
        Me.combo_Termin_Res.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combo_Termin_Res.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combo_Termin_Res.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_Termin_Res.Location = New System.Drawing.Point(11, 38)
        Me.combo_Termin_Res.Name = "combo_Termin_Res"
        Me.combo_Termin_Res.Size = New System.Drawing.Size(161, 22)
        Me.combo_Termin_Res.TabIndex = 60
        Me.combo_Termin_Res.Visible = False
        '
        'lbl_Pat_ID
        '
        Me.lbl_Pat_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Pat_ID.AutoSize = True
        Me.lbl_Pat_ID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Pat_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pat_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Pat_ID.Location = New System.Drawing.Point(829, 69)
        Me.lbl_Pat_ID.Name = "lbl_Pat_ID"
        Me.lbl_Pat_ID.Size = New System.Drawing.Size(82, 20)
        Me.lbl_Pat_ID.TabIndex = 56
        Me.lbl_Pat_ID.Text = "Preisliste"
        '
        'cbx_tm_kartei
        '
        Me.cbx_tm_kartei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_tm_kartei.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_tm_kartei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_tm_kartei.Location = New System.Drawing.Point(198, 56)
        Me.cbx_tm_kartei.Name = "cbx_tm_kartei"
        Me.cbx_tm_kartei.Size = New System.Drawing.Size(84, 32)
        Me.cbx_tm_kartei.TabIndex = 55
        Me.cbx_tm_kartei.Text = "zurück- schreiben?"
        Me.cbx_tm_kartei.Visible = False
        '
        'QTextBox1
        '
        Me.QTextBox1.Location = New System.Drawing.Point(189, 92)
        Me.QTextBox1.Name = "QTextBox1"
        Me.QTextBox1.Size = New System.Drawing.Size(151, 19)
        Me.QTextBox1.TabIndex = 59
        Me.QTextBox1.Visible = False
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
        Me.btn_pat2.Image = Nothing
        Me.btn_pat2.Location = New System.Drawing.Point(342, 38)
        Me.btn_pat2.Name = "btn_pat2"
        Me.btn_pat2.Size = New System.Drawing.Size(84, 22)
        Me.btn_pat2.TabIndex = 37
        Me.btn_pat2.Text = "Pat 2"
        Me.btn_pat2.Visible = False
        '
        'QNumericUpDown1
        '
        Me.QNumericUpDown1.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QNumericUpDown1.Location = New System.Drawing.Point(72, 94)
        Me.QNumericUpDown1.Name = "QNumericUpDown1"
        Me.QNumericUpDown1.Size = New System.Drawing.Size(100, 19)
        Me.QNumericUpDown1.TabIndex = 57
        Me.QNumericUpDown1.Text = "0,00"
        Me.QNumericUpDown1.Visible = False
        '
        'cmb_beginn
        '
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
        Me.cmb_beginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_beginn.Location = New System.Drawing.Point(62, 66)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(110, 22)
        Me.cmb_beginn.TabIndex = 54
        Me.cmb_beginn.Visible = False
        '
        'QBalloon1
        '
        Me.QBalloon1.AddListener(Me.txt_Ress_Info1, "Zusatzinformation für Termin-Email (z. B. Abweichende Adresse)")
        Me.QBalloon1.AddListener(Me.Label42, "Zusatzinformation für Termin-Email (z. B. Abweichende Adresse)")
        Me.QBalloon1.AddListener(Me.cbx_UserReg, "Wenn diese Option deaktiviert ist, dürfen sich neue Benutzer nicht registrieren.")
        Me.QBalloon1.AddListener(Me.Label23, resources.GetString("QBalloon1.Label23"))
        Me.QBalloon1.AddListener(Me.txt_SMStext, resources.GetString("QBalloon1.txt_SMStext"))
        Me.QBalloon1.AddListener(Me.Label31, Nothing)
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
        Me.btn_Abbrechen.Location = New System.Drawing.Point(815, 541)
        Me.btn_Abbrechen.Name = "btn_Abbrechen"
        Me.btn_Abbrechen.Size = New System.Drawing.Size(129, 22)
        Me.btn_Abbrechen.TabIndex = 38
        Me.btn_Abbrechen.Text = "Abbrechen"
        '
        'btn_Uebernehmen
        '
        Me.btn_Uebernehmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Uebernehmen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uebernehmen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uebernehmen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Uebernehmen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Uebernehmen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Uebernehmen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Uebernehmen.Image = Nothing
        Me.btn_Uebernehmen.Location = New System.Drawing.Point(680, 541)
        Me.btn_Uebernehmen.Name = "btn_Uebernehmen"
        Me.btn_Uebernehmen.Size = New System.Drawing.Size(129, 22)
        Me.btn_Uebernehmen.TabIndex = 39
        Me.btn_Uebernehmen.Text = "Übernehmen"
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OK.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_OK.Image = Nothing
        Me.btn_OK.Location = New System.Drawing.Point(545, 542)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(129, 22)
        Me.btn_OK.TabIndex = 40
        Me.btn_OK.Text = "OK"
        '
        'btn_Test
        '
        Me.btn_Test.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Test.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Test.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Test.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Test.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Test.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Test.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Test.Image = Nothing
        Me.btn_Test.Location = New System.Drawing.Point(412, 66)
        Me.btn_Test.Name = "btn_Test"
        Me.btn_Test.Size = New System.Drawing.Size(84, 22)
        Me.btn_Test.TabIndex = 37
        Me.btn_Test.Text = "Test"
        Me.btn_Test.Visible = False
        '
        'Form_WebApp
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(956, 583)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.PicBox_Preisliste)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.QTextBox1)
        Me.Controls.Add(Me.cbx_tm_kartei)
        Me.Controls.Add(Me.combo_Termin_Res)
        Me.Controls.Add(Me.btn_Uebernehmen)
        Me.Controls.Add(Me.btn_pat2)
        Me.Controls.Add(Me.lbl_Pat_ID)
        Me.Controls.Add(Me.QNumericUpDown1)
        Me.Controls.Add(Me.btn_Abbrechen)
        Me.Controls.Add(Me.cmb_beginn)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btn_Test)
        Me.Controls.Add(Me.btn_Anmelden)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_WebApp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "appointments.portal.example"
        Me.TopMost = True
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_Termine.ResumeLayout(False)
        Me.tp_Termine.PerformLayout()
        Me.tp_Kalender.ResumeLayout(False)
        Me.tp_Kalender.PerformLayout()
        Me.tp_WebKal.ResumeLayout(False)
        Me.tp_WebKal.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grpbx_AbwRg.ResumeLayout(False)
        CType(Me.PicBox_Preisliste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.tp_User.ResumeLayout(False)
        Me.tp_User.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tp_Texte.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
