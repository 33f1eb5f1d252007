<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSerientermin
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

    Friend WithEvents gbx_termin As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_serienmuster As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_seriendauer As System.Windows.Forms.GroupBox
    Friend WithEvents rb_taeglich As System.Windows.Forms.RadioButton
    Friend WithEvents rb_woechentlich As System.Windows.Forms.RadioButton
    Friend WithEvents rb_monatlich As System.Windows.Forms.RadioButton
    Friend WithEvents rb_jaehrlich As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_taeglich As System.Windows.Forms.Panel
    Friend WithEvents pnl_monatlich As System.Windows.Forms.Panel
    Friend WithEvents rb_t_arbeitstag As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_t_alle As System.Windows.Forms.Label
    Friend WithEvents lbl_w_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_w_1 As System.Windows.Forms.Label
    Friend WithEvents cbx_di As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_mi As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_so As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_fr As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_sa As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_do As System.Windows.Forms.CheckBox
    Friend WithEvents pnl_jaehrlich As System.Windows.Forms.Panel
    Friend WithEvents pnl_woechentlich As System.Windows.Forms.Panel
    Friend WithEvents rb_t_alle As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_j_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_j_2 As System.Windows.Forms.Label
    Friend WithEvents cmb_j_monat As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_m_1 As System.Windows.Forms.Label
    Friend WithEvents num_t_alle As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_j_alle As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbx_mo As System.Windows.Forms.CheckBox
    Friend WithEvents num_m_tag As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_m_2 As System.Windows.Forms.Label
    Friend WithEvents num_m_monat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_m_3 As System.Windows.Forms.Label
    Friend WithEvents cmb_ende_zeit As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_beginn_zeit As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_beginn_zeit As System.Windows.Forms.Label
    Friend WithEvents lbl_beginn_datum As System.Windows.Forms.Label
    Friend WithEvents dt_datumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents rb_endeTermin As System.Windows.Forms.RadioButton
    Friend WithEvents rb_endeAnzahl As System.Windows.Forms.RadioButton
    Friend WithEvents rb_keinEnde As System.Windows.Forms.RadioButton
    Friend WithEvents dt_datumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbx_trenner As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ende_zeit As System.Windows.Forms.Label
    Friend WithEvents lbl_endeAnzahl As System.Windows.Forms.Label
    Friend WithEvents num_endeAnzahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_w_alle As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_abbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_serienentfernen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSerientermin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.gbx_termin = New System.Windows.Forms.GroupBox
        Me.cmb_ende_zeit = New System.Windows.Forms.ComboBox
        Me.cmb_beginn_zeit = New System.Windows.Forms.ComboBox
        Me.lbl_ende_zeit = New System.Windows.Forms.Label
        Me.lbl_beginn_zeit = New System.Windows.Forms.Label
        Me.gbx_serienmuster = New System.Windows.Forms.GroupBox
        Me.pnl_monatlich = New System.Windows.Forms.Panel
        Me.lbl_m_3 = New System.Windows.Forms.Label
        Me.num_m_monat = New System.Windows.Forms.NumericUpDown
        Me.num_m_tag = New System.Windows.Forms.NumericUpDown
        Me.lbl_m_1 = New System.Windows.Forms.Label
        Me.lbl_m_2 = New System.Windows.Forms.Label
        Me.gbx_trenner = New System.Windows.Forms.GroupBox
        Me.pnl_jaehrlich = New System.Windows.Forms.Panel
        Me.lbl_j_1 = New System.Windows.Forms.Label
        Me.cmb_j_monat = New System.Windows.Forms.ComboBox
        Me.num_j_alle = New System.Windows.Forms.NumericUpDown
        Me.lbl_j_2 = New System.Windows.Forms.Label
        Me.rb_jaehrlich = New System.Windows.Forms.RadioButton
        Me.pnl_woechentlich = New System.Windows.Forms.Panel
        Me.num_w_alle = New System.Windows.Forms.NumericUpDown
        Me.cbx_do = New System.Windows.Forms.CheckBox
        Me.cbx_sa = New System.Windows.Forms.CheckBox
        Me.cbx_fr = New System.Windows.Forms.CheckBox
        Me.cbx_so = New System.Windows.Forms.CheckBox
        Me.cbx_mi = New System.Windows.Forms.CheckBox
        Me.cbx_di = New System.Windows.Forms.CheckBox
        Me.cbx_mo = New System.Windows.Forms.CheckBox
        Me.lbl_w_1 = New System.Windows.Forms.Label
        Me.lbl_w_2 = New System.Windows.Forms.Label
        Me.rb_monatlich = New System.Windows.Forms.RadioButton
        Me.rb_woechentlich = New System.Windows.Forms.RadioButton
        Me.rb_taeglich = New System.Windows.Forms.RadioButton
        Me.pnl_taeglich = New System.Windows.Forms.Panel
        Me.num_t_alle = New System.Windows.Forms.NumericUpDown
        Me.lbl_t_alle = New System.Windows.Forms.Label
        Me.rb_t_arbeitstag = New System.Windows.Forms.RadioButton
        Me.rb_t_alle = New System.Windows.Forms.RadioButton
        Me.gbx_seriendauer = New System.Windows.Forms.GroupBox
        Me.btn_serienentfernen = New Qios.DevSuite.Components.QButton
        Me.num_endeAnzahl = New System.Windows.Forms.NumericUpDown
        Me.lbl_endeAnzahl = New System.Windows.Forms.Label
        Me.dt_datumBis = New System.Windows.Forms.DateTimePicker
        Me.rb_endeTermin = New System.Windows.Forms.RadioButton
        Me.rb_endeAnzahl = New System.Windows.Forms.RadioButton
        Me.rb_keinEnde = New System.Windows.Forms.RadioButton
        Me.dt_datumVon = New System.Windows.Forms.DateTimePicker
        Me.lbl_beginn_datum = New System.Windows.Forms.Label
        Me.btn_abbrechen = New Qios.DevSuite.Components.QButton
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_termin.SuspendLayout()
        Me.gbx_serienmuster.SuspendLayout()
        Me.pnl_monatlich.SuspendLayout()
        CType(Me.num_m_monat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_m_tag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_jaehrlich.SuspendLayout()
        CType(Me.num_j_alle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_woechentlich.SuspendLayout()
        CType(Me.num_w_alle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_taeglich.SuspendLayout()
        CType(Me.num_t_alle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_seriendauer.SuspendLayout()
        CType(Me.num_endeAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(546, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "FormSerientermin"
        '
        'gbx_termin
        '
        Me.gbx_termin.Controls.Add(Me.cmb_ende_zeit)
        Me.gbx_termin.Controls.Add(Me.cmb_beginn_zeit)
        Me.gbx_termin.Controls.Add(Me.lbl_ende_zeit)
        Me.gbx_termin.Controls.Add(Me.lbl_beginn_zeit)
        Me.gbx_termin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbx_termin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbx_termin.Location = New System.Drawing.Point(8, 120)
        Me.gbx_termin.Name = "gbx_termin"
        Me.gbx_termin.Size = New System.Drawing.Size(536, 48)
        Me.gbx_termin.TabIndex = 0
        Me.gbx_termin.TabStop = False
        Me.gbx_termin.Text = "termin"
        '
        'cmb_ende_zeit
        '
        Me.cmb_ende_zeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmb_ende_zeit.CausesValidation = False
        Me.cmb_ende_zeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ende_zeit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_ende_zeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ende_zeit.ForeColor = System.Drawing.Color.White
        Me.cmb_ende_zeit.Location = New System.Drawing.Point(296, 16)
        Me.cmb_ende_zeit.Name = "cmb_ende_zeit"
        Me.cmb_ende_zeit.Size = New System.Drawing.Size(120, 23)
        Me.cmb_ende_zeit.TabIndex = 3
        '
        'cmb_beginn_zeit
        '
        Me.cmb_beginn_zeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmb_beginn_zeit.CausesValidation = False
        Me.cmb_beginn_zeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_beginn_zeit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_beginn_zeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_beginn_zeit.ForeColor = System.Drawing.Color.White
        Me.cmb_beginn_zeit.Location = New System.Drawing.Point(64, 16)
        Me.cmb_beginn_zeit.Name = "cmb_beginn_zeit"
        Me.cmb_beginn_zeit.Size = New System.Drawing.Size(120, 23)
        Me.cmb_beginn_zeit.TabIndex = 2
        '
        'lbl_ende_zeit
        '
        Me.lbl_ende_zeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_ende_zeit.Location = New System.Drawing.Point(240, 16)
        Me.lbl_ende_zeit.Name = "lbl_ende_zeit"
        Me.lbl_ende_zeit.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ende_zeit.TabIndex = 1
        Me.lbl_ende_zeit.Text = "Ende:"
        Me.lbl_ende_zeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_beginn_zeit
        '
        Me.lbl_beginn_zeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_beginn_zeit.Location = New System.Drawing.Point(8, 16)
        Me.lbl_beginn_zeit.Name = "lbl_beginn_zeit"
        Me.lbl_beginn_zeit.Size = New System.Drawing.Size(56, 24)
        Me.lbl_beginn_zeit.TabIndex = 0
        Me.lbl_beginn_zeit.Text = "Beginn:"
        Me.lbl_beginn_zeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbx_serienmuster
        '
        Me.gbx_serienmuster.Controls.Add(Me.pnl_monatlich)
        Me.gbx_serienmuster.Controls.Add(Me.gbx_trenner)
        Me.gbx_serienmuster.Controls.Add(Me.pnl_jaehrlich)
        Me.gbx_serienmuster.Controls.Add(Me.rb_jaehrlich)
        Me.gbx_serienmuster.Controls.Add(Me.pnl_woechentlich)
        Me.gbx_serienmuster.Controls.Add(Me.rb_monatlich)
        Me.gbx_serienmuster.Controls.Add(Me.rb_woechentlich)
        Me.gbx_serienmuster.Controls.Add(Me.rb_taeglich)
        Me.gbx_serienmuster.Controls.Add(Me.pnl_taeglich)
        Me.gbx_serienmuster.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbx_serienmuster.Location = New System.Drawing.Point(8, 173)
        Me.gbx_serienmuster.Name = "gbx_serienmuster"
        Me.gbx_serienmuster.Size = New System.Drawing.Size(536, 120)
        Me.gbx_serienmuster.TabIndex = 1
        Me.gbx_serienmuster.TabStop = False
        Me.gbx_serienmuster.Text = "Muster"
        '
        'pnl_monatlich
        '
        Me.pnl_monatlich.Controls.Add(Me.lbl_m_3)
        Me.pnl_monatlich.Controls.Add(Me.num_m_monat)
        Me.pnl_monatlich.Controls.Add(Me.num_m_tag)
        Me.pnl_monatlich.Controls.Add(Me.lbl_m_1)
        Me.pnl_monatlich.Controls.Add(Me.lbl_m_2)
        Me.pnl_monatlich.Location = New System.Drawing.Point(222, 97)
        Me.pnl_monatlich.Name = "pnl_monatlich"
        Me.pnl_monatlich.Size = New System.Drawing.Size(392, 96)
        Me.pnl_monatlich.TabIndex = 9
        '
        'lbl_m_3
        '
        Me.lbl_m_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_m_3.Location = New System.Drawing.Point(200, 8)
        Me.lbl_m_3.Name = "lbl_m_3"
        Me.lbl_m_3.Size = New System.Drawing.Size(64, 24)
        Me.lbl_m_3.TabIndex = 23
        Me.lbl_m_3.Text = "Monats"
        Me.lbl_m_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num_m_monat
        '
        Me.num_m_monat.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.num_m_monat.ForeColor = System.Drawing.Color.White
        Me.num_m_monat.Location = New System.Drawing.Point(152, 8)
        Me.num_m_monat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_m_monat.Name = "num_m_monat"
        Me.num_m_monat.Size = New System.Drawing.Size(40, 20)
        Me.num_m_monat.TabIndex = 22
        Me.num_m_monat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num_m_tag
        '
        Me.num_m_tag.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.num_m_tag.ForeColor = System.Drawing.Color.White
        Me.num_m_tag.Location = New System.Drawing.Point(48, 8)
        Me.num_m_tag.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.num_m_tag.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_m_tag.Name = "num_m_tag"
        Me.num_m_tag.Size = New System.Drawing.Size(40, 20)
        Me.num_m_tag.TabIndex = 21
        Me.num_m_tag.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_m_1
        '
        Me.lbl_m_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_m_1.Location = New System.Drawing.Point(8, 8)
        Me.lbl_m_1.Name = "lbl_m_1"
        Me.lbl_m_1.Size = New System.Drawing.Size(32, 24)
        Me.lbl_m_1.TabIndex = 20
        Me.lbl_m_1.Text = "Am"
        Me.lbl_m_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_m_2
        '
        Me.lbl_m_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_m_2.Location = New System.Drawing.Point(88, 8)
        Me.lbl_m_2.Name = "lbl_m_2"
        Me.lbl_m_2.Size = New System.Drawing.Size(64, 24)
        Me.lbl_m_2.TabIndex = 19
        Me.lbl_m_2.Text = ". Tag jedes"
        Me.lbl_m_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbx_trenner
        '
        Me.gbx_trenner.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbx_trenner.Location = New System.Drawing.Point(120, 16)
        Me.gbx_trenner.Name = "gbx_trenner"
        Me.gbx_trenner.Size = New System.Drawing.Size(8, 96)
        Me.gbx_trenner.TabIndex = 11
        Me.gbx_trenner.TabStop = False
        '
        'pnl_jaehrlich
        '
        Me.pnl_jaehrlich.Controls.Add(Me.lbl_j_1)
        Me.pnl_jaehrlich.Controls.Add(Me.cmb_j_monat)
        Me.pnl_jaehrlich.Controls.Add(Me.num_j_alle)
        Me.pnl_jaehrlich.Controls.Add(Me.lbl_j_2)
        Me.pnl_jaehrlich.Location = New System.Drawing.Point(133, 70)
        Me.pnl_jaehrlich.Name = "pnl_jaehrlich"
        Me.pnl_jaehrlich.Size = New System.Drawing.Size(392, 96)
        Me.pnl_jaehrlich.TabIndex = 10
        '
        'lbl_j_1
        '
        Me.lbl_j_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_j_1.Location = New System.Drawing.Point(8, 8)
        Me.lbl_j_1.Name = "lbl_j_1"
        Me.lbl_j_1.Size = New System.Drawing.Size(40, 24)
        Me.lbl_j_1.TabIndex = 16
        Me.lbl_j_1.Text = "Jeden"
        Me.lbl_j_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_j_monat
        '
        Me.cmb_j_monat.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmb_j_monat.CausesValidation = False
        Me.cmb_j_monat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_j_monat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_j_monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_j_monat.ForeColor = System.Drawing.Color.White
        Me.cmb_j_monat.Items.AddRange(New Object() {"Jan", "Feb", "mar", "apr", "mai", "jun"})
        Me.cmb_j_monat.Location = New System.Drawing.Point(104, 8)
        Me.cmb_j_monat.Name = "cmb_j_monat"
        Me.cmb_j_monat.Size = New System.Drawing.Size(120, 23)
        Me.cmb_j_monat.TabIndex = 18
        '
        'num_j_alle
        '
        Me.num_j_alle.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.num_j_alle.ForeColor = System.Drawing.Color.White
        Me.num_j_alle.Location = New System.Drawing.Point(48, 8)
        Me.num_j_alle.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.num_j_alle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_j_alle.Name = "num_j_alle"
        Me.num_j_alle.Size = New System.Drawing.Size(40, 20)
        Me.num_j_alle.TabIndex = 17
        Me.num_j_alle.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_j_2
        '
        Me.lbl_j_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_j_2.Location = New System.Drawing.Point(88, 8)
        Me.lbl_j_2.Name = "lbl_j_2"
        Me.lbl_j_2.Size = New System.Drawing.Size(8, 24)
        Me.lbl_j_2.TabIndex = 15
        Me.lbl_j_2.Text = "."
        Me.lbl_j_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rb_jaehrlich
        '
        Me.rb_jaehrlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_jaehrlich.Location = New System.Drawing.Point(8, 88)
        Me.rb_jaehrlich.Name = "rb_jaehrlich"
        Me.rb_jaehrlich.Size = New System.Drawing.Size(112, 24)
        Me.rb_jaehrlich.TabIndex = 3
        Me.rb_jaehrlich.Text = "jahr"
        '
        'pnl_woechentlich
        '
        Me.pnl_woechentlich.Controls.Add(Me.num_w_alle)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_do)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_sa)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_fr)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_so)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_mi)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_di)
        Me.pnl_woechentlich.Controls.Add(Me.cbx_mo)
        Me.pnl_woechentlich.Controls.Add(Me.lbl_w_1)
        Me.pnl_woechentlich.Controls.Add(Me.lbl_w_2)
        Me.pnl_woechentlich.Location = New System.Drawing.Point(133, 100)
        Me.pnl_woechentlich.Name = "pnl_woechentlich"
        Me.pnl_woechentlich.Size = New System.Drawing.Size(392, 96)
        Me.pnl_woechentlich.TabIndex = 8
        '
        'num_w_alle
        '
        Me.num_w_alle.Location = New System.Drawing.Point(72, 8)
        Me.num_w_alle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_w_alle.Name = "num_w_alle"
        Me.num_w_alle.Size = New System.Drawing.Size(40, 20)
        Me.num_w_alle.TabIndex = 14
        Me.num_w_alle.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbx_do
        '
        Me.cbx_do.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_do.Location = New System.Drawing.Point(248, 32)
        Me.cbx_do.Name = "cbx_do"
        Me.cbx_do.Size = New System.Drawing.Size(80, 24)
        Me.cbx_do.TabIndex = 13
        Me.cbx_do.Text = "Donnerstag"
        '
        'cbx_sa
        '
        Me.cbx_sa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_sa.Location = New System.Drawing.Point(88, 56)
        Me.cbx_sa.Name = "cbx_sa"
        Me.cbx_sa.Size = New System.Drawing.Size(80, 24)
        Me.cbx_sa.TabIndex = 12
        Me.cbx_sa.Text = "Samstag"
        '
        'cbx_fr
        '
        Me.cbx_fr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_fr.Location = New System.Drawing.Point(8, 56)
        Me.cbx_fr.Name = "cbx_fr"
        Me.cbx_fr.Size = New System.Drawing.Size(80, 24)
        Me.cbx_fr.TabIndex = 11
        Me.cbx_fr.Text = "Freitag"
        '
        'cbx_so
        '
        Me.cbx_so.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_so.Location = New System.Drawing.Point(168, 56)
        Me.cbx_so.Name = "cbx_so"
        Me.cbx_so.Size = New System.Drawing.Size(80, 24)
        Me.cbx_so.TabIndex = 10
        Me.cbx_so.Text = "Sonntag"
        '
        'cbx_mi
        '
        Me.cbx_mi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_mi.Location = New System.Drawing.Point(168, 32)
        Me.cbx_mi.Name = "cbx_mi"
        Me.cbx_mi.Size = New System.Drawing.Size(80, 24)
        Me.cbx_mi.TabIndex = 9
        Me.cbx_mi.Text = "Mittwoch"
        '
        'cbx_di
        '
        Me.cbx_di.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_di.Location = New System.Drawing.Point(88, 32)
        Me.cbx_di.Name = "cbx_di"
        Me.cbx_di.Size = New System.Drawing.Size(80, 24)
        Me.cbx_di.TabIndex = 8
        Me.cbx_di.Text = "Dienstag"
        '
        'cbx_mo
        '
        Me.cbx_mo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_mo.Location = New System.Drawing.Point(8, 32)
        Me.cbx_mo.Name = "cbx_mo"
        Me.cbx_mo.Size = New System.Drawing.Size(80, 24)
        Me.cbx_mo.TabIndex = 7
        Me.cbx_mo.Text = "Montag"
        '
        'lbl_w_1
        '
        Me.lbl_w_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_w_1.Location = New System.Drawing.Point(8, 8)
        Me.lbl_w_1.Name = "lbl_w_1"
        Me.lbl_w_1.Size = New System.Drawing.Size(64, 24)
        Me.lbl_w_1.TabIndex = 6
        Me.lbl_w_1.Text = "Jede/Alle"
        Me.lbl_w_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_w_2
        '
        Me.lbl_w_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_w_2.Location = New System.Drawing.Point(120, 8)
        Me.lbl_w_2.Name = "lbl_w_2"
        Me.lbl_w_2.Size = New System.Drawing.Size(80, 24)
        Me.lbl_w_2.TabIndex = 5
        Me.lbl_w_2.Text = "Woche(n) am"
        Me.lbl_w_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rb_monatlich
        '
        Me.rb_monatlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_monatlich.Location = New System.Drawing.Point(8, 64)
        Me.rb_monatlich.Name = "rb_monatlich"
        Me.rb_monatlich.Size = New System.Drawing.Size(112, 24)
        Me.rb_monatlich.TabIndex = 2
        Me.rb_monatlich.Text = "monat"
        '
        'rb_woechentlich
        '
        Me.rb_woechentlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_woechentlich.Location = New System.Drawing.Point(8, 40)
        Me.rb_woechentlich.Name = "rb_woechentlich"
        Me.rb_woechentlich.Size = New System.Drawing.Size(112, 24)
        Me.rb_woechentlich.TabIndex = 1
        Me.rb_woechentlich.Text = "woche"
        '
        'rb_taeglich
        '
        Me.rb_taeglich.Checked = True
        Me.rb_taeglich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_taeglich.Location = New System.Drawing.Point(8, 16)
        Me.rb_taeglich.Name = "rb_taeglich"
        Me.rb_taeglich.Size = New System.Drawing.Size(112, 24)
        Me.rb_taeglich.TabIndex = 0
        Me.rb_taeglich.TabStop = True
        Me.rb_taeglich.Text = "tag"
        '
        'pnl_taeglich
        '
        Me.pnl_taeglich.Controls.Add(Me.num_t_alle)
        Me.pnl_taeglich.Controls.Add(Me.lbl_t_alle)
        Me.pnl_taeglich.Controls.Add(Me.rb_t_arbeitstag)
        Me.pnl_taeglich.Controls.Add(Me.rb_t_alle)
        Me.pnl_taeglich.Location = New System.Drawing.Point(136, 8)
        Me.pnl_taeglich.Name = "pnl_taeglich"
        Me.pnl_taeglich.Size = New System.Drawing.Size(392, 104)
        Me.pnl_taeglich.TabIndex = 4
        '
        'num_t_alle
        '
        Me.num_t_alle.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.num_t_alle.ForeColor = System.Drawing.Color.White
        Me.num_t_alle.Location = New System.Drawing.Point(64, 8)
        Me.num_t_alle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_t_alle.Name = "num_t_alle"
        Me.num_t_alle.Size = New System.Drawing.Size(40, 20)
        Me.num_t_alle.TabIndex = 4
        Me.num_t_alle.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_t_alle
        '
        Me.lbl_t_alle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_t_alle.Location = New System.Drawing.Point(112, 8)
        Me.lbl_t_alle.Name = "lbl_t_alle"
        Me.lbl_t_alle.Size = New System.Drawing.Size(64, 24)
        Me.lbl_t_alle.TabIndex = 3
        Me.lbl_t_alle.Text = "Tag(e)"
        Me.lbl_t_alle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rb_t_arbeitstag
        '
        Me.rb_t_arbeitstag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_t_arbeitstag.Location = New System.Drawing.Point(8, 32)
        Me.rb_t_arbeitstag.Name = "rb_t_arbeitstag"
        Me.rb_t_arbeitstag.Size = New System.Drawing.Size(240, 24)
        Me.rb_t_arbeitstag.TabIndex = 1
        Me.rb_t_arbeitstag.Text = "Jeden Arbeitstag"
        '
        'rb_t_alle
        '
        Me.rb_t_alle.Checked = True
        Me.rb_t_alle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_t_alle.Location = New System.Drawing.Point(8, 8)
        Me.rb_t_alle.Name = "rb_t_alle"
        Me.rb_t_alle.Size = New System.Drawing.Size(48, 24)
        Me.rb_t_alle.TabIndex = 0
        Me.rb_t_alle.TabStop = True
        Me.rb_t_alle.Text = "Alle"
        '
        'gbx_seriendauer
        '
        Me.gbx_seriendauer.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.gbx_seriendauer.Controls.Add(Me.num_endeAnzahl)
        Me.gbx_seriendauer.Controls.Add(Me.lbl_endeAnzahl)
        Me.gbx_seriendauer.Controls.Add(Me.dt_datumBis)
        Me.gbx_seriendauer.Controls.Add(Me.rb_endeTermin)
        Me.gbx_seriendauer.Controls.Add(Me.rb_endeAnzahl)
        Me.gbx_seriendauer.Controls.Add(Me.rb_keinEnde)
        Me.gbx_seriendauer.Controls.Add(Me.dt_datumVon)
        Me.gbx_seriendauer.Controls.Add(Me.lbl_beginn_datum)
        Me.gbx_seriendauer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbx_seriendauer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbx_seriendauer.Location = New System.Drawing.Point(8, 296)
        Me.gbx_seriendauer.Name = "gbx_seriendauer"
        Me.gbx_seriendauer.Size = New System.Drawing.Size(536, 96)
        Me.gbx_seriendauer.TabIndex = 2
        Me.gbx_seriendauer.TabStop = False
        Me.gbx_seriendauer.Text = "dauer"
        '
        'btn_serienentfernen
        '
        Me.btn_serienentfernen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_serienentfernen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_serienentfernen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_serienentfernen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_serienentfernen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_serienentfernen.Enabled = False
        Me.btn_serienentfernen.Image = Nothing
        Me.btn_serienentfernen.Location = New System.Drawing.Point(12, 402)
        Me.btn_serienentfernen.Name = "btn_serienentfernen"
        Me.btn_serienentfernen.Size = New System.Drawing.Size(112, 22)
        Me.btn_serienentfernen.TabIndex = 51
        Me.btn_serienentfernen.Text = "Serie entfernen"
        Me.btn_serienentfernen.Visible = False
        '
        'num_endeAnzahl
        '
        Me.num_endeAnzahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.num_endeAnzahl.ForeColor = System.Drawing.Color.White
        Me.num_endeAnzahl.Location = New System.Drawing.Point(280, 40)
        Me.num_endeAnzahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_endeAnzahl.Name = "num_endeAnzahl"
        Me.num_endeAnzahl.Size = New System.Drawing.Size(40, 20)
        Me.num_endeAnzahl.TabIndex = 12
        Me.num_endeAnzahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_endeAnzahl
        '
        Me.lbl_endeAnzahl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_endeAnzahl.Location = New System.Drawing.Point(328, 40)
        Me.lbl_endeAnzahl.Name = "lbl_endeAnzahl"
        Me.lbl_endeAnzahl.Size = New System.Drawing.Size(64, 24)
        Me.lbl_endeAnzahl.TabIndex = 11
        Me.lbl_endeAnzahl.Text = "TERMINen"
        Me.lbl_endeAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dt_datumBis
        '
        Me.dt_datumBis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumBis.Location = New System.Drawing.Point(280, 64)
        Me.dt_datumBis.Name = "dt_datumBis"
        Me.dt_datumBis.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumBis.TabIndex = 10
        '
        'rb_endeTermin
        '
        Me.rb_endeTermin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_endeTermin.Location = New System.Drawing.Point(168, 64)
        Me.rb_endeTermin.Name = "rb_endeTermin"
        Me.rb_endeTermin.Size = New System.Drawing.Size(112, 24)
        Me.rb_endeTermin.TabIndex = 9
        Me.rb_endeTermin.Text = "ENDET am:"
        '
        'rb_endeAnzahl
        '
        Me.rb_endeAnzahl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_endeAnzahl.Location = New System.Drawing.Point(168, 40)
        Me.rb_endeAnzahl.Name = "rb_endeAnzahl"
        Me.rb_endeAnzahl.Size = New System.Drawing.Size(112, 24)
        Me.rb_endeAnzahl.TabIndex = 8
        Me.rb_endeAnzahl.Text = "ENDET nach:"
        '
        'rb_keinEnde
        '
        Me.rb_keinEnde.Checked = True
        Me.rb_keinEnde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_keinEnde.Location = New System.Drawing.Point(168, 16)
        Me.rb_keinEnde.Name = "rb_keinEnde"
        Me.rb_keinEnde.Size = New System.Drawing.Size(112, 24)
        Me.rb_keinEnde.TabIndex = 7
        Me.rb_keinEnde.TabStop = True
        Me.rb_keinEnde.Text = "KEIN ENDEdatum"
        '
        'dt_datumVon
        '
        Me.dt_datumVon.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_datumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumVon.Location = New System.Drawing.Point(64, 16)
        Me.dt_datumVon.Name = "dt_datumVon"
        Me.dt_datumVon.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumVon.TabIndex = 6
        '
        'lbl_beginn_datum
        '
        Me.lbl_beginn_datum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_beginn_datum.Location = New System.Drawing.Point(8, 16)
        Me.lbl_beginn_datum.Name = "lbl_beginn_datum"
        Me.lbl_beginn_datum.Size = New System.Drawing.Size(56, 24)
        Me.lbl_beginn_datum.TabIndex = 1
        Me.lbl_beginn_datum.Text = "BEGINN:"
        Me.lbl_beginn_datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_abbrechen.Image = Nothing
        Me.btn_abbrechen.Location = New System.Drawing.Point(421, 402)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(112, 22)
        Me.btn_abbrechen.TabIndex = 52
        Me.btn_abbrechen.Text = "abbrechen"
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_ok.Image = Nothing
        Me.btn_ok.Location = New System.Drawing.Point(303, 402)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(112, 22)
        Me.btn_ok.TabIndex = 53
        Me.btn_ok.Text = "ok"
        '
        'FormSerientermin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(546, 432)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.SystemColors.Control, False)
        Me.Controls.Add(Me.btn_serienentfernen)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.gbx_seriendauer)
        Me.Controls.Add(Me.gbx_serienmuster)
        Me.Controls.Add(Me.gbx_termin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSerientermin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSerientermin"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_termin.ResumeLayout(False)
        Me.gbx_serienmuster.ResumeLayout(False)
        Me.pnl_monatlich.ResumeLayout(False)
        CType(Me.num_m_monat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_m_tag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_jaehrlich.ResumeLayout(False)
        CType(Me.num_j_alle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_woechentlich.ResumeLayout(False)
        CType(Me.num_w_alle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_taeglich.ResumeLayout(False)
        CType(Me.num_t_alle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_seriendauer.ResumeLayout(False)
        CType(Me.num_endeAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
