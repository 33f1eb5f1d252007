Partial Class FormTerminsuche_alt
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dt_datumBis = New System.Windows.Forms.DateTimePicker
        Me.dt_datumVon = New System.Windows.Forms.DateTimePicker
        Me.lbl_von = New System.Windows.Forms.Label
        Me.lbl_bisD = New System.Windows.Forms.Label
        Me.lbl_suchwort = New System.Windows.Forms.Label
        Me.txt_suche1 = New System.Windows.Forms.TextBox
        Me.btn_drucken = New System.Windows.Forms.Button
        Me.clst_ergebnis = New System.Windows.Forms.CheckedListBox
        Me.btn_suche = New System.Windows.Forms.Button
        Me.btn_preview = New System.Windows.Forms.Button
        Me.btn_seite = New System.Windows.Forms.Button
        Me.btn_schrift = New System.Windows.Forms.Button
        Me.pd_terminsuche = New System.Drawing.Printing.PrintDocument
        Me.lbl_zeit = New System.Windows.Forms.Label
        Me.cmb_ende = New System.Windows.Forms.ComboBox
        Me.cmb_beginn = New System.Windows.Forms.ComboBox
        Me.lbl_bisT = New System.Windows.Forms.Label
        Me.btn_1Woche = New System.Windows.Forms.Button
        Me.btn_2Wochen = New System.Windows.Forms.Button
        Me.btn_1Monat = New System.Windows.Forms.Button
        Me.pnl_cbx_ressourcen = New System.Windows.Forms.Panel
        Me.cbx_mitUhrzeit = New System.Windows.Forms.CheckBox
        Me.lbl_QMedPatID = New System.Windows.Forms.Label
        Me.txt_QMedPatID = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'dt_datumBis
        '
        Me.dt_datumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumBis.Location = New System.Drawing.Point(216, 16)
        Me.dt_datumBis.Name = "dt_datumBis"
        Me.dt_datumBis.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumBis.TabIndex = 9
        '
        'dt_datumVon
        '
        Me.dt_datumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_datumVon.Location = New System.Drawing.Point(88, 16)
        Me.dt_datumVon.Name = "dt_datumVon"
        Me.dt_datumVon.Size = New System.Drawing.Size(88, 20)
        Me.dt_datumVon.TabIndex = 8
        '
        'lbl_von
        '
        Me.lbl_von.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_von.Location = New System.Drawing.Point(8, 16)
        Me.lbl_von.Name = "lbl_von"
        Me.lbl_von.Size = New System.Drawing.Size(80, 20)
        Me.lbl_von.TabIndex = 10
        Me.lbl_von.Text = "Zeitraum von:"
        Me.lbl_von.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bisD
        '
        Me.lbl_bisD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_bisD.Location = New System.Drawing.Point(184, 16)
        Me.lbl_bisD.Name = "lbl_bisD"
        Me.lbl_bisD.Size = New System.Drawing.Size(32, 20)
        Me.lbl_bisD.TabIndex = 11
        Me.lbl_bisD.Text = "bis:"
        Me.lbl_bisD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_suchwort
        '
        Me.lbl_suchwort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_suchwort.Location = New System.Drawing.Point(8, 88)
        Me.lbl_suchwort.Name = "lbl_suchwort"
        Me.lbl_suchwort.Size = New System.Drawing.Size(80, 20)
        Me.lbl_suchwort.TabIndex = 12
        Me.lbl_suchwort.Text = "Suchwort:"
        Me.lbl_suchwort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_suche1
        '
        Me.txt_suche1.Location = New System.Drawing.Point(88, 88)
        Me.txt_suche1.Name = "txt_suche1"
        Me.txt_suche1.Size = New System.Drawing.Size(216, 20)
        Me.txt_suche1.TabIndex = 10
        '
        'btn_drucken
        '
        Me.btn_drucken.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_drucken.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_drucken.Location = New System.Drawing.Point(416, 196)
        Me.btn_drucken.Name = "btn_drucken"
        Me.btn_drucken.Size = New System.Drawing.Size(80, 24)
        Me.btn_drucken.TabIndex = 12
        Me.btn_drucken.Text = "Drucken"
        '
        'clst_ergebnis
        '
        Me.clst_ergebnis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.clst_ergebnis.CheckOnClick = True
        Me.clst_ergebnis.HorizontalScrollbar = True
        Me.clst_ergebnis.Location = New System.Drawing.Point(8, 228)
        Me.clst_ergebnis.Name = "clst_ergebnis"
        Me.clst_ergebnis.Size = New System.Drawing.Size(488, 139)
        Me.clst_ergebnis.TabIndex = 19
        '
        'btn_suche
        '
        Me.btn_suche.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_suche.Location = New System.Drawing.Point(312, 136)
        Me.btn_suche.Name = "btn_suche"
        Me.btn_suche.Size = New System.Drawing.Size(184, 48)
        Me.btn_suche.TabIndex = 11
        Me.btn_suche.Text = "Suchen"
        '
        'btn_preview
        '
        Me.btn_preview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_preview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_preview.Location = New System.Drawing.Point(288, 196)
        Me.btn_preview.Name = "btn_preview"
        Me.btn_preview.Size = New System.Drawing.Size(80, 24)
        Me.btn_preview.TabIndex = 18
        Me.btn_preview.Text = "Preview"
        '
        'btn_seite
        '
        Me.btn_seite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_seite.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_seite.Location = New System.Drawing.Point(8, 196)
        Me.btn_seite.Name = "btn_seite"
        Me.btn_seite.Size = New System.Drawing.Size(104, 24)
        Me.btn_seite.TabIndex = 22
        Me.btn_seite.Text = "Seite einrichten"
        '
        'btn_schrift
        '
        Me.btn_schrift.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_schrift.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_schrift.Location = New System.Drawing.Point(160, 196)
        Me.btn_schrift.Name = "btn_schrift"
        Me.btn_schrift.Size = New System.Drawing.Size(80, 24)
        Me.btn_schrift.TabIndex = 23
        Me.btn_schrift.Text = "Schrift"
        '
        'lbl_zeit
        '
        Me.lbl_zeit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_zeit.Location = New System.Drawing.Point(8, 160)
        Me.lbl_zeit.Name = "lbl_zeit"
        Me.lbl_zeit.Size = New System.Drawing.Size(80, 21)
        Me.lbl_zeit.TabIndex = 26
        Me.lbl_zeit.Text = "Zeitraum von:"
        Me.lbl_zeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_ende
        '
        Me.cmb_ende.CausesValidation = False
        Me.cmb_ende.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ende.Enabled = False
        Me.cmb_ende.Location = New System.Drawing.Point(216, 160)
        Me.cmb_ende.Name = "cmb_ende"
        Me.cmb_ende.Size = New System.Drawing.Size(88, 21)
        Me.cmb_ende.TabIndex = 25
        '
        'cmb_beginn
        '
        Me.cmb_beginn.CausesValidation = False
        Me.cmb_beginn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_beginn.Enabled = False
        Me.cmb_beginn.Location = New System.Drawing.Point(88, 160)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(88, 21)
        Me.cmb_beginn.TabIndex = 24
        '
        'lbl_bisT
        '
        Me.lbl_bisT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_bisT.Location = New System.Drawing.Point(184, 160)
        Me.lbl_bisT.Name = "lbl_bisT"
        Me.lbl_bisT.Size = New System.Drawing.Size(32, 20)
        Me.lbl_bisT.TabIndex = 27
        Me.lbl_bisT.Text = "bis:"
        Me.lbl_bisT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_1Woche
        '
        Me.btn_1Woche.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_1Woche.Location = New System.Drawing.Point(32, 48)
        Me.btn_1Woche.Name = "btn_1Woche"
        Me.btn_1Woche.Size = New System.Drawing.Size(80, 24)
        Me.btn_1Woche.TabIndex = 30
        Me.btn_1Woche.Text = "1 Woche"
        '
        'btn_2Wochen
        '
        Me.btn_2Wochen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_2Wochen.Location = New System.Drawing.Point(128, 48)
        Me.btn_2Wochen.Name = "btn_2Wochen"
        Me.btn_2Wochen.Size = New System.Drawing.Size(80, 24)
        Me.btn_2Wochen.TabIndex = 29
        Me.btn_2Wochen.Text = "2 Wochen"
        '
        'btn_1Monat
        '
        Me.btn_1Monat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_1Monat.Location = New System.Drawing.Point(224, 48)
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
        Me.pnl_cbx_ressourcen.Location = New System.Drawing.Point(312, 16)
        Me.pnl_cbx_ressourcen.Name = "pnl_cbx_ressourcen"
        Me.pnl_cbx_ressourcen.Size = New System.Drawing.Size(184, 109)
        Me.pnl_cbx_ressourcen.TabIndex = 31
        '
        'cbx_mitUhrzeit
        '
        Me.cbx_mitUhrzeit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_mitUhrzeit.Location = New System.Drawing.Point(8, 128)
        Me.cbx_mitUhrzeit.Name = "cbx_mitUhrzeit"
        Me.cbx_mitUhrzeit.Size = New System.Drawing.Size(152, 24)
        Me.cbx_mitUhrzeit.TabIndex = 32
        Me.cbx_mitUhrzeit.Text = "MIT ZEIT"
        '
        'lbl_QMedPatID
        '
        Me.lbl_QMedPatID.AutoSize = True
        Me.lbl_QMedPatID.Location = New System.Drawing.Point(8, 115)
        Me.lbl_QMedPatID.Name = "lbl_QMedPatID"
        Me.lbl_QMedPatID.Size = New System.Drawing.Size(69, 13)
        Me.lbl_QMedPatID.TabIndex = 33
        Me.lbl_QMedPatID.Text = "QMed PatID:"
        '
        'txt_QMedPatID
        '
        Me.txt_QMedPatID.Location = New System.Drawing.Point(88, 112)
        Me.txt_QMedPatID.Name = "txt_QMedPatID"
        Me.txt_QMedPatID.Size = New System.Drawing.Size(88, 20)
        Me.txt_QMedPatID.TabIndex = 34
        '
        'FormTerminsuche_alt
        '
        Me.AcceptButton = Me.btn_suche
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(506, 376)
        Me.Controls.Add(Me.txt_QMedPatID)
        Me.Controls.Add(Me.lbl_QMedPatID)
        Me.Controls.Add(Me.cbx_mitUhrzeit)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormTerminsuche"
        Me.ShowInTaskbar = False
        Me.Text = "Terminsuche"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dt_datumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_datumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_suche1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_drucken As System.Windows.Forms.Button
    Friend WithEvents clst_ergebnis As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_suche As System.Windows.Forms.Button
    Friend WithEvents btn_preview As System.Windows.Forms.Button
    Friend WithEvents btn_seite As System.Windows.Forms.Button
    Friend WithEvents btn_schrift As System.Windows.Forms.Button
    Friend WithEvents pd_terminsuche As System.Drawing.Printing.PrintDocument
    Friend WithEvents lbl_von As System.Windows.Forms.Label
    Friend WithEvents lbl_suchwort As System.Windows.Forms.Label
    Friend WithEvents lbl_zeit As System.Windows.Forms.Label
    Friend WithEvents cmb_ende As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_beginn As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_bisD As System.Windows.Forms.Label
    Friend WithEvents lbl_bisT As System.Windows.Forms.Label
    Friend WithEvents btn_2Wochen As System.Windows.Forms.Button
    Friend WithEvents btn_1Monat As System.Windows.Forms.Button
    Friend WithEvents btn_1Woche As System.Windows.Forms.Button
    Friend WithEvents pnl_cbx_ressourcen As System.Windows.Forms.Panel
    Friend WithEvents lbl_QMedPatID As System.Windows.Forms.Label
    Friend WithEvents txt_QMedPatID As System.Windows.Forms.TextBox
    Friend WithEvents cbx_mitUhrzeit As System.Windows.Forms.CheckBox
End Class
