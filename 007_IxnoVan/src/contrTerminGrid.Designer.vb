<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contrTerminGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(contrTerminGrid))
        Me.panel_UebDat = New System.Windows.Forms.Panel
        Me.lbl_Uhrzeit_AddOn = New System.Windows.Forms.Label
        Me.panel_Ueb = New System.Windows.Forms.Panel
        Me.panel_Kalender = New System.Windows.Forms.Panel
        Me.ContMen_RM_Grid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuerTerminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ZuDatumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminlisteDruckenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.VorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichtenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UmschaltenErledigtOffenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusschneidenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FolgeterminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PatientAufrufenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_Uhrzeit_AddOn = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.WochenanzeigeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TageToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.panel_Kalender.SuspendLayout()
        Me.ContMen_RM_Grid.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_UebDat
        '
        Me.panel_UebDat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_UebDat.Location = New System.Drawing.Point(0, 0)
        Me.panel_UebDat.Name = "panel_UebDat"
        Me.panel_UebDat.Size = New System.Drawing.Size(198, 38)
        Me.panel_UebDat.TabIndex = 0
        '
        'lbl_Uhrzeit_AddOn
        '
        Me.lbl_Uhrzeit_AddOn.AutoSize = True
        Me.lbl_Uhrzeit_AddOn.Location = New System.Drawing.Point(76, 369)
        Me.lbl_Uhrzeit_AddOn.Name = "lbl_Uhrzeit_AddOn"
        Me.lbl_Uhrzeit_AddOn.Size = New System.Drawing.Size(34, 13)
        Me.lbl_Uhrzeit_AddOn.TabIndex = 3
        Me.lbl_Uhrzeit_AddOn.Text = "23:00"
        Me.lbl_Uhrzeit_AddOn.Visible = False
        '
        'panel_Ueb
        '
        Me.panel_Ueb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_Ueb.Location = New System.Drawing.Point(0, 15)
        Me.panel_Ueb.Name = "panel_Ueb"
        Me.panel_Ueb.Size = New System.Drawing.Size(198, 35)
        Me.panel_Ueb.TabIndex = 1
        '
        'panel_Kalender
        '
        Me.panel_Kalender.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_Kalender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel_Kalender.ContextMenuStrip = Me.ContMen_RM_Grid
        Me.panel_Kalender.Controls.Add(Me.lbl_Uhrzeit_AddOn)
        Me.panel_Kalender.Location = New System.Drawing.Point(0, 30)
        Me.panel_Kalender.Name = "panel_Kalender"
        Me.panel_Kalender.Size = New System.Drawing.Size(198, 379)
        Me.panel_Kalender.TabIndex = 2
        '
        'ContMen_RM_Grid
        '
        Me.ContMen_RM_Grid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuerTerminToolStripMenuItem, Me.TerminÖffnenToolStripMenuItem, Me.TerminEinfügenToolStripMenuItem, Me.ToolStripSeparator6, Me.ZuDatumToolStripMenuItem, Me.TerminlisteDruckenToolStripMenuItem1, Me.UmschaltenErledigtOffenToolStripMenuItem, Me.AusschneidenToolStripMenuItem1, Me.TerminKopierenToolStripMenuItem, Me.FolgeterminToolStripMenuItem, Me.PatientAufrufenToolStripMenuItem, Me.ToolStripSeparator10, Me.LöschenToolStripMenuItem1, Me.EinstellungenToolStripMenuItem1, Me.ToolStripSeparator1, Me.WochenanzeigeToolStripMenuItem})
        Me.ContMen_RM_Grid.Name = "ContMen_RM_Grid"
        Me.ContMen_RM_Grid.Size = New System.Drawing.Size(220, 330)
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
        Me.TerminlisteDruckenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripMenuItem2, Me.VorschauToolStripMenuItem, Me.SeiteEinrichtenToolStripMenuItem})
        Me.TerminlisteDruckenToolStripMenuItem1.Name = "TerminlisteDruckenToolStripMenuItem1"
        Me.TerminlisteDruckenToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.TerminlisteDruckenToolStripMenuItem1.Text = "Terminliste"
        '
        'DruckenToolStripMenuItem2
        '
        Me.DruckenToolStripMenuItem2.Image = CType(resources.GetObject("DruckenToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem2.Name = "DruckenToolStripMenuItem2"
        Me.DruckenToolStripMenuItem2.Size = New System.Drawing.Size(159, 22)
        Me.DruckenToolStripMenuItem2.Text = "Drucken"
        '
        'VorschauToolStripMenuItem
        '
        Me.VorschauToolStripMenuItem.Image = CType(resources.GetObject("VorschauToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VorschauToolStripMenuItem.Name = "VorschauToolStripMenuItem"
        Me.VorschauToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.VorschauToolStripMenuItem.Text = "Vorschau"
        '
        'SeiteEinrichtenToolStripMenuItem
        '
        Me.SeiteEinrichtenToolStripMenuItem.Image = CType(resources.GetObject("SeiteEinrichtenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SeiteEinrichtenToolStripMenuItem.Name = "SeiteEinrichtenToolStripMenuItem"
        Me.SeiteEinrichtenToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SeiteEinrichtenToolStripMenuItem.Text = "Seite einrichten"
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
        Me.FolgeterminToolStripMenuItem.Name = "FolgeterminToolStripMenuItem"
        Me.FolgeterminToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.FolgeterminToolStripMenuItem.Text = "Folgetermin"
        '
        'PatientAufrufenToolStripMenuItem
        '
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
        'Timer_Uhrzeit_AddOn
        '
        Me.Timer_Uhrzeit_AddOn.Interval = 50
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'WochenanzeigeToolStripMenuItem
        '
        Me.WochenanzeigeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TageToolStripMenuItem, Me.TageToolStripMenuItem1, Me.TageToolStripMenuItem2})
        Me.WochenanzeigeToolStripMenuItem.Name = "WochenanzeigeToolStripMenuItem"
        Me.WochenanzeigeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.WochenanzeigeToolStripMenuItem.Text = "Wochenanzeige ab akt. Tag"
        '
        'TageToolStripMenuItem
        '
        Me.TageToolStripMenuItem.Name = "TageToolStripMenuItem"
        Me.TageToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TageToolStripMenuItem.Text = "7 Tage"
        '
        'TageToolStripMenuItem1
        '
        Me.TageToolStripMenuItem1.Name = "TageToolStripMenuItem1"
        Me.TageToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.TageToolStripMenuItem1.Text = "14 Tage"
        '
        'TageToolStripMenuItem2
        '
        Me.TageToolStripMenuItem2.Name = "TageToolStripMenuItem2"
        Me.TageToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.TageToolStripMenuItem2.Text = "30 Tage"
        '
        'contrTerminGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panel_Kalender)
        Me.Controls.Add(Me.panel_Ueb)
        Me.Controls.Add(Me.panel_UebDat)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "contrTerminGrid"
        Me.Size = New System.Drawing.Size(198, 412)
        Me.panel_Kalender.ResumeLayout(False)
        Me.panel_Kalender.PerformLayout()
        Me.ContMen_RM_Grid.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_UebDat As System.Windows.Forms.Panel
    Friend WithEvents panel_Ueb As System.Windows.Forms.Panel
    Friend WithEvents panel_Kalender As System.Windows.Forms.Panel
    Friend WithEvents ContMen_RM_Grid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuerTerminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminEinfügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZuDatumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminlisteDruckenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VorschauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichtenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmschaltenErledigtOffenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusschneidenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolgeterminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientAufrufenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_Uhrzeit_AddOn As System.Windows.Forms.Label
    Friend WithEvents Timer_Uhrzeit_AddOn As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WochenanzeigeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TageToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
