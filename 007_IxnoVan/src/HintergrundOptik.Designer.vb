Partial Class HintergrundOptik
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_copySettingtoRessource As Qios.DevSuite.Components.QButton
    Friend WithEvents panel_kopieren As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Kopieren As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_Schliessen As Qios.DevSuite.Components.QButton
    Friend WithEvents lbox_Ressourcen As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents combWdhAnz As Qios.DevSuite.Components.QComboBox
    Friend WithEvents combWoMo As Qios.DevSuite.Components.QComboBox
    Friend WithEvents LbxWochentag As System.Windows.Forms.ListBox
    Friend WithEvents dtGueltigVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtGueltigBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbxGueltigEingrenzen As System.Windows.Forms.CheckBox
    Friend WithEvents combZeitStartH As Qios.DevSuite.Components.QComboBox
    Friend WithEvents combZeitStartM As Qios.DevSuite.Components.QComboBox
    Friend WithEvents combZeitEndeH As Qios.DevSuite.Components.QComboBox
    Friend WithEvents combZeitEndeM As Qios.DevSuite.Components.QComboBox
    Friend WithEvents btnTerminEintragen As Qios.DevSuite.Components.QButton
    Friend WithEvents btnEinstellungLoeschen As Qios.DevSuite.Components.QButton
    Friend WithEvents combRessource As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cbxKernzeit As System.Windows.Forms.CheckBox
    Friend WithEvents txtZusatztext As System.Windows.Forms.TextBox
    Friend WithEvents picFarbanzeige As System.Windows.Forms.PictureBox
    Friend WithEvents btnFarbewaehlen As Qios.DevSuite.Components.QButton
    Friend WithEvents lbxVorhEinstellungen As System.Windows.Forms.ListBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnTest As Qios.DevSuite.Components.QButton
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents btnAendern As Qios.DevSuite.Components.QButton
    Friend WithEvents btnAnzLöschen As Qios.DevSuite.Components.QButton
    Friend WithEvents gbox_gueltig As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_zeit As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_wochentag As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_farbe As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_ressource As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_einstellung As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_wiederholung As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_gueltigBis As System.Windows.Forms.Label
    Friend WithEvents lbl_zeitBis As System.Windows.Forms.Label
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HintergrundOptik))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.combWdhAnz = New Qios.DevSuite.Components.QComboBox
        Me.combWoMo = New Qios.DevSuite.Components.QComboBox
        Me.LbxWochentag = New System.Windows.Forms.ListBox
        Me.gbox_gueltig = New System.Windows.Forms.GroupBox
        Me.cbxGueltigEingrenzen = New System.Windows.Forms.CheckBox
        Me.dtGueltigBis = New System.Windows.Forms.DateTimePicker
        Me.dtGueltigVon = New System.Windows.Forms.DateTimePicker
        Me.lbl_gueltigBis = New System.Windows.Forms.Label
        Me.combZeitStartH = New Qios.DevSuite.Components.QComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.combZeitStartM = New Qios.DevSuite.Components.QComboBox
        Me.gbox_zeit = New System.Windows.Forms.GroupBox
        Me.combZeitEndeH = New Qios.DevSuite.Components.QComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.combZeitEndeM = New Qios.DevSuite.Components.QComboBox
        Me.lbl_zeitBis = New System.Windows.Forms.Label
        Me.gbox_wiederholung = New System.Windows.Forms.GroupBox
        Me.gbox_wochentag = New System.Windows.Forms.GroupBox
        Me.btnTerminEintragen = New Qios.DevSuite.Components.QButton
        Me.btnEinstellungLoeschen = New Qios.DevSuite.Components.QButton
        Me.combRessource = New Qios.DevSuite.Components.QComboBox
        Me.cbxKernzeit = New System.Windows.Forms.CheckBox
        Me.txtZusatztext = New System.Windows.Forms.TextBox
        Me.picFarbanzeige = New System.Windows.Forms.PictureBox
        Me.btnFarbewaehlen = New Qios.DevSuite.Components.QButton
        Me.gbox_farbe = New System.Windows.Forms.GroupBox
        Me.gbox_ressource = New System.Windows.Forms.GroupBox
        Me.lbxVorhEinstellungen = New System.Windows.Forms.ListBox
        Me.gbox_einstellung = New System.Windows.Forms.GroupBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.btnTest = New Qios.DevSuite.Components.QButton
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.btnAendern = New Qios.DevSuite.Components.QButton
        Me.btnAnzLöschen = New Qios.DevSuite.Components.QButton
        Me.btn_copySettingtoRessource = New Qios.DevSuite.Components.QButton
        Me.panel_kopieren = New System.Windows.Forms.Panel
        Me.lbox_Ressourcen = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Kopieren = New Qios.DevSuite.Components.QButton
        Me.btn_Schliessen = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_gueltig.SuspendLayout()
        Me.gbox_zeit.SuspendLayout()
        Me.gbox_wiederholung.SuspendLayout()
        Me.gbox_wochentag.SuspendLayout()
        CType(Me.picFarbanzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_farbe.SuspendLayout()
        Me.gbox_ressource.SuspendLayout()
        Me.gbox_einstellung.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_kopieren.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(700, 28)
        Me.QRibbonCaption1.TabIndex = 37
        Me.QRibbonCaption1.Text = "Darstellungsoptionen (Exptertenmodus)"
        '
        'combWdhAnz
        '
        Me.combWdhAnz.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWdhAnz.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combWdhAnz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.combWdhAnz.Location = New System.Drawing.Point(4, 16)
        Me.combWdhAnz.Name = "combWdhAnz"
        Me.combWdhAnz.Size = New System.Drawing.Size(48, 19)
        Me.combWdhAnz.TabIndex = 7
        '
        'combWoMo
        '
        Me.combWoMo.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combWoMo.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combWoMo.Items.AddRange(New Object() {"Woche(n)", "Monat(e)"})
        Me.combWoMo.Location = New System.Drawing.Point(76, 16)
        Me.combWoMo.Name = "combWoMo"
        Me.combWoMo.Size = New System.Drawing.Size(144, 19)
        Me.combWoMo.TabIndex = 9
        '
        'LbxWochentag
        '
        Me.LbxWochentag.ColumnWidth = 30
        Me.LbxWochentag.IntegralHeight = False
        Me.LbxWochentag.Items.AddRange(New Object() {"So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"})
        Me.LbxWochentag.Location = New System.Drawing.Point(4, 16)
        Me.LbxWochentag.MultiColumn = True
        Me.LbxWochentag.Name = "LbxWochentag"
        Me.LbxWochentag.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LbxWochentag.Size = New System.Drawing.Size(216, 17)
        Me.LbxWochentag.TabIndex = 10
        '
        'gbox_gueltig
        '
        Me.gbox_gueltig.Controls.Add(Me.cbxGueltigEingrenzen)
        Me.gbox_gueltig.Controls.Add(Me.dtGueltigBis)
        Me.gbox_gueltig.Controls.Add(Me.dtGueltigVon)
        Me.gbox_gueltig.Controls.Add(Me.lbl_gueltigBis)
        Me.gbox_gueltig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_gueltig.Location = New System.Drawing.Point(4, 322)
        Me.gbox_gueltig.Name = "gbox_gueltig"
        Me.gbox_gueltig.Size = New System.Drawing.Size(224, 56)
        Me.gbox_gueltig.TabIndex = 11
        Me.gbox_gueltig.TabStop = False
        Me.gbox_gueltig.Text = "Gültigkeit"
        '
        'cbxGueltigEingrenzen
        '
        Me.cbxGueltigEingrenzen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbxGueltigEingrenzen.Location = New System.Drawing.Point(8, 16)
        Me.cbxGueltigEingrenzen.Name = "cbxGueltigEingrenzen"
        Me.cbxGueltigEingrenzen.Size = New System.Drawing.Size(184, 16)
        Me.cbxGueltigEingrenzen.TabIndex = 2
        Me.cbxGueltigEingrenzen.Text = "Eingrenzen (Von / Bis)"
        '
        'dtGueltigBis
        '
        Me.dtGueltigBis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtGueltigBis.Enabled = False
        Me.dtGueltigBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtGueltigBis.Location = New System.Drawing.Point(136, 32)
        Me.dtGueltigBis.Name = "dtGueltigBis"
        Me.dtGueltigBis.Size = New System.Drawing.Size(80, 20)
        Me.dtGueltigBis.TabIndex = 1
        '
        'dtGueltigVon
        '
        Me.dtGueltigVon.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtGueltigVon.Enabled = False
        Me.dtGueltigVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtGueltigVon.Location = New System.Drawing.Point(8, 32)
        Me.dtGueltigVon.Name = "dtGueltigVon"
        Me.dtGueltigVon.Size = New System.Drawing.Size(80, 20)
        Me.dtGueltigVon.TabIndex = 0
        '
        'lbl_gueltigBis
        '
        Me.lbl_gueltigBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gueltigBis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_gueltigBis.Location = New System.Drawing.Point(96, 32)
        Me.lbl_gueltigBis.Name = "lbl_gueltigBis"
        Me.lbl_gueltigBis.Size = New System.Drawing.Size(37, 16)
        Me.lbl_gueltigBis.TabIndex = 12
        Me.lbl_gueltigBis.Text = "bis"
        '
        'combZeitStartH
        '
        Me.combZeitStartH.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartH.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combZeitStartH.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.combZeitStartH.Location = New System.Drawing.Point(4, 16)
        Me.combZeitStartH.Name = "combZeitStartH"
        Me.combZeitStartH.Size = New System.Drawing.Size(40, 19)
        Me.combZeitStartH.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(44, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 24)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = ":"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'combZeitStartM
        '
        Me.combZeitStartM.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitStartM.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combZeitStartM.Items.AddRange(New Object() {"00", "10", "15", "20", "30", "40", "45", "50"})
        Me.combZeitStartM.Location = New System.Drawing.Point(52, 16)
        Me.combZeitStartM.Name = "combZeitStartM"
        Me.combZeitStartM.Size = New System.Drawing.Size(40, 19)
        Me.combZeitStartM.TabIndex = 14
        '
        'gbox_zeit
        '
        Me.gbox_zeit.Controls.Add(Me.combZeitStartH)
        Me.gbox_zeit.Controls.Add(Me.combZeitStartM)
        Me.gbox_zeit.Controls.Add(Me.Label3)
        Me.gbox_zeit.Controls.Add(Me.combZeitEndeH)
        Me.gbox_zeit.Controls.Add(Me.Label4)
        Me.gbox_zeit.Controls.Add(Me.combZeitEndeM)
        Me.gbox_zeit.Controls.Add(Me.lbl_zeitBis)
        Me.gbox_zeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_zeit.Location = New System.Drawing.Point(4, 278)
        Me.gbox_zeit.Name = "gbox_zeit"
        Me.gbox_zeit.Size = New System.Drawing.Size(224, 40)
        Me.gbox_zeit.TabIndex = 18
        Me.gbox_zeit.TabStop = False
        Me.gbox_zeit.Text = "Zeit Start / Ende"
        '
        'combZeitEndeH
        '
        Me.combZeitEndeH.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeH.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combZeitEndeH.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.combZeitEndeH.Location = New System.Drawing.Point(128, 16)
        Me.combZeitEndeH.Name = "combZeitEndeH"
        Me.combZeitEndeH.Size = New System.Drawing.Size(40, 19)
        Me.combZeitEndeH.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(168, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 24)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = ":"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'combZeitEndeM
        '
        Me.combZeitEndeM.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combZeitEndeM.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combZeitEndeM.Items.AddRange(New Object() {"00", "10", "15", "20", "30", "40", "45", "50"})
        Me.combZeitEndeM.Location = New System.Drawing.Point(180, 16)
        Me.combZeitEndeM.Name = "combZeitEndeM"
        Me.combZeitEndeM.Size = New System.Drawing.Size(40, 19)
        Me.combZeitEndeM.TabIndex = 14
        '
        'lbl_zeitBis
        '
        Me.lbl_zeitBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zeitBis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_zeitBis.Location = New System.Drawing.Point(94, 18)
        Me.lbl_zeitBis.Name = "lbl_zeitBis"
        Me.lbl_zeitBis.Size = New System.Drawing.Size(28, 16)
        Me.lbl_zeitBis.TabIndex = 13
        Me.lbl_zeitBis.Text = "bis"
        '
        'gbox_wiederholung
        '
        Me.gbox_wiederholung.Controls.Add(Me.combWdhAnz)
        Me.gbox_wiederholung.Controls.Add(Me.combWoMo)
        Me.gbox_wiederholung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_wiederholung.Location = New System.Drawing.Point(4, 234)
        Me.gbox_wiederholung.Name = "gbox_wiederholung"
        Me.gbox_wiederholung.Size = New System.Drawing.Size(224, 40)
        Me.gbox_wiederholung.TabIndex = 21
        Me.gbox_wiederholung.TabStop = False
        Me.gbox_wiederholung.Text = "Wiederholung (alle)"
        '
        'gbox_wochentag
        '
        Me.gbox_wochentag.Controls.Add(Me.LbxWochentag)
        Me.gbox_wochentag.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbox_wochentag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_wochentag.Location = New System.Drawing.Point(4, 194)
        Me.gbox_wochentag.Name = "gbox_wochentag"
        Me.gbox_wochentag.Size = New System.Drawing.Size(224, 36)
        Me.gbox_wochentag.TabIndex = 22
        Me.gbox_wochentag.TabStop = False
        Me.gbox_wochentag.Text = "Wochentag"
        '
        'btnTerminEintragen
        '
        Me.btnTerminEintragen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTerminEintragen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTerminEintragen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTerminEintragen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnTerminEintragen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnTerminEintragen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnTerminEintragen.Image = Nothing
        Me.btnTerminEintragen.Location = New System.Drawing.Point(120, 430)
        Me.btnTerminEintragen.Name = "btnTerminEintragen"
        Me.btnTerminEintragen.Size = New System.Drawing.Size(104, 24)
        Me.btnTerminEintragen.TabIndex = 23
        Me.btnTerminEintragen.Text = "Neu eintragen"
        '
        'btnEinstellungLoeschen
        '
        Me.btnEinstellungLoeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnEinstellungLoeschen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnEinstellungLoeschen.Image = Nothing
        Me.btnEinstellungLoeschen.Location = New System.Drawing.Point(616, 429)
        Me.btnEinstellungLoeschen.Name = "btnEinstellungLoeschen"
        Me.btnEinstellungLoeschen.Size = New System.Drawing.Size(80, 24)
        Me.btnEinstellungLoeschen.TabIndex = 24
        Me.btnEinstellungLoeschen.Text = "Löschen"
        '
        'combRessource
        '
        Me.combRessource.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.combRessource.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.combRessource.Location = New System.Drawing.Point(4, 16)
        Me.combRessource.Name = "combRessource"
        Me.combRessource.Size = New System.Drawing.Size(216, 19)
        Me.combRessource.TabIndex = 25
        '
        'cbxKernzeit
        '
        Me.cbxKernzeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbxKernzeit.Location = New System.Drawing.Point(4, 44)
        Me.cbxKernzeit.Name = "cbxKernzeit"
        Me.cbxKernzeit.Size = New System.Drawing.Size(68, 20)
        Me.cbxKernzeit.TabIndex = 26
        Me.cbxKernzeit.Text = "Kernzeit"
        '
        'txtZusatztext
        '
        Me.txtZusatztext.Location = New System.Drawing.Point(68, 44)
        Me.txtZusatztext.Name = "txtZusatztext"
        Me.txtZusatztext.Size = New System.Drawing.Size(148, 20)
        Me.txtZusatztext.TabIndex = 27
        '
        'picFarbanzeige
        '
        Me.picFarbanzeige.BackColor = System.Drawing.SystemColors.Control
        Me.picFarbanzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFarbanzeige.Location = New System.Drawing.Point(8, 16)
        Me.picFarbanzeige.Name = "picFarbanzeige"
        Me.picFarbanzeige.Size = New System.Drawing.Size(96, 16)
        Me.picFarbanzeige.TabIndex = 28
        Me.picFarbanzeige.TabStop = False
        '
        'btnFarbewaehlen
        '
        Me.btnFarbewaehlen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnFarbewaehlen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnFarbewaehlen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnFarbewaehlen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnFarbewaehlen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnFarbewaehlen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnFarbewaehlen.Image = Nothing
        Me.btnFarbewaehlen.Location = New System.Drawing.Point(112, 12)
        Me.btnFarbewaehlen.Name = "btnFarbewaehlen"
        Me.btnFarbewaehlen.Size = New System.Drawing.Size(108, 24)
        Me.btnFarbewaehlen.TabIndex = 29
        Me.btnFarbewaehlen.Text = "Farbe wählen"
        '
        'gbox_farbe
        '
        Me.gbox_farbe.Controls.Add(Me.picFarbanzeige)
        Me.gbox_farbe.Controls.Add(Me.btnFarbewaehlen)
        Me.gbox_farbe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_farbe.Location = New System.Drawing.Point(4, 382)
        Me.gbox_farbe.Name = "gbox_farbe"
        Me.gbox_farbe.Size = New System.Drawing.Size(224, 40)
        Me.gbox_farbe.TabIndex = 30
        Me.gbox_farbe.TabStop = False
        Me.gbox_farbe.Text = "Farbdarstellung"
        '
        'gbox_ressource
        '
        Me.gbox_ressource.Controls.Add(Me.txtZusatztext)
        Me.gbox_ressource.Controls.Add(Me.cbxKernzeit)
        Me.gbox_ressource.Controls.Add(Me.combRessource)
        Me.gbox_ressource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_ressource.Location = New System.Drawing.Point(4, 122)
        Me.gbox_ressource.Name = "gbox_ressource"
        Me.gbox_ressource.Size = New System.Drawing.Size(224, 68)
        Me.gbox_ressource.TabIndex = 31
        Me.gbox_ressource.TabStop = False
        Me.gbox_ressource.Text = "Ressource und Bezeichnung"
        '
        'lbxVorhEinstellungen
        '
        Me.lbxVorhEinstellungen.HorizontalScrollbar = True
        Me.lbxVorhEinstellungen.Items.AddRange(New Object() {"Eintrag"})
        Me.lbxVorhEinstellungen.Location = New System.Drawing.Point(16, 40)
        Me.lbxVorhEinstellungen.Name = "lbxVorhEinstellungen"
        Me.lbxVorhEinstellungen.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbxVorhEinstellungen.Size = New System.Drawing.Size(348, 30)
        Me.lbxVorhEinstellungen.TabIndex = 32
        '
        'gbox_einstellung
        '
        Me.gbox_einstellung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbox_einstellung.Controls.Add(Me.DataGrid1)
        Me.gbox_einstellung.Controls.Add(Me.lbxVorhEinstellungen)
        Me.gbox_einstellung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_einstellung.Location = New System.Drawing.Point(236, 122)
        Me.gbox_einstellung.Name = "gbox_einstellung"
        Me.gbox_einstellung.Size = New System.Drawing.Size(460, 299)
        Me.gbox_einstellung.TabIndex = 33
        Me.gbox_einstellung.TabStop = False
        Me.gbox_einstellung.Text = "Vorhandene Einstellungen"
        '
        'DataGrid1
        '
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.FlatMode = True
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(4, 16)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreferredColumnWidth = 63
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeaderWidth = 0
        Me.DataGrid1.Size = New System.Drawing.Size(452, 275)
        Me.DataGrid1.TabIndex = 34
        '
        'btnTest
        '
        Me.btnTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTest.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTest.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTest.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnTest.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnTest.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnTest.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnTest.Image = Nothing
        Me.btnTest.Location = New System.Drawing.Point(504, 429)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(96, 24)
        Me.btnTest.TabIndex = 33
        Me.btnTest.Text = "Testen"
        '
        'btnAendern
        '
        Me.btnAendern.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAendern.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAendern.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAendern.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAendern.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAendern.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnAendern.Enabled = False
        Me.btnAendern.Image = Nothing
        Me.btnAendern.Location = New System.Drawing.Point(12, 430)
        Me.btnAendern.Name = "btnAendern"
        Me.btnAendern.Size = New System.Drawing.Size(104, 24)
        Me.btnAendern.TabIndex = 34
        Me.btnAendern.Text = "Übernehmen"
        '
        'btnAnzLöschen
        '
        Me.btnAnzLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnzLöschen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAnzLöschen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAnzLöschen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAnzLöschen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAnzLöschen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAnzLöschen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnAnzLöschen.Image = Nothing
        Me.btnAnzLöschen.Location = New System.Drawing.Point(236, 429)
        Me.btnAnzLöschen.Name = "btnAnzLöschen"
        Me.btnAnzLöschen.Size = New System.Drawing.Size(125, 24)
        Me.btnAnzLöschen.TabIndex = 35
        Me.btnAnzLöschen.Text = "Anzeige zurücksetzen"
        '
        'btn_copySettingtoRessource
        '
        Me.btn_copySettingtoRessource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_copySettingtoRessource.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_copySettingtoRessource.Image = Nothing
        Me.btn_copySettingtoRessource.Location = New System.Drawing.Point(367, 430)
        Me.btn_copySettingtoRessource.Name = "btn_copySettingtoRessource"
        Me.btn_copySettingtoRessource.Size = New System.Drawing.Size(116, 23)
        Me.btn_copySettingtoRessource.TabIndex = 36
        Me.btn_copySettingtoRessource.Text = "Einst.kopieren"
        '
        'panel_kopieren
        '
        Me.panel_kopieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel_kopieren.Controls.Add(Me.lbox_Ressourcen)
        Me.panel_kopieren.Controls.Add(Me.Label1)
        Me.panel_kopieren.Controls.Add(Me.btn_Kopieren)
        Me.panel_kopieren.Controls.Add(Me.btn_Schliessen)
        Me.panel_kopieren.Location = New System.Drawing.Point(1, 113)
        Me.panel_kopieren.Name = "panel_kopieren"
        Me.panel_kopieren.Size = New System.Drawing.Size(234, 346)
        Me.panel_kopieren.TabIndex = 35
        Me.panel_kopieren.Visible = False
        '
        'lbox_Ressourcen
        '
        Me.lbox_Ressourcen.FormattingEnabled = True
        Me.lbox_Ressourcen.Location = New System.Drawing.Point(8, 60)
        Me.lbox_Ressourcen.Name = "lbox_Ressourcen"
        Me.lbox_Ressourcen.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbox_Ressourcen.Size = New System.Drawing.Size(220, 251)
        Me.lbox_Ressourcen.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 4)
        Me.Label1.MaximumSize = New System.Drawing.Size(200, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 52)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Kopieren der gewählten Einstellung zu der/den unten gewählten Ressource/n" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mehrf" & _
            "achauswahl mit STRG + Mausklick"
        '
        'btn_Kopieren
        '
        Me.btn_Kopieren.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Kopieren.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Kopieren.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Kopieren.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Kopieren.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Kopieren.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Kopieren.Image = Nothing
        Me.btn_Kopieren.Location = New System.Drawing.Point(149, 315)
        Me.btn_Kopieren.Name = "btn_Kopieren"
        Me.btn_Kopieren.Size = New System.Drawing.Size(75, 23)
        Me.btn_Kopieren.TabIndex = 2
        Me.btn_Kopieren.Text = "Kopieren"
        '
        'btn_Schliessen
        '
        Me.btn_Schliessen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Schliessen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Schliessen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Schliessen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Schliessen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Schliessen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Schliessen.Image = Nothing
        Me.btn_Schliessen.Location = New System.Drawing.Point(68, 315)
        Me.btn_Schliessen.Name = "btn_Schliessen"
        Me.btn_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.btn_Schliessen.TabIndex = 1
        Me.btn_Schliessen.Text = "Schliessen"
        '
        'HintergrundOptik
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(700, 459)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.panel_kopieren)
        Me.Controls.Add(Me.btnTerminEintragen)
        Me.Controls.Add(Me.btn_copySettingtoRessource)
        Me.Controls.Add(Me.btnAnzLöschen)
        Me.Controls.Add(Me.btnAendern)
        Me.Controls.Add(Me.gbox_ressource)
        Me.Controls.Add(Me.gbox_wiederholung)
        Me.Controls.Add(Me.gbox_wochentag)
        Me.Controls.Add(Me.gbox_gueltig)
        Me.Controls.Add(Me.gbox_farbe)
        Me.Controls.Add(Me.gbox_zeit)
        Me.Controls.Add(Me.gbox_einstellung)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnEinstellungLoeschen)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HintergrundOptik"
        Me.Text = "Darstellungsoptionen (Exptertenmodus)"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_gueltig.ResumeLayout(False)
        Me.gbox_zeit.ResumeLayout(False)
        Me.gbox_wiederholung.ResumeLayout(False)
        Me.gbox_wochentag.ResumeLayout(False)
        CType(Me.picFarbanzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_farbe.ResumeLayout(False)
        Me.gbox_ressource.ResumeLayout(False)
        Me.gbox_ressource.PerformLayout()
        Me.gbox_einstellung.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_kopieren.ResumeLayout(False)
        Me.panel_kopieren.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
