<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHintergrund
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHintergrund))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.lbl_so = New System.Windows.Forms.Label
        Me.lbl_mo = New System.Windows.Forms.Label
        Me.lbl_di = New System.Windows.Forms.Label
        Me.lbl_mi = New System.Windows.Forms.Label
        Me.lbl_do = New System.Windows.Forms.Label
        Me.lbl_fr = New System.Windows.Forms.Label
        Me.lbl_sa = New System.Windows.Forms.Label
        Me.lbl_mouse = New System.Windows.Forms.Label
        Me.lbl_upDown = New System.Windows.Forms.Label
        Me.lbl_enter = New System.Windows.Forms.Label
        Me.lbl_leer = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnl_scroll = New System.Windows.Forms.Panel
        Me.pnl_grid = New System.Windows.Forms.Panel
        Me.vs_pnl = New System.Windows.Forms.VScrollBar
        Me.cmb_Ressourcen = New Qios.DevSuite.Components.QComboBox
        Me.rb_Kernzeit = New System.Windows.Forms.RadioButton
        Me.rb_sonstige = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.lbl_ressource = New System.Windows.Forms.Label
        Me.gbx_einstellungen = New System.Windows.Forms.GroupBox
        Me.gbx_gueltig = New System.Windows.Forms.GroupBox
        Me.gbox_bis = New System.Windows.Forms.GroupBox
        Me.rb_endeTermin = New System.Windows.Forms.RadioButton
        Me.rb_keinEnde = New System.Windows.Forms.RadioButton
        Me.dt_gueltigBis = New System.Windows.Forms.DateTimePicker
        Me.gbx_von = New System.Windows.Forms.GroupBox
        Me.dt_gueltigVon = New System.Windows.Forms.DateTimePicker
        Me.cbx_gueltig = New System.Windows.Forms.CheckBox
        Me.gbx_wiederholung = New System.Windows.Forms.GroupBox
        Me.num_anzzyklus = New Qios.DevSuite.Components.QNumericUpDown
        Me.rb_monat = New System.Windows.Forms.RadioButton
        Me.rb_woche = New System.Windows.Forms.RadioButton
        Me.gbx_legende = New System.Windows.Forms.GroupBox
        Me.lbl_legende1 = New System.Windows.Forms.Label
        Me.gbx_sonstige = New System.Windows.Forms.GroupBox
        Me.lbl_beschreibung = New System.Windows.Forms.Label
        Me.txt_beschreibung = New System.Windows.Forms.TextBox
        Me.lbl_farbe = New System.Windows.Forms.Label
        Me.btn_farbe = New Qios.DevSuite.Components.QButton
        Me.btn_save = New Qios.DevSuite.Components.QButton
        Me.btn_cancel = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnl_scroll.SuspendLayout()
        Me.gbx_einstellungen.SuspendLayout()
        Me.gbx_gueltig.SuspendLayout()
        Me.gbox_bis.SuspendLayout()
        Me.gbx_von.SuspendLayout()
        Me.gbx_wiederholung.SuspendLayout()
        Me.gbx_legende.SuspendLayout()
        Me.gbx_sonstige.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(794, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "FormHintergrund"
        '
        'lbl_so
        '
        Me.lbl_so.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_so.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_so.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_so.Location = New System.Drawing.Point(192, 196)
        Me.lbl_so.Name = "lbl_so"
        Me.lbl_so.Size = New System.Drawing.Size(24, 24)
        Me.lbl_so.TabIndex = 8
        Me.lbl_so.Text = "SO"
        Me.lbl_so.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_mo
        '
        Me.lbl_mo.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_mo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_mo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mo.Location = New System.Drawing.Point(48, 196)
        Me.lbl_mo.Name = "lbl_mo"
        Me.lbl_mo.Size = New System.Drawing.Size(24, 24)
        Me.lbl_mo.TabIndex = 9
        Me.lbl_mo.Text = "MO"
        Me.lbl_mo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_di
        '
        Me.lbl_di.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_di.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_di.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_di.Location = New System.Drawing.Point(72, 196)
        Me.lbl_di.Name = "lbl_di"
        Me.lbl_di.Size = New System.Drawing.Size(24, 24)
        Me.lbl_di.TabIndex = 10
        Me.lbl_di.Text = "DI"
        Me.lbl_di.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_mi
        '
        Me.lbl_mi.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_mi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_mi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mi.Location = New System.Drawing.Point(96, 196)
        Me.lbl_mi.Name = "lbl_mi"
        Me.lbl_mi.Size = New System.Drawing.Size(24, 24)
        Me.lbl_mi.TabIndex = 11
        Me.lbl_mi.Text = "MI"
        Me.lbl_mi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_do
        '
        Me.lbl_do.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_do.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_do.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_do.Location = New System.Drawing.Point(120, 196)
        Me.lbl_do.Name = "lbl_do"
        Me.lbl_do.Size = New System.Drawing.Size(24, 24)
        Me.lbl_do.TabIndex = 12
        Me.lbl_do.Text = "DO"
        Me.lbl_do.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fr
        '
        Me.lbl_fr.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_fr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fr.Location = New System.Drawing.Point(144, 196)
        Me.lbl_fr.Name = "lbl_fr"
        Me.lbl_fr.Size = New System.Drawing.Size(24, 24)
        Me.lbl_fr.TabIndex = 13
        Me.lbl_fr.Text = "FR"
        Me.lbl_fr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_sa
        '
        Me.lbl_sa.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_sa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_sa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sa.Location = New System.Drawing.Point(168, 196)
        Me.lbl_sa.Name = "lbl_sa"
        Me.lbl_sa.Size = New System.Drawing.Size(24, 24)
        Me.lbl_sa.TabIndex = 14
        Me.lbl_sa.Text = "SA"
        Me.lbl_sa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_mouse
        '
        Me.lbl_mouse.Location = New System.Drawing.Point(192, 66)
        Me.lbl_mouse.Name = "lbl_mouse"
        Me.lbl_mouse.Size = New System.Drawing.Size(128, 32)
        Me.lbl_mouse.TabIndex = 26
        Me.lbl_mouse.Text = "Label10"
        Me.lbl_mouse.Visible = False
        '
        'lbl_upDown
        '
        Me.lbl_upDown.Location = New System.Drawing.Point(170, 66)
        Me.lbl_upDown.Name = "lbl_upDown"
        Me.lbl_upDown.Size = New System.Drawing.Size(128, 32)
        Me.lbl_upDown.TabIndex = 27
        Me.lbl_upDown.Text = "Label10"
        Me.lbl_upDown.Visible = False
        '
        'lbl_enter
        '
        Me.lbl_enter.Location = New System.Drawing.Point(192, 54)
        Me.lbl_enter.Name = "lbl_enter"
        Me.lbl_enter.Size = New System.Drawing.Size(120, 32)
        Me.lbl_enter.TabIndex = 29
        Me.lbl_enter.Text = "Label1"
        Me.lbl_enter.Visible = False
        '
        'lbl_leer
        '
        Me.lbl_leer.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lbl_leer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_leer.Location = New System.Drawing.Point(8, 196)
        Me.lbl_leer.Name = "lbl_leer"
        Me.lbl_leer.Size = New System.Drawing.Size(40, 24)
        Me.lbl_leer.TabIndex = 31
        Me.lbl_leer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnl_scroll)
        Me.Panel1.Controls.Add(Me.vs_pnl)
        Me.Panel1.Location = New System.Drawing.Point(8, 220)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 192)
        Me.Panel1.TabIndex = 32
        '
        'pnl_scroll
        '
        Me.pnl_scroll.Controls.Add(Me.pnl_grid)
        Me.pnl_scroll.Location = New System.Drawing.Point(32, 24)
        Me.pnl_scroll.Name = "pnl_scroll"
        Me.pnl_scroll.Size = New System.Drawing.Size(168, 120)
        Me.pnl_scroll.TabIndex = 31
        '
        'pnl_grid
        '
        Me.pnl_grid.Location = New System.Drawing.Point(48, 0)
        Me.pnl_grid.Name = "pnl_grid"
        Me.pnl_grid.Size = New System.Drawing.Size(90, 90)
        Me.pnl_grid.TabIndex = 29
        '
        'vs_pnl
        '
        Me.vs_pnl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vs_pnl.Location = New System.Drawing.Point(208, 0)
        Me.vs_pnl.Name = "vs_pnl"
        Me.vs_pnl.Size = New System.Drawing.Size(16, 192)
        Me.vs_pnl.TabIndex = 0
        '
        'cmb_Ressourcen
        '
        Me.cmb_Ressourcen.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.cmb_Ressourcen.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_Ressourcen.Location = New System.Drawing.Point(89, 119)
        Me.cmb_Ressourcen.Name = "cmb_Ressourcen"
        Me.cmb_Ressourcen.Size = New System.Drawing.Size(143, 19)
        Me.cmb_Ressourcen.TabIndex = 33
        '
        'rb_Kernzeit
        '
        Me.rb_Kernzeit.Checked = True
        Me.rb_Kernzeit.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_Kernzeit.Location = New System.Drawing.Point(8, 156)
        Me.rb_Kernzeit.Name = "rb_Kernzeit"
        Me.rb_Kernzeit.Size = New System.Drawing.Size(104, 24)
        Me.rb_Kernzeit.TabIndex = 34
        Me.rb_Kernzeit.TabStop = True
        Me.rb_Kernzeit.Text = "KERNZEIT"
        '
        'rb_sonstige
        '
        Me.rb_sonstige.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_sonstige.Location = New System.Drawing.Point(134, 156)
        Me.rb_sonstige.Name = "rb_sonstige"
        Me.rb_sonstige.Size = New System.Drawing.Size(82, 24)
        Me.rb_sonstige.TabIndex = 35
        Me.rb_sonstige.Text = "SONSTIGE"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 40)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(168, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 43)
        Me.ListBox1.TabIndex = 38
        Me.ListBox1.Visible = False
        '
        'lbl_ressource
        '
        Me.lbl_ressource.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_ressource.Location = New System.Drawing.Point(5, 116)
        Me.lbl_ressource.Name = "lbl_ressource"
        Me.lbl_ressource.Size = New System.Drawing.Size(80, 24)
        Me.lbl_ressource.TabIndex = 41
        Me.lbl_ressource.Text = "RESSOURCE:"
        Me.lbl_ressource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbx_einstellungen
        '
        Me.gbx_einstellungen.Controls.Add(Me.gbx_gueltig)
        Me.gbx_einstellungen.Controls.Add(Me.gbx_wiederholung)
        Me.gbx_einstellungen.Controls.Add(Me.gbx_legende)
        Me.gbx_einstellungen.Controls.Add(Me.gbx_sonstige)
        Me.gbx_einstellungen.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbx_einstellungen.Location = New System.Drawing.Point(248, 116)
        Me.gbx_einstellungen.Name = "gbx_einstellungen"
        Me.gbx_einstellungen.Size = New System.Drawing.Size(515, 322)
        Me.gbx_einstellungen.TabIndex = 42
        Me.gbx_einstellungen.TabStop = False
        Me.gbx_einstellungen.Text = "EINSTELLUNGEN"
        '
        'gbx_gueltig
        '
        Me.gbx_gueltig.Controls.Add(Me.gbox_bis)
        Me.gbx_gueltig.Controls.Add(Me.gbx_von)
        Me.gbx_gueltig.Controls.Add(Me.cbx_gueltig)
        Me.gbx_gueltig.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbx_gueltig.Location = New System.Drawing.Point(246, 143)
        Me.gbx_gueltig.Name = "gbx_gueltig"
        Me.gbx_gueltig.Size = New System.Drawing.Size(232, 168)
        Me.gbx_gueltig.TabIndex = 42
        Me.gbx_gueltig.TabStop = False
        Me.gbx_gueltig.Text = "Gültigkeit"
        '
        'gbox_bis
        '
        Me.gbox_bis.Controls.Add(Me.rb_endeTermin)
        Me.gbox_bis.Controls.Add(Me.rb_keinEnde)
        Me.gbox_bis.Controls.Add(Me.dt_gueltigBis)
        Me.gbox_bis.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbox_bis.Location = New System.Drawing.Point(8, 88)
        Me.gbox_bis.Name = "gbox_bis"
        Me.gbox_bis.Size = New System.Drawing.Size(216, 72)
        Me.gbox_bis.TabIndex = 16
        Me.gbox_bis.TabStop = False
        Me.gbox_bis.Text = "BIS"
        '
        'rb_endeTermin
        '
        Me.rb_endeTermin.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_endeTermin.Location = New System.Drawing.Point(12, 44)
        Me.rb_endeTermin.Name = "rb_endeTermin"
        Me.rb_endeTermin.Size = New System.Drawing.Size(112, 24)
        Me.rb_endeTermin.TabIndex = 17
        Me.rb_endeTermin.Text = "ENDET am:"
        '
        'rb_keinEnde
        '
        Me.rb_keinEnde.Checked = True
        Me.rb_keinEnde.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_keinEnde.Location = New System.Drawing.Point(12, 20)
        Me.rb_keinEnde.Name = "rb_keinEnde"
        Me.rb_keinEnde.Size = New System.Drawing.Size(112, 24)
        Me.rb_keinEnde.TabIndex = 16
        Me.rb_keinEnde.TabStop = True
        Me.rb_keinEnde.Text = "KEIN ENDEdatum"
        '
        'dt_gueltigBis
        '
        Me.dt_gueltigBis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_gueltigBis.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_gueltigBis.Location = New System.Drawing.Point(124, 44)
        Me.dt_gueltigBis.Name = "dt_gueltigBis"
        Me.dt_gueltigBis.Size = New System.Drawing.Size(80, 20)
        Me.dt_gueltigBis.TabIndex = 15
        '
        'gbx_von
        '
        Me.gbx_von.Controls.Add(Me.dt_gueltigVon)
        Me.gbx_von.Location = New System.Drawing.Point(8, 40)
        Me.gbx_von.Name = "gbx_von"
        Me.gbx_von.Size = New System.Drawing.Size(216, 40)
        Me.gbx_von.TabIndex = 15
        Me.gbx_von.TabStop = False
        Me.gbx_von.Text = "VON"
        '
        'dt_gueltigVon
        '
        Me.dt_gueltigVon.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_gueltigVon.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_gueltigVon.Location = New System.Drawing.Point(8, 16)
        Me.dt_gueltigVon.Name = "dt_gueltigVon"
        Me.dt_gueltigVon.Size = New System.Drawing.Size(80, 20)
        Me.dt_gueltigVon.TabIndex = 1
        '
        'cbx_gueltig
        '
        Me.cbx_gueltig.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.cbx_gueltig.Location = New System.Drawing.Point(8, 16)
        Me.cbx_gueltig.Name = "cbx_gueltig"
        Me.cbx_gueltig.Size = New System.Drawing.Size(184, 16)
        Me.cbx_gueltig.TabIndex = 2
        Me.cbx_gueltig.Text = "Eingrenzen (Von / Bis)"
        '
        'gbx_wiederholung
        '
        Me.gbx_wiederholung.Controls.Add(Me.num_anzzyklus)
        Me.gbx_wiederholung.Controls.Add(Me.rb_monat)
        Me.gbx_wiederholung.Controls.Add(Me.rb_woche)
        Me.gbx_wiederholung.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbx_wiederholung.Location = New System.Drawing.Point(246, 24)
        Me.gbx_wiederholung.Name = "gbx_wiederholung"
        Me.gbx_wiederholung.Size = New System.Drawing.Size(232, 72)
        Me.gbx_wiederholung.TabIndex = 41
        Me.gbx_wiederholung.TabStop = False
        Me.gbx_wiederholung.Text = "WIEDER"
        '
        'num_anzzyklus
        '
        Me.num_anzzyklus.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.num_anzzyklus.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.num_anzzyklus.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.num_anzzyklus.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.num_anzzyklus.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.num_anzzyklus.FormatString = "###0"
        Me.num_anzzyklus.Location = New System.Drawing.Point(8, 16)
        Me.num_anzzyklus.MaximumValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num_anzzyklus.MinimumValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_anzzyklus.Name = "num_anzzyklus"
        Me.num_anzzyklus.NumericValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_anzzyklus.Size = New System.Drawing.Size(40, 19)
        Me.num_anzzyklus.TabIndex = 7
        Me.num_anzzyklus.Text = "1"
        '
        'rb_monat
        '
        Me.rb_monat.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_monat.Location = New System.Drawing.Point(64, 40)
        Me.rb_monat.Name = "rb_monat"
        Me.rb_monat.Size = New System.Drawing.Size(128, 24)
        Me.rb_monat.TabIndex = 6
        Me.rb_monat.Text = "MONAT(E)"
        '
        'rb_woche
        '
        Me.rb_woche.Checked = True
        Me.rb_woche.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_woche.Location = New System.Drawing.Point(64, 16)
        Me.rb_woche.Name = "rb_woche"
        Me.rb_woche.Size = New System.Drawing.Size(128, 24)
        Me.rb_woche.TabIndex = 4
        Me.rb_woche.TabStop = True
        Me.rb_woche.Text = "WOCHE(N)"
        '
        'gbx_legende
        '
        Me.gbx_legende.Controls.Add(Me.lbl_legende1)
        Me.gbx_legende.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbx_legende.Location = New System.Drawing.Point(8, 143)
        Me.gbx_legende.Name = "gbx_legende"
        Me.gbx_legende.Size = New System.Drawing.Size(232, 168)
        Me.gbx_legende.TabIndex = 44
        Me.gbx_legende.TabStop = False
        Me.gbx_legende.Text = "LEGENDE"
        '
        'lbl_legende1
        '
        Me.lbl_legende1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_legende1.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_legende1.Location = New System.Drawing.Point(8, 24)
        Me.lbl_legende1.Name = "lbl_legende1"
        Me.lbl_legende1.Size = New System.Drawing.Size(216, 136)
        Me.lbl_legende1.TabIndex = 44
        Me.lbl_legende1.Text = "LEGENDE"
        '
        'gbx_sonstige
        '
        Me.gbx_sonstige.Controls.Add(Me.lbl_beschreibung)
        Me.gbx_sonstige.Controls.Add(Me.txt_beschreibung)
        Me.gbx_sonstige.Controls.Add(Me.lbl_farbe)
        Me.gbx_sonstige.Controls.Add(Me.btn_farbe)
        Me.gbx_sonstige.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbx_sonstige.Location = New System.Drawing.Point(8, 24)
        Me.gbx_sonstige.Name = "gbx_sonstige"
        Me.gbx_sonstige.Size = New System.Drawing.Size(232, 112)
        Me.gbx_sonstige.TabIndex = 37
        Me.gbx_sonstige.TabStop = False
        Me.gbx_sonstige.Text = "SNST"
        '
        'lbl_beschreibung
        '
        Me.lbl_beschreibung.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_beschreibung.Location = New System.Drawing.Point(8, 16)
        Me.lbl_beschreibung.Name = "lbl_beschreibung"
        Me.lbl_beschreibung.Size = New System.Drawing.Size(112, 24)
        Me.lbl_beschreibung.TabIndex = 3
        Me.lbl_beschreibung.Text = "BESCHREIBUNG"
        Me.lbl_beschreibung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_beschreibung
        '
        Me.txt_beschreibung.Location = New System.Drawing.Point(8, 40)
        Me.txt_beschreibung.Name = "txt_beschreibung"
        Me.txt_beschreibung.Size = New System.Drawing.Size(208, 20)
        Me.txt_beschreibung.TabIndex = 2
        '
        'lbl_farbe
        '
        Me.lbl_farbe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_farbe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_farbe.Location = New System.Drawing.Point(96, 72)
        Me.lbl_farbe.Name = "lbl_farbe"
        Me.lbl_farbe.Size = New System.Drawing.Size(88, 24)
        Me.lbl_farbe.TabIndex = 1
        Me.lbl_farbe.Visible = False
        '
        'btn_farbe
        '
        Me.btn_farbe.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_farbe.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_farbe.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_farbe.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_farbe.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_farbe.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_farbe.Image = Nothing
        Me.btn_farbe.Location = New System.Drawing.Point(8, 72)
        Me.btn_farbe.Name = "btn_farbe"
        Me.btn_farbe.Size = New System.Drawing.Size(80, 24)
        Me.btn_farbe.TabIndex = 0
        Me.btn_farbe.Text = "FARBE"
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_save.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_save.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_save.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_save.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_save.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_save.Image = Nothing
        Me.btn_save.Location = New System.Drawing.Point(600, 456)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(88, 24)
        Me.btn_save.TabIndex = 45
        Me.btn_save.Text = "SPEICHERN"
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_cancel.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_cancel.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_cancel.Image = Nothing
        Me.btn_cancel.Location = New System.Drawing.Point(694, 456)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 24)
        Me.btn_cancel.TabIndex = 46
        Me.btn_cancel.Text = "ABBRECHEN"
        '
        'FormHintergrund
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(794, 492)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(70, 70, 70), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.gbx_einstellungen)
        Me.Controls.Add(Me.lbl_ressource)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rb_sonstige)
        Me.Controls.Add(Me.rb_Kernzeit)
        Me.Controls.Add(Me.cmb_Ressourcen)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_leer)
        Me.Controls.Add(Me.lbl_enter)
        Me.Controls.Add(Me.lbl_upDown)
        Me.Controls.Add(Me.lbl_mouse)
        Me.Controls.Add(Me.lbl_sa)
        Me.Controls.Add(Me.lbl_fr)
        Me.Controls.Add(Me.lbl_do)
        Me.Controls.Add(Me.lbl_mi)
        Me.Controls.Add(Me.lbl_di)
        Me.Controls.Add(Me.lbl_mo)
        Me.Controls.Add(Me.lbl_so)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormHintergrund"
        Me.ShowInTaskbar = False
        Me.Text = "FormHintergrund"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnl_scroll.ResumeLayout(False)
        Me.gbx_einstellungen.ResumeLayout(False)
        Me.gbx_gueltig.ResumeLayout(False)
        Me.gbox_bis.ResumeLayout(False)
        Me.gbx_von.ResumeLayout(False)
        Me.gbx_wiederholung.ResumeLayout(False)
        Me.gbx_legende.ResumeLayout(False)
        Me.gbx_sonstige.ResumeLayout(False)
        Me.gbx_sonstige.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents lbl_so As System.Windows.Forms.Label
    Friend WithEvents lbl_mo As System.Windows.Forms.Label
    Friend WithEvents lbl_di As System.Windows.Forms.Label
    Friend WithEvents lbl_mi As System.Windows.Forms.Label
    Friend WithEvents lbl_do As System.Windows.Forms.Label
    Friend WithEvents lbl_fr As System.Windows.Forms.Label
    Friend WithEvents lbl_sa As System.Windows.Forms.Label
    Friend WithEvents lbl_mouse As System.Windows.Forms.Label
    Friend WithEvents lbl_upDown As System.Windows.Forms.Label
    Friend WithEvents lbl_enter As System.Windows.Forms.Label
    Friend WithEvents lbl_leer As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents vs_pnl As System.Windows.Forms.VScrollBar
    Friend WithEvents pnl_scroll As System.Windows.Forms.Panel
    Friend WithEvents pnl_grid As System.Windows.Forms.Panel
    Friend WithEvents cmb_Ressourcen As Qios.DevSuite.Components.QComboBox
    Friend WithEvents rb_Kernzeit As System.Windows.Forms.RadioButton
    Friend WithEvents rb_sonstige As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents lbl_ressource As System.Windows.Forms.Label
    Friend WithEvents gbx_sonstige As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_beschreibung As System.Windows.Forms.Label
    Friend WithEvents txt_beschreibung As System.Windows.Forms.TextBox
    Friend WithEvents lbl_farbe As System.Windows.Forms.Label
    Friend WithEvents btn_farbe As Qios.DevSuite.Components.QButton
    Friend WithEvents gbx_gueltig As System.Windows.Forms.GroupBox
    Friend WithEvents cbx_gueltig As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_wiederholung As System.Windows.Forms.GroupBox
    Friend WithEvents num_anzzyklus As Qios.DevSuite.Components.QNumericUpDown
    Friend WithEvents rb_monat As System.Windows.Forms.RadioButton
    Friend WithEvents rb_woche As System.Windows.Forms.RadioButton
    Friend WithEvents gbx_von As System.Windows.Forms.GroupBox
    Friend WithEvents dt_gueltigVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbox_bis As System.Windows.Forms.GroupBox
    Friend WithEvents rb_endeTermin As System.Windows.Forms.RadioButton
    Friend WithEvents rb_keinEnde As System.Windows.Forms.RadioButton
    Friend WithEvents dt_gueltigBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbx_legende As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_legende1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_cancel As Qios.DevSuite.Components.QButton
    Friend WithEvents gbx_einstellungen As System.Windows.Forms.GroupBox
End Class
