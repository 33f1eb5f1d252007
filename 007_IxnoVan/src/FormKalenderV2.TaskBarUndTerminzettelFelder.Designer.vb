Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    Friend WithEvents AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WochenanzeigeAbAktTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton

    Friend WithEvents ll_BitteWartenSchliessen As System.Windows.Forms.LinkLabel
    Friend WithEvents label_GlobalTerminliste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pb_GlobaleTerminListe As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SimpleTaskBar_Navigation As IxnoVan.SimpleTaskBar
    Friend WithEvents SimpleTaskBar_Toolbox As IxnoVan.SimpleTaskBar
    Friend WithEvents btn_Pinboard As IxnoVan.Text3D
    Friend WithEvents SimpleTaskBar_Ressourcen As IxnoVan.SimpleTaskBar
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btn_Recalls As IxnoVan.Text3D
    Friend WithEvents lbl_Pinboard As System.Windows.Forms.Label
    Friend WithEvents ll_MonthCalendarErweitern As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel_HideAll As System.Windows.Forms.Panel
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbmeldenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KalenderiniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_OutlookSync As IxnoVan.Text3D
    Friend WithEvents pb_Sync As System.Windows.Forms.ProgressBar
    Friend WithEvents txt_SyncStatus As System.Windows.Forms.TextBox
    Friend WithEvents btn_NewRecall As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ArchivdatenbankÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WochenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WochenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonateToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickSupportStartenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InQMedAufrufenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientenDerGeklicktenRessourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientenAllerGewähltenRessourcenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchnellsucheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_AlleTermineGeladen As System.Windows.Forms.Timer
    Friend WithEvents OnlineUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtn_MenueToggle As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Navigation As System.Windows.Forms.Panel
    Friend WithEvents txt_Nav_DatVonBis As System.Windows.Forms.Label
    Friend WithEvents Panel_HideScrollbar As System.Windows.Forms.Panel

End Class
