<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StartMenueWindow
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonMenuWindow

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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_StartMenueWindow))
        Me.mi_schliessen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Datei = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuDatei = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_DBwaehlen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_ArchivDBwaehlen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Drucken = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_KalenderMehrfachStarten = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Bearbeiten = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuBearbeiten = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_Ausschneiden = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Kopieren = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Einfuegen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Schnellsuche = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Ansicht = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuAnsicht = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_Symbolleisten = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_OptimaleBreite = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_OptimaleHoehe = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator1 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_KalenderRechtsZeigen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator2 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_TageNebeneinander = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Aktualisieren = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Benutzer = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuBenutzer = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_BenutzerAbmelden = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator3 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_Benutzerverwaltung = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Extras = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuExtras = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_AlteTermineArchivieren = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_DatenbankReorg = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator4 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_UpdateLokal = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator5 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_Einstellungen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_Fragezeichen = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonSubMenuFragezeichen = New Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
        Me.mi_Hilfe = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_NeuesInIxnoVan = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_KalenderINI = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_QuickSupport = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_OnlineUpdate = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator6 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_Lizenz = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeSeparator7 = New Qios.DevSuite.Components.QCompositeSeparator
        Me.mi_Info = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_HilfeFooter = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_RecallSystem = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.mi_RecallNeu = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.SuspendLayout()
        '
        'mi_schliessen
        '
        Me.mi_schliessen.ColorScheme.CompositeText.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.mi_schliessen.Configuration.AlignmentHorizontal = Qios.DevSuite.Components.QPartAlignment.Far
        Me.mi_schliessen.Icon = CType(resources.GetObject("mi_schliessen.Icon"), System.Drawing.Icon)
        Me.mi_schliessen.Title = "Schließen"
        '
        'mi_Datei
        '
        Me.mi_Datei.CustomChildWindow = Me.QRibbonSubMenuDatei
        Me.mi_Datei.Title = "Datei"
        '
        'QRibbonSubMenuDatei
        '
        Me.QRibbonSubMenuDatei.Items.Add(Me.mi_DBwaehlen)
        Me.QRibbonSubMenuDatei.Items.Add(Me.mi_ArchivDBwaehlen)
        Me.QRibbonSubMenuDatei.Items.Add(Me.mi_Drucken)
        Me.QRibbonSubMenuDatei.Items.Add(Me.mi_KalenderMehrfachStarten)
        Me.QRibbonSubMenuDatei.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuDatei.Name = "QRibbonSubMenuDatei"
        Me.QRibbonSubMenuDatei.Size = New System.Drawing.Size(171, 117)
        Me.QRibbonSubMenuDatei.TabIndex = 0
        Me.QRibbonSubMenuDatei.Text = "QRibbonSubMenuWindow1"
        Me.QRibbonSubMenuDatei.Visible = False
        '
        'mi_DBwaehlen
        '
        Me.mi_DBwaehlen.Title = "Datenbank auswählen"
        '
        'mi_ArchivDBwaehlen
        '
        Me.mi_ArchivDBwaehlen.Enabled = False
        Me.mi_ArchivDBwaehlen.Title = "Archivdatenbank auswählen"
        '
        'mi_Drucken
        '
        Me.mi_Drucken.Enabled = False
        Me.mi_Drucken.Title = "Drucken"
        Me.mi_Drucken.Visible = False
        '
        'mi_KalenderMehrfachStarten
        '
        Me.mi_KalenderMehrfachStarten.Title = "IxnoVan mehrfach starten"
        '
        'mi_Bearbeiten
        '
        Me.mi_Bearbeiten.CustomChildWindow = Me.QRibbonSubMenuBearbeiten
        Me.mi_Bearbeiten.Title = "Bearbeiten"
        '
        'QRibbonSubMenuBearbeiten
        '
        Me.QRibbonSubMenuBearbeiten.Items.Add(Me.mi_Ausschneiden)
        Me.QRibbonSubMenuBearbeiten.Items.Add(Me.mi_Kopieren)
        Me.QRibbonSubMenuBearbeiten.Items.Add(Me.mi_Einfuegen)
        Me.QRibbonSubMenuBearbeiten.Items.Add(Me.mi_Schnellsuche)
        Me.QRibbonSubMenuBearbeiten.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuBearbeiten.Name = "QRibbonSubMenuBearbeiten"
        Me.QRibbonSubMenuBearbeiten.Size = New System.Drawing.Size(100, 119)
        Me.QRibbonSubMenuBearbeiten.TabIndex = 0
        Me.QRibbonSubMenuBearbeiten.Text = "QRibbonSubMenuBearbeiten"
        Me.QRibbonSubMenuBearbeiten.Visible = False
        '
        'mi_Ausschneiden
        '
        Me.mi_Ausschneiden.Enabled = False
        Me.mi_Ausschneiden.Title = "Ausschneiden"
        '
        'mi_Kopieren
        '
        Me.mi_Kopieren.Enabled = False
        Me.mi_Kopieren.Title = "Kopieren"
        '
        'mi_Einfuegen
        '
        Me.mi_Einfuegen.Enabled = False
        Me.mi_Einfuegen.Title = "Einfügen"
        '
        'mi_Schnellsuche
        '
        Me.mi_Schnellsuche.Title = "Schnellsuche"
        '
        'mi_Ansicht
        '
        Me.mi_Ansicht.CustomChildWindow = Me.QRibbonSubMenuAnsicht
        Me.mi_Ansicht.Title = "Ansicht"
        '
        'QRibbonSubMenuAnsicht
        '
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_Symbolleisten)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_OptimaleBreite)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_OptimaleHoehe)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.QCompositeSeparator1)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_KalenderRechtsZeigen)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.QCompositeSeparator2)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_TageNebeneinander)
        Me.QRibbonSubMenuAnsicht.Items.Add(Me.mi_Aktualisieren)
        Me.QRibbonSubMenuAnsicht.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuAnsicht.Name = "QRibbonSubMenuAnsicht"
        Me.QRibbonSubMenuAnsicht.Size = New System.Drawing.Size(155, 167)
        Me.QRibbonSubMenuAnsicht.TabIndex = 0
        Me.QRibbonSubMenuAnsicht.Text = "QRibbonSubMenuAnsicht"
        Me.QRibbonSubMenuAnsicht.Visible = False
        '
        'mi_Symbolleisten
        '
        Me.mi_Symbolleisten.Title = "Symbolleisten"
        Me.mi_Symbolleisten.Visible = False
        '
        'mi_OptimaleBreite
        '
        Me.mi_OptimaleBreite.Title = "Optimale Breite"
        '
        'mi_OptimaleHoehe
        '
        Me.mi_OptimaleHoehe.Title = "Optimale Hoehe"
        '
        'QCompositeSeparator1
        '
        Me.QCompositeSeparator1.Visible = False
        '
        'mi_KalenderRechtsZeigen
        '
        Me.mi_KalenderRechtsZeigen.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.mi_KalenderRechtsZeigen.Title = "Kalender rechts zeigen"
        Me.mi_KalenderRechtsZeigen.Visible = False
        '
        'QCompositeSeparator2
        '
        '
        'mi_TageNebeneinander
        '
        Me.mi_TageNebeneinander.Title = "Tage nebeneinander"
        '
        'mi_Aktualisieren
        '
        Me.mi_Aktualisieren.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mi_Aktualisieren.Title = "Aktualisieren"
        '
        'mi_Benutzer
        '
        Me.mi_Benutzer.CustomChildWindow = Me.QRibbonSubMenuBenutzer
        Me.mi_Benutzer.Title = "Benutzer"
        '
        'QRibbonSubMenuBenutzer
        '
        Me.QRibbonSubMenuBenutzer.Items.Add(Me.mi_BenutzerAbmelden)
        Me.QRibbonSubMenuBenutzer.Items.Add(Me.QCompositeSeparator3)
        Me.QRibbonSubMenuBenutzer.Items.Add(Me.mi_Benutzerverwaltung)
        Me.QRibbonSubMenuBenutzer.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuBenutzer.Name = "QRibbonSubMenuBenutzer"
        Me.QRibbonSubMenuBenutzer.Size = New System.Drawing.Size(159, 100)
        Me.QRibbonSubMenuBenutzer.TabIndex = 0
        Me.QRibbonSubMenuBenutzer.Text = "QRibbonSubMenuBenutzer"
        Me.QRibbonSubMenuBenutzer.Visible = False
        '
        'mi_BenutzerAbmelden
        '
        Me.mi_BenutzerAbmelden.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.mi_BenutzerAbmelden.Title = "Benutzer abmelden"
        '
        'mi_Benutzerverwaltung
        '
        Me.mi_Benutzerverwaltung.Title = "Benutzerverwaltung"
        '
        'mi_Extras
        '
        Me.mi_Extras.CustomChildWindow = Me.QRibbonSubMenuExtras
        Me.mi_Extras.Title = "Extras"
        '
        'QRibbonSubMenuExtras
        '
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_AlteTermineArchivieren)
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_DatenbankReorg)
        Me.QRibbonSubMenuExtras.Items.Add(Me.QCompositeSeparator4)
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_UpdateLokal)
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_RecallNeu)
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_RecallSystem)
        Me.QRibbonSubMenuExtras.Items.Add(Me.QCompositeSeparator5)
        Me.QRibbonSubMenuExtras.Items.Add(Me.mi_Einstellungen)
        Me.QRibbonSubMenuExtras.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuExtras.Name = "QRibbonSubMenuExtras"
        Me.QRibbonSubMenuExtras.Size = New System.Drawing.Size(295, 173)
        Me.QRibbonSubMenuExtras.TabIndex = 0
        Me.QRibbonSubMenuExtras.Text = "QRibbonSubMenuExtras"
        Me.QRibbonSubMenuExtras.Visible = False
        '
        'mi_AlteTermineArchivieren
        '
        Me.mi_AlteTermineArchivieren.Title = "Alte Termine archivieren (nur AccessDB)"
        '
        'mi_DatenbankReorg
        '
        Me.mi_DatenbankReorg.Title = "Datenbank reorganisieren (nur AccessDB)"
        '
        'QCompositeSeparator4
        '
        '
        'mi_UpdateLokal
        '
        Me.mi_UpdateLokal.Title = "Update vom lokalen Server"
        Me.mi_UpdateLokal.Visible = False
        '
        'QCompositeSeparator5
        '
        '
        'mi_Einstellungen
        '
        Me.mi_Einstellungen.Title = "Einstellungen"
        '
        'mi_Fragezeichen
        '
        Me.mi_Fragezeichen.CustomChildWindow = Me.QRibbonSubMenuFragezeichen
        Me.mi_Fragezeichen.Title = "?"
        '
        'QRibbonSubMenuFragezeichen
        '
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_Hilfe)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_NeuesInIxnoVan)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_KalenderINI)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_QuickSupport)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_OnlineUpdate)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.QCompositeSeparator6)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_Lizenz)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.QCompositeSeparator7)
        Me.QRibbonSubMenuFragezeichen.Items.Add(Me.mi_Info)
        Me.QRibbonSubMenuFragezeichen.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonSubMenuFragezeichen.Name = "QRibbonSubMenuFragezeichen"
        Me.QRibbonSubMenuFragezeichen.Size = New System.Drawing.Size(158, 195)
        Me.QRibbonSubMenuFragezeichen.TabIndex = 0
        Me.QRibbonSubMenuFragezeichen.Text = "QRibbonSubMenuFragezeichen"
        Me.QRibbonSubMenuFragezeichen.Visible = False
        '
        'mi_Hilfe
        '
        Me.mi_Hilfe.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mi_Hilfe.Title = "Hilfe"
        '
        'mi_NeuesInIxnoVan
        '
        Me.mi_NeuesInIxnoVan.Title = "Neues in IxnoVan"
        Me.mi_NeuesInIxnoVan.Visible = False
        '
        'mi_KalenderINI
        '
        Me.mi_KalenderINI.Title = "Einstellungsdatei öffnen (Kalender.ini)"
        Me.mi_KalenderINI.Visible = False
        '
        'mi_QuickSupport
        '
        Me.mi_QuickSupport.Title = "Quicksupport starten"
        '
        'mi_OnlineUpdate
        '
        Me.mi_OnlineUpdate.Title = "Online Update"
        '
        'QCompositeSeparator6
        '
        '
        'mi_Lizenz
        '
        Me.mi_Lizenz.Title = "Lizenz"
        '
        'QCompositeSeparator7
        '
        '
        'mi_Info
        '
        Me.mi_Info.Title = "Info"
        '
        'mi_HilfeFooter
        '
        Me.mi_HilfeFooter.ColorScheme.CompositeText.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.mi_HilfeFooter.Icon = CType(resources.GetObject("mi_HilfeFooter.Icon"), System.Drawing.Icon)
        Me.mi_HilfeFooter.Title = "Hilfe"
        '
        'mi_RecallSystem
        '
        Me.mi_RecallSystem.Title = "Recallsystem"
        '
        'mi_RecallNeu
        '
        Me.mi_RecallNeu.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mi_RecallNeu.Title = "Neuen Recall erstellen"
        '
        'Form_StartMenueWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ColorScheme.RibbonMenuBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(103, Byte), Integer)), False)
        Me.CompositeConfiguration.ScrollConfiguration.ScrollVertical = Qios.DevSuite.Components.QCompositeScrollVisibility.Never
        Me.DocumentCaptionText = "Zuletzt bearbeitete Termine"
        Me.FooterItems.Add(Me.mi_schliessen)
        Me.FooterItems.Add(Me.mi_HilfeFooter)
        Me.Items.Add(Me.mi_Datei)
        Me.Items.Add(Me.mi_Bearbeiten)
        Me.Items.Add(Me.mi_Ansicht)
        Me.Items.Add(Me.mi_Benutzer)
        Me.Items.Add(Me.mi_Extras)
        Me.Items.Add(Me.mi_Fragezeichen)
        Me.Name = "Form_StartMenueWindow"
        Me.Size = New System.Drawing.Size(464, 347)
        Me.Text = "Form_StartMenueWindows"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mi_schliessen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Datei As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Bearbeiten As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Ansicht As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Benutzer As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Extras As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuDatei As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_DBwaehlen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_ArchivDBwaehlen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Drucken As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_KalenderMehrfachStarten As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuBearbeiten As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_Ausschneiden As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Kopieren As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Einfuegen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Schnellsuche As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuAnsicht As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_Symbolleisten As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_OptimaleBreite As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_OptimaleHoehe As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator1 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_KalenderRechtsZeigen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator2 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_TageNebeneinander As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Aktualisieren As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Fragezeichen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuBenutzer As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_BenutzerAbmelden As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator3 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_Benutzerverwaltung As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuExtras As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_AlteTermineArchivieren As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_DatenbankReorg As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator4 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_UpdateLokal As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator5 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_Einstellungen As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QRibbonSubMenuFragezeichen As Qios.DevSuite.Components.Ribbon.QRibbonSubMenuWindow
    Friend WithEvents mi_Hilfe As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_NeuesInIxnoVan As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_KalenderINI As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_QuickSupport As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_OnlineUpdate As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator6 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_Lizenz As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator7 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_Info As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_HilfeFooter As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_RecallNeu As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_RecallSystem As Qios.DevSuite.Components.QCompositeMenuItem
End Class
