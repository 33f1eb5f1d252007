Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Anmerkung: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKalenderV2))
        '
        'ToolStripButton_31Tage
        '
        Me.ToolStripButton_31Tage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_31Tage.Image = CType(resources.GetObject("ToolStripButton_31Tage.Image"), System.Drawing.Image)
        Me.ToolStripButton_31Tage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_31Tage.Name = "ToolStripButton_31Tage"
        Me.ToolStripButton_31Tage.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButton_31Tage.Text = "Monat"
        '
        'ToolStripDropDown_Drucken
        '
        Me.ToolStripDropDown_Drucken.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminsucheToolStripMenuItem1, Me.ToolStripMenuItem_Terminzettel, Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem, Me.ToolStripMenuItem_DruckAktuelleAnzeige, Me.ToolStripSeparator15, Me.ToolStripMenuItem_AnzeigeAlsBMPSpeichern})
        Me.ToolStripDropDown_Drucken.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDown_Drucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDown_Drucken.Name = "ToolStripDropDown_Drucken"
        Me.ToolStripDropDown_Drucken.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripDropDown_Drucken.Text = "Drucken"
        '
        'TerminsucheToolStripMenuItem1
        '
        Me.TerminsucheToolStripMenuItem1.Name = "TerminsucheToolStripMenuItem1"
        Me.TerminsucheToolStripMenuItem1.Size = New System.Drawing.Size(716, 22)
        Me.TerminsucheToolStripMenuItem1.Text = "Terminsuche"
        '
        'ToolStripMenuItem_Terminzettel
        '
        Me.ToolStripMenuItem_Terminzettel.Image = CType(resources.GetObject("ToolStripMenuItem_Terminzettel.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Terminzettel.Name = "ToolStripMenuItem_Terminzettel"
        Me.ToolStripMenuItem_Terminzettel.Size = New System.Drawing.Size(716, 22)
        Me.ToolStripMenuItem_Terminzettel.Text = "Terminzettel"
        '
        'TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem
        '
        Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WochenToolStripMenuItem, Me.WochenToolStripMenuItem1, Me.MonateToolStripMenuItem, Me.MonateToolStripMenuItem1, Me.MonateToolStripMenuItem2})
        Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem.Name = "TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripM" & _
            "enuItem"
        Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem.Size = New System.Drawing.Size(716, 22)
        Me.TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem.Text = "Terminzettel des aktuellen QMed-Patienten mit den Terminen der nächsten..."
        '
        'WochenToolStripMenuItem
        '
        Me.WochenToolStripMenuItem.Name = "WochenToolStripMenuItem"
        Me.WochenToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WochenToolStripMenuItem.Text = "1 Monat"
        '
        'WochenToolStripMenuItem1
        '
        Me.WochenToolStripMenuItem1.Name = "WochenToolStripMenuItem1"
        Me.WochenToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.WochenToolStripMenuItem1.Text = "3 Monate"
        '
        'MonateToolStripMenuItem
        '
        Me.MonateToolStripMenuItem.Name = "MonateToolStripMenuItem"
        Me.MonateToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.MonateToolStripMenuItem.Text = "6 Monate"
        '
        'MonateToolStripMenuItem1
        '
        Me.MonateToolStripMenuItem1.Name = "MonateToolStripMenuItem1"
        Me.MonateToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.MonateToolStripMenuItem1.Text = "12 Monate"
        '
        'MonateToolStripMenuItem2
        '
        Me.MonateToolStripMenuItem2.Name = "MonateToolStripMenuItem2"
        Me.MonateToolStripMenuItem2.Size = New System.Drawing.Size(162, 22)
        Me.MonateToolStripMenuItem2.Text = "24 Monate"
        '
        'ToolStripMenuItem_DruckAktuelleAnzeige
        '
        Me.ToolStripMenuItem_DruckAktuelleAnzeige.Image = CType(resources.GetObject("ToolStripMenuItem_DruckAktuelleAnzeige.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_DruckAktuelleAnzeige.Name = "ToolStripMenuItem_DruckAktuelleAnzeige"
        Me.ToolStripMenuItem_DruckAktuelleAnzeige.Size = New System.Drawing.Size(716, 22)
        Me.ToolStripMenuItem_DruckAktuelleAnzeige.Text = "Ansichten drucken"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(713, 6)
        '
        'ToolStripMenuItem_AnzeigeAlsBMPSpeichern
        '
        Me.ToolStripMenuItem_AnzeigeAlsBMPSpeichern.Name = "ToolStripMenuItem_AnzeigeAlsBMPSpeichern"
        Me.ToolStripMenuItem_AnzeigeAlsBMPSpeichern.Size = New System.Drawing.Size(716, 22)
        Me.ToolStripMenuItem_AnzeigeAlsBMPSpeichern.Text = "Anzeige als BMP speichern"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Heute
        '
        Me.ToolStripButton_Heute.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_Heute.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Heute.Name = "ToolStripButton_Heute"
        Me.ToolStripButton_Heute.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton_Heute.Text = "Heute"
        '
        'ToolStripButton_zurueck
        '
        Me.ToolStripButton_zurueck.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_zurueck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_zurueck.Name = "ToolStripButton_zurueck"
        Me.ToolStripButton_zurueck.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButton_zurueck.Text = "Zurück"
        '
        'ToolStripButton_Weiter
        '
        Me.ToolStripButton_Weiter.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_Weiter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Weiter.Name = "ToolStripButton_Weiter"
        Me.ToolStripButton_Weiter.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton_Weiter.Text = "Weiter"
        '
        'tsbtn_TagFlow
        '
        Me.tsbtn_TagFlow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtn_TagFlow.Image = CType(resources.GetObject("tsbtn_TagFlow.Image"), System.Drawing.Image)
        Me.tsbtn_TagFlow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtn_TagFlow.Name = "tsbtn_TagFlow"
        Me.tsbtn_TagFlow.Size = New System.Drawing.Size(99, 22)
        Me.tsbtn_TagFlow.Text = "Tag FlowControl"
        Me.tsbtn_TagFlow.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripButton1.Text = "Termine nach vorn"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        '
        'toolStripSeparator20
        '
        Me.toolStripSeparator20.Name = "toolStripSeparator20"
        Me.toolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtn_MenueToggle
        '
        Me.tsbtn_MenueToggle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtn_MenueToggle.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtn_MenueToggle.Image = CType(resources.GetObject("tsbtn_MenueToggle.Image"), System.Drawing.Image)
        Me.tsbtn_MenueToggle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtn_MenueToggle.Name = "tsbtn_MenueToggle"
        Me.tsbtn_MenueToggle.Size = New System.Drawing.Size(55, 22)
        Me.tsbtn_MenueToggle.Text = "Menü"
        '
        'Panel_bittewarten
        '
        Me.Panel_bittewarten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel_bittewarten.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel_bittewarten.Controls.Add(Me.lbl_Pinboard)
        Me.Panel_bittewarten.Controls.Add(Me.ll_BitteWartenSchliessen)
        Me.Panel_bittewarten.Location = New System.Drawing.Point(259, 64)
        Me.Panel_bittewarten.Name = "Panel_bittewarten"
        Me.Panel_bittewarten.Size = New System.Drawing.Size(326, 136)
        Me.Panel_bittewarten.TabIndex = 4
        Me.Panel_bittewarten.Visible = False
        '
        'lbl_Pinboard
        '
        Me.lbl_Pinboard.AutoSize = True
        Me.lbl_Pinboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pinboard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Pinboard.Location = New System.Drawing.Point(48, 5)
        Me.lbl_Pinboard.Name = "lbl_Pinboard"
        Me.lbl_Pinboard.Size = New System.Drawing.Size(94, 24)
        Me.lbl_Pinboard.TabIndex = 2
        Me.lbl_Pinboard.Text = "Pinboard"
        '
        'll_BitteWartenSchliessen
        '
        Me.ll_BitteWartenSchliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_BitteWartenSchliessen.AutoSize = True
        Me.ll_BitteWartenSchliessen.ForeColor = System.Drawing.Color.White
        Me.ll_BitteWartenSchliessen.LinkColor = System.Drawing.Color.White
        Me.ll_BitteWartenSchliessen.Location = New System.Drawing.Point(262, 12)
        Me.ll_BitteWartenSchliessen.Name = "ll_BitteWartenSchliessen"
        Me.ll_BitteWartenSchliessen.Size = New System.Drawing.Size(54, 13)
        Me.ll_BitteWartenSchliessen.TabIndex = 1
        Me.ll_BitteWartenSchliessen.TabStop = True
        Me.ll_BitteWartenSchliessen.Text = "Schließen"
        '
        'Panel_TerminInfo
        '
        Me.Panel_TerminInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_TerminInfo.BackColor = System.Drawing.Color.Silver
        Me.Panel_TerminInfo.Controls.Add(Me.pb_TerminInfo)
        Me.Panel_TerminInfo.Location = New System.Drawing.Point(361, 419)
        Me.Panel_TerminInfo.Name = "Panel_TerminInfo"
        Me.Panel_TerminInfo.Size = New System.Drawing.Size(73, 12)
        Me.Panel_TerminInfo.TabIndex = 1
        Me.Panel_TerminInfo.Visible = False
        '
        'pb_TerminInfo
        '
        Me.pb_TerminInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb_TerminInfo.Location = New System.Drawing.Point(0, 0)
        Me.pb_TerminInfo.Name = "pb_TerminInfo"
        Me.pb_TerminInfo.Size = New System.Drawing.Size(73, 12)
        Me.pb_TerminInfo.TabIndex = 0
        Me.pb_TerminInfo.TabStop = False
        '
        'TimerAkt
        '
        Me.TimerAkt.Interval = 60000
        '
        'TimerErinnern
        '
        Me.TimerErinnern.Interval = 60000
        '
        'ContMen_RM_Grid
        '
        Me.ContMen_RM_Grid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuerTerminToolStripMenuItem, Me.TerminÖffnenToolStripMenuItem, Me.TerminEinfügenToolStripMenuItem, Me.ToolStripSeparator6, Me.ZuDatumToolStripMenuItem, Me.TerminlisteDruckenToolStripMenuItem1, Me.UmschaltenErledigtOffenToolStripMenuItem, Me.AusschneidenToolStripMenuItem1, Me.TerminKopierenToolStripMenuItem, Me.FolgeterminToolStripMenuItem, Me.PatientAufrufenToolStripMenuItem, Me.ToolStripSeparator10, Me.LöschenToolStripMenuItem1, Me.EinstellungenToolStripMenuItem1, Me.ToolStripSeparator18, Me.WochenanzeigeAbAktTagToolStripMenuItem})
        Me.ContMen_RM_Grid.Name = "ContMen_RM_Grid"
        Me.ContMen_RM_Grid.Size = New System.Drawing.Size(220, 308)
        '
        'NeuerTerminToolStripMenuItem
        '
        Me.NeuerTerminToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NeuerTerminToolStripMenuItem.Image = CType(resources.GetObject("NeuerTerminToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuerTerminToolStripMenuItem.Name = "NeuerTerminToolStripMenuItem"
        Me.NeuerTerminToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.NeuerTerminToolStripMenuItem.Text = "Neuer Termin"
        '
        'TerminÖffnenToolStripMenuItem
        '
        Me.TerminÖffnenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TerminÖffnenToolStripMenuItem.Image = CType(resources.GetObject("TerminÖffnenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminÖffnenToolStripMenuItem.Name = "TerminÖffnenToolStripMenuItem"
        Me.TerminÖffnenToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TerminÖffnenToolStripMenuItem.Text = "Termin öffnen"
        '
        'TerminEinfügenToolStripMenuItem
        '
        Me.TerminEinfügenToolStripMenuItem.Image = CType(resources.GetObject("TerminEinfügenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminEinfügenToolStripMenuItem.Name = "TerminEinfügenToolStripMenuItem"
        Me.TerminEinfügenToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TerminEinfügenToolStripMenuItem.Text = "Termin einfügen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(216, 6)
        '
        'ZuDatumToolStripMenuItem
        '
        Me.ZuDatumToolStripMenuItem.Name = "ZuDatumToolStripMenuItem"
        Me.ZuDatumToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ZuDatumToolStripMenuItem.Text = "Zu Datum"
        '
        'TerminlisteDruckenToolStripMenuItem1
        '
        Me.TerminlisteDruckenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripMenuItem2, Me.VorschauToolStripMenuItem, Me.SeiteEinrichtenToolStripMenuItem, Me.ToolStripSeparator21, Me.InQMedAufrufenToolStripMenuItem})
        Me.TerminlisteDruckenToolStripMenuItem1.Name = "TerminlisteDruckenToolStripMenuItem1"
        Me.TerminlisteDruckenToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.TerminlisteDruckenToolStripMenuItem1.Text = "Terminliste"
        '
        'DruckenToolStripMenuItem2
        '
        Me.DruckenToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeklickterTagUndRessourceToolStripMenuItem, Me.AktuelleRessoureUndDatumsintervallToolStripMenuItem, Me.AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem, Me.AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem})
        Me.DruckenToolStripMenuItem2.Image = CType(resources.GetObject("DruckenToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem2.Name = "DruckenToolStripMenuItem2"
        Me.DruckenToolStripMenuItem2.Size = New System.Drawing.Size(168, 22)
        Me.DruckenToolStripMenuItem2.Text = "Drucken"
        '
        'GeklickterTagUndRessourceToolStripMenuItem
        '
        Me.GeklickterTagUndRessourceToolStripMenuItem.Name = "GeklickterTagUndRessourceToolStripMenuItem"
        Me.GeklickterTagUndRessourceToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.GeklickterTagUndRessourceToolStripMenuItem.Text = "Aktueller Tag und Ressource"
        '
        'AktuelleRessoureUndDatumsintervallToolStripMenuItem
        '
        Me.AktuelleRessoureUndDatumsintervallToolStripMenuItem.Name = "AktuelleRessoureUndDatumsintervallToolStripMenuItem"
        Me.AktuelleRessoureUndDatumsintervallToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.AktuelleRessoureUndDatumsintervallToolStripMenuItem.Text = "Aktuelle Ressoure und Datumsintervall"
        '
        'AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem
        '
        Me.AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem.Name = "AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem"
        Me.AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem.Text = "Alle selektierten Ressourcen und Datumsintervall - Sort: Datum/Uhrzeit"
        '
        'AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem
        '
        Me.AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem.Name = "AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem"
        Me.AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem.Size = New System.Drawing.Size(504, 22)
        Me.AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem.Text = "Alle selektierten Ressourcen und Datumsintervall - Sort: Ressource/Datum/Uhrzeit"
        '
        'VorschauToolStripMenuItem
        '
        Me.VorschauToolStripMenuItem.Image = CType(resources.GetObject("VorschauToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VorschauToolStripMenuItem.Name = "VorschauToolStripMenuItem"
        Me.VorschauToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.VorschauToolStripMenuItem.Text = "Vorschau"
        '
        'SeiteEinrichtenToolStripMenuItem
        '
        Me.SeiteEinrichtenToolStripMenuItem.Image = CType(resources.GetObject("SeiteEinrichtenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SeiteEinrichtenToolStripMenuItem.Name = "SeiteEinrichtenToolStripMenuItem"
        Me.SeiteEinrichtenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SeiteEinrichtenToolStripMenuItem.Text = "Seite einrichten"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(165, 6)
        '
        'InQMedAufrufenToolStripMenuItem
        '
        Me.InQMedAufrufenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatientenDerGeklicktenRessourceToolStripMenuItem, Me.PatientenAllerGewähltenRessourcenToolStripMenuItem})
        Me.InQMedAufrufenToolStripMenuItem.Name = "InQMedAufrufenToolStripMenuItem"
        Me.InQMedAufrufenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.InQMedAufrufenToolStripMenuItem.Text = "In QMed aufrufen"
        '
        'PatientenDerGeklicktenRessourceToolStripMenuItem
        '
        Me.PatientenDerGeklicktenRessourceToolStripMenuItem.Name = "PatientenDerGeklicktenRessourceToolStripMenuItem"
        Me.PatientenDerGeklicktenRessourceToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.PatientenDerGeklicktenRessourceToolStripMenuItem.Text = "Patienten der geklickten Ressource"
        '
        'PatientenAllerGewähltenRessourcenToolStripMenuItem
        '
        Me.PatientenAllerGewähltenRessourcenToolStripMenuItem.Name = "PatientenAllerGewähltenRessourcenToolStripMenuItem"
        Me.PatientenAllerGewähltenRessourcenToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.PatientenAllerGewähltenRessourcenToolStripMenuItem.Text = "Patienten aller gewählten Ressourcen"
        '
        'UmschaltenErledigtOffenToolStripMenuItem
        '
        Me.UmschaltenErledigtOffenToolStripMenuItem.Name = "UmschaltenErledigtOffenToolStripMenuItem"
        Me.UmschaltenErledigtOffenToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.UmschaltenErledigtOffenToolStripMenuItem.Text = "Umschalten Erledigt/Offen"
        '
        'AusschneidenToolStripMenuItem1
        '
        Me.AusschneidenToolStripMenuItem1.Image = CType(resources.GetObject("AusschneidenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AusschneidenToolStripMenuItem1.Name = "AusschneidenToolStripMenuItem1"
        Me.AusschneidenToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.AusschneidenToolStripMenuItem1.Text = "Termin ausschneiden"
        '
        'TerminKopierenToolStripMenuItem
        '
        Me.TerminKopierenToolStripMenuItem.Image = CType(resources.GetObject("TerminKopierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminKopierenToolStripMenuItem.Name = "TerminKopierenToolStripMenuItem"
        Me.TerminKopierenToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TerminKopierenToolStripMenuItem.Text = "Termin kopieren"
        '
        'FolgeterminToolStripMenuItem
        '
        Me.FolgeterminToolStripMenuItem.Image = CType(resources.GetObject("FolgeterminToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FolgeterminToolStripMenuItem.Name = "FolgeterminToolStripMenuItem"
        Me.FolgeterminToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.FolgeterminToolStripMenuItem.Text = "Folgetermin"
        '
        'PatientAufrufenToolStripMenuItem
        '
        Me.PatientAufrufenToolStripMenuItem.Image = CType(resources.GetObject("PatientAufrufenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PatientAufrufenToolStripMenuItem.Name = "PatientAufrufenToolStripMenuItem"
        Me.PatientAufrufenToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.PatientAufrufenToolStripMenuItem.Text = "Patient aufrufen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(216, 6)
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Image = CType(resources.GetObject("LöschenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.LöschenToolStripMenuItem1.Text = "Löschen"
        '
        'EinstellungenToolStripMenuItem1
        '
        Me.EinstellungenToolStripMenuItem1.Image = CType(resources.GetObject("EinstellungenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EinstellungenToolStripMenuItem1.Name = "EinstellungenToolStripMenuItem1"
        Me.EinstellungenToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.EinstellungenToolStripMenuItem1.Text = "Einstellungen"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(216, 6)
        '
        'WochenanzeigeAbAktTagToolStripMenuItem
        '
        Me.WochenanzeigeAbAktTagToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TageToolStripMenuItem, Me.TageToolStripMenuItem1, Me.TageToolStripMenuItem2})
        Me.WochenanzeigeAbAktTagToolStripMenuItem.Name = "WochenanzeigeAbAktTagToolStripMenuItem"
        Me.WochenanzeigeAbAktTagToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.WochenanzeigeAbAktTagToolStripMenuItem.Text = "Wochenanzeige ab akt. Tag"
        '
        'TageToolStripMenuItem
        '
        Me.TageToolStripMenuItem.Name = "TageToolStripMenuItem"
        Me.TageToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.TageToolStripMenuItem.Text = "7 Tage"
        '
        'TageToolStripMenuItem1
        '
        Me.TageToolStripMenuItem1.Name = "TageToolStripMenuItem1"
        Me.TageToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
        Me.TageToolStripMenuItem1.Text = "14 Tage"
        '
        'TageToolStripMenuItem2
        '
        Me.TageToolStripMenuItem2.Name = "TageToolStripMenuItem2"
        Me.TageToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
        Me.TageToolStripMenuItem2.Text = "30 Tage"
        '
        'searchContextMenuStrip
        '
        Me.searchContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SucheNachFreiemTerminToolStripMenuItem, Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem})
        Me.searchContextMenuStrip.Name = "searchContextMenuStrip"
        Me.searchContextMenuStrip.Size = New System.Drawing.Size(291, 48)
        '
        'SucheNachFreiemTerminToolStripMenuItem
        '
        Me.SucheNachFreiemTerminToolStripMenuItem.Name = "SucheNachFreiemTerminToolStripMenuItem"
        Me.SucheNachFreiemTerminToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SucheNachFreiemTerminToolStripMenuItem.Text = "Suche nach freiem Termin"
        Me.SucheNachFreiemTerminToolStripMenuItem.Visible = False
        '
        'SucheNachFreiemTerminAbAktDatumToolStripMenuItem
        '
        Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Image = CType(resources.GetObject("SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Name = "SucheNachFreiemTerminAbAktDatumToolStripMenuItem"
        Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Text = "Suche nach freiem Termin ab akt. Datum"
        '
        'Timer_BackgroundBMP
        '
        Me.Timer_BackgroundBMP.Interval = 20000
        '
        'ToolStrip_btn_AddFilter
        '
        Me.ToolStrip_btn_AddFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_btn_AddFilter.Name = "ToolStrip_btn_AddFilter"
        Me.ToolStrip_btn_AddFilter.Size = New System.Drawing.Size(95, 22)
        Me.ToolStrip_btn_AddFilter.Text = "Ansicht speichern"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'SmallImageList
        '
        Me.SmallImageList.ImageStream = CType(resources.GetObject("SmallImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SmallImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.SmallImageList.Images.SetKeyName(0, "")
        Me.SmallImageList.Images.SetKeyName(1, "")
        Me.SmallImageList.Images.SetKeyName(2, "")
        Me.SmallImageList.Images.SetKeyName(3, "")
        Me.SmallImageList.Images.SetKeyName(4, "")
        Me.SmallImageList.Images.SetKeyName(5, "")
        Me.SmallImageList.Images.SetKeyName(6, "")
        Me.SmallImageList.Images.SetKeyName(7, "")
        Me.SmallImageList.Images.SetKeyName(8, "")
        Me.SmallImageList.Images.SetKeyName(9, "")
        Me.SmallImageList.Images.SetKeyName(10, "")
        Me.SmallImageList.Images.SetKeyName(11, "")
        Me.SmallImageList.Images.SetKeyName(12, "")
        Me.SmallImageList.Images.SetKeyName(13, "")
        '
        'misc32icons
        '
        Me.misc32icons.ImageStream = CType(resources.GetObject("misc32icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.misc32icons.TransparentColor = System.Drawing.Color.Transparent
        Me.misc32icons.Images.SetKeyName(0, "")
        Me.misc32icons.Images.SetKeyName(1, "")
        '
        'largeImages
        '
        Me.largeImages.ImageStream = CType(resources.GetObject("largeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.largeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.largeImages.Images.SetKeyName(0, "")
        Me.largeImages.Images.SetKeyName(1, "")
        Me.largeImages.Images.SetKeyName(2, "")
        Me.largeImages.Images.SetKeyName(3, "")
        Me.largeImages.Images.SetKeyName(4, "")
        Me.largeImages.Images.SetKeyName(5, "")
        Me.largeImages.Images.SetKeyName(6, "")
        Me.largeImages.Images.SetKeyName(7, "")
        Me.largeImages.Images.SetKeyName(8, "")
        Me.largeImages.Images.SetKeyName(9, "")
        Me.largeImages.Images.SetKeyName(10, "")
        Me.largeImages.Images.SetKeyName(11, "")
        Me.largeImages.Images.SetKeyName(12, "")
        Me.largeImages.Images.SetKeyName(13, "")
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
        'Timer_Uhrzeit_AddOn
        '
        Me.Timer_Uhrzeit_AddOn.Interval = 2000
        '
        'Timer_ActFlow
        '
        Me.Timer_ActFlow.Interval = 1000
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(611, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Outl.Term.Lö"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(474, 31)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(63, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(674, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Start"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(755, 31)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "D"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(543, 31)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(63, 20)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Visible = False
        '
        'Panel_HideAll
        '
        Me.Panel_HideAll.BackColor = System.Drawing.Color.White
        Me.Panel_HideAll.BackgroundImage = CType(resources.GetObject("Panel_HideAll.BackgroundImage"), System.Drawing.Image)
        Me.Panel_HideAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_HideAll.Location = New System.Drawing.Point(455, 17)
        Me.Panel_HideAll.Name = "Panel_HideAll"
        Me.Panel_HideAll.Size = New System.Drawing.Size(91, 26)
        Me.Panel_HideAll.TabIndex = 7
        Me.Panel_HideAll.Visible = False
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.ApplicationButton = Me.QRibbonApplicationButton1
        Me.QRibbonCaption1.Configuration.ApplicationButtonAreaConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.False
        Me.QRibbonCaption1.Configuration.IconConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.True
        Me.QRibbonCaption1.LaunchBar = Me.QRibbonLaunchBar1
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(856, 28)
        Me.QRibbonCaption1.TabIndex = 3
        Me.QRibbonCaption1.Text = "IxnoVan-Version 3.x"
        '
        'QRibbonApplicationButton1
        '
        Me.QRibbonApplicationButton1.CustomChildWindow = Me.StartMenue
        Me.QRibbonApplicationButton1.ForegroundImage = CType(resources.GetObject("QRibbonApplicationButton1.ForegroundImage"), System.Drawing.Image)
        '
        'StartMenue
        '
        Me.StartMenue.AutoScroll = True
        Me.StartMenue.ColorScheme.RibbonMenuBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(103, Byte), Integer)), False)
        Me.StartMenue.CompositeConfiguration.ScrollConfiguration.ScrollVertical = Qios.DevSuite.Components.QCompositeScrollVisibility.Show
        Me.StartMenue.DocumentCaptionText = "Terminliste "
        Me.StartMenue.Location = New System.Drawing.Point(0, 0)
        Me.StartMenue.Name = "Form_StartMenueWindow"
        Me.StartMenue.Size = New System.Drawing.Size(376, 310)
        Me.StartMenue.TabIndex = 0
        Me.StartMenue.Text = "Form_StartMenueWindows"
        Me.StartMenue.Visible = False
        '
        'QRibbonLaunchBar1
        '
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_Drucken)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_Pinboard)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_WebTermin)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_FitWidth)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_BreiteEinstellen)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_FitHeight)
        Me.QRibbonLaunchBar1.Items.Add(Me.mi_HoeheEinstellen)
        '
        'mi_Drucken
        '
        Me.mi_Drucken.ChildItems.Add(Me.mi_Terminsuche)
        Me.mi_Drucken.ChildItems.Add(Me.mi_Terminzettel)
        Me.mi_Drucken.ChildItems.Add(Me.mi_TerminzettelQMED)
        Me.mi_Drucken.ChildItems.Add(Me.QCompositeSeparator1)
        Me.mi_Drucken.ChildItems.Add(Me.mi_AnsichtDrucken)
        Me.mi_Drucken.ChildItems.Add(Me.mi_AnsichtAlsBitmap)
        Me.mi_Drucken.Icon = CType(resources.GetObject("mi_Drucken.Icon"), System.Drawing.Icon)
        '
        'mi_Terminsuche
        '
        Me.mi_Terminsuche.Icon = CType(resources.GetObject("mi_Terminsuche.Icon"), System.Drawing.Icon)
        Me.mi_Terminsuche.Title = "Terminsuche"
        '
        'mi_Terminzettel
        '
        Me.mi_Terminzettel.Icon = CType(resources.GetObject("mi_Terminzettel.Icon"), System.Drawing.Icon)
        Me.mi_Terminzettel.Title = "Terminzettel"
        '
        'mi_TerminzettelQMED
        '
        Me.mi_TerminzettelQMED.ChildItems.Add(Me.mi_Terminzettel_QMED_1M)
        Me.mi_TerminzettelQMED.ChildItems.Add(Me.mi_Terminzettel_QMED_3M)
        Me.mi_TerminzettelQMED.ChildItems.Add(Me.mi_Terminzettel_QMED_6M)
        Me.mi_TerminzettelQMED.ChildItems.Add(Me.mi_Terminzettel_QMED_12M)
        Me.mi_TerminzettelQMED.ChildItems.Add(Me.mi_Terminzettel_QMED_24M)
        Me.mi_TerminzettelQMED.Title = "Terminzettel des aktuellen QMed-Patienten mit den Terminen der nächsten..."
        '
        'mi_Terminzettel_QMED_1M
        '
        Me.mi_Terminzettel_QMED_1M.Title = "1 Monat"
        '
        'mi_Terminzettel_QMED_3M
        '
        Me.mi_Terminzettel_QMED_3M.Title = "3 Monate"
        '
        'mi_Terminzettel_QMED_6M
        '
        Me.mi_Terminzettel_QMED_6M.Title = "6 Monate"
        '
        'mi_Terminzettel_QMED_12M
        '
        Me.mi_Terminzettel_QMED_12M.Title = "12 Monate"
        '
        'mi_Terminzettel_QMED_24M
        '
        Me.mi_Terminzettel_QMED_24M.Title = "24 Monate"
        '
        'mi_AnsichtDrucken
        '
        Me.mi_AnsichtDrucken.Icon = CType(resources.GetObject("mi_AnsichtDrucken.Icon"), System.Drawing.Icon)
        Me.mi_AnsichtDrucken.Title = "Ansicht drucken"
        '
        'mi_AnsichtAlsBitmap
        '
        Me.mi_AnsichtAlsBitmap.Title = "Ansicht als Bitmap speichern"
        Me.mi_AnsichtAlsBitmap.Visible = False
        '
        'mi_Pinboard
        '
        Me.mi_Pinboard.Icon = CType(resources.GetObject("mi_Pinboard.Icon"), System.Drawing.Icon)
        Me.mi_Pinboard.Title = "Pinboard"
        '
        'mi_WebTermin
        '
        Me.mi_WebTermin.Icon = CType(resources.GetObject("mi_WebTermin.Icon"), System.Drawing.Icon)
        '
        'mi_FitWidth
        '
        Me.mi_FitWidth.Icon = CType(resources.GetObject("mi_FitWidth.Icon"), System.Drawing.Icon)
        '
        'mi_BreiteEinstellen
        '
        Me.mi_BreiteEinstellen.ChildItems.Add(Me.mi_Breite_S)
        Me.mi_BreiteEinstellen.ChildItems.Add(Me.mi_Breite_M)
        Me.mi_BreiteEinstellen.ChildItems.Add(Me.mi_Breite_L)
        Me.mi_BreiteEinstellen.ChildItems.Add(Me.mi_Breite_XL)
        Me.mi_BreiteEinstellen.HotkeyText = "Breite"
        Me.mi_BreiteEinstellen.Icon = CType(resources.GetObject("mi_BreiteEinstellen.Icon"), System.Drawing.Icon)
        Me.mi_BreiteEinstellen.ItemName = ""
        Me.mi_BreiteEinstellen.Title = "Breite"
        Me.mi_BreiteEinstellen.ToolTipText = "Breite"
        '
        'mi_Breite_S
        '
        Me.mi_Breite_S.Title = "S"
        '
        'mi_Breite_M
        '
        Me.mi_Breite_M.Title = "M"
        '
        'mi_Breite_L
        '
        Me.mi_Breite_L.Title = "L"
        '
        'mi_Breite_XL
        '
        Me.mi_Breite_XL.Title = "XL"
        '
        'mi_FitHeight
        '
        Me.mi_FitHeight.Icon = CType(resources.GetObject("mi_FitHeight.Icon"), System.Drawing.Icon)
        '
        'mi_HoeheEinstellen
        '
        Me.mi_HoeheEinstellen.ChildItems.Add(Me.mi_Hoehe_S)
        Me.mi_HoeheEinstellen.ChildItems.Add(Me.mi_Hoehe_M)
        Me.mi_HoeheEinstellen.ChildItems.Add(Me.mi_Hoehe_L)
        Me.mi_HoeheEinstellen.ChildItems.Add(Me.mi_Hoehe_XL)
        Me.mi_HoeheEinstellen.Icon = CType(resources.GetObject("mi_HoeheEinstellen.Icon"), System.Drawing.Icon)
        Me.mi_HoeheEinstellen.Title = "Höhe"
        '
        'mi_Hoehe_S
        '
        Me.mi_Hoehe_S.Title = "S"
        '
        'mi_Hoehe_M
        '
        Me.mi_Hoehe_M.Title = "M"
        '
        'mi_Hoehe_L
        '
        Me.mi_Hoehe_L.Title = "L"
        '
        'mi_Hoehe_XL
        '
        Me.mi_Hoehe_XL.Title = "XL"
        '
        'TimerOnlineSync
        '
        Me.TimerOnlineSync.Interval = 120000
        '
        'FormKalenderV2
        '
        Me.AcceptButton = Me.btn_anwenden
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 689)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer)), False)
        Me.Controls.Add(Me.Panel_bittewarten)
        Me.Controls.Add(Me.Panel_HideAll)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.Panel_TerminInfo)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormKalenderV2"
        Me.Opacity = 0
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "IxnoVan-Version 3.x"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.SimpleTaskBar_Toolbox.ResumeLayout(False)
        Me.btn_OutlookSync.ResumeLayout(False)
        Me.btn_OutlookSync.PerformLayout()
        Me.SimpleTaskBar_Navigation.ResumeLayout(False)
        Me.SimpleTaskBar_Navigation.PerformLayout()
        Me.ToolStrip_Filter.ResumeLayout(False)
        Me.ToolStrip_Filter.PerformLayout()
        Me.Panel_Navigation.ResumeLayout(False)
        CType(Me.pb_Trenner5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Kalender.ResumeLayout(False)
        Me.Panel_Kalender.PerformLayout()
        CType(Me.picbox_Wait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox_Kalender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Ueberschrift.ResumeLayout(False)
        CType(Me.PicBox_Ueberschrift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Ueb_datum.ResumeLayout(False)
        CType(Me.PicBox_Ueb_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Uhrzeit.ResumeLayout(False)
        CType(Me.picbox_Uhrzeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_Cockpit.ResumeLayout(False)
        CType(Me.picBox_onlineSyncInProgress_silent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_onlineSyncInProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Trenner6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCont_Ress.ResumeLayout(False)
        Me.tp_Pat.ResumeLayout(False)
        CType(Me.pb_HG_Cockpit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel_bittewarten.ResumeLayout(False)
        Me.Panel_bittewarten.PerformLayout()
        Me.Panel_TerminInfo.ResumeLayout(False)
        CType(Me.pb_TerminInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContMen_RM_Grid.ResumeLayout(False)
        Me.searchContextMenuStrip.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
