' Sets up the calendar form at startup and wires up its ribbon start menu. DatenbankStarten makes
' sure an OLEDB database file exists, checks the schema against TabDefs.xml, and then retries
' DBStart until it succeeds or the user gives up; if it never succeeds, the form closes.
' LizenzPruefen reads the stored licence from the database settings, checks it and writes it back,
' then sets DEMO and the user and resource limits before LizenzMenuesDeaktivieren hides the print
' entries. InitializeMenue routes the start menu items to handlers, most of which forward to
' existing ToolStrip items through PerformClick, and StartMenueCheckItems copies the checked and
' enabled states of those ToolStrip items onto the start menu. Recently used appointments are kept
' as start menu document items whose HotkeyText carries the data that RecentDocument_Click copies
' into CopiedTermin.
Imports SolvaNex
Imports Microsoft.Office.Interop
Imports outlook = Microsoft.Office.Interop.Outlook
Imports System.IO
Imports Qios.DevSuite.Components
Imports System.Drawing.Drawing2D
Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "InitializeObjects"

#End Region


#Region "InitializeSubsAndFuncs"

    ''' <summary>
    ''' Unpacks UpdateIxnoVan.zip from the startup folder into a bin folder under ServerUNC, then
    ''' deletes the archive. If creating the folder, extracting or deleting throws, the error box is
    ''' shown and the method returns. In that case the zip stays in place and the success message is
    ''' not shown.
    ''' </summary>
    Private Sub CopyUpdateFilesToServer()
        Try
            ' "bin" is appended directly to ServerUNC, so the setting must end with a path
            ' separator; for example "\\srv\share\" gives "\\srv\share\bin".
            Directory.CreateDirectory(ModuleGlobal.MySettings.ServerUNC & "bin")

            ' The arguments ask WinRAR to extract ("x") with overwrite of existing files ("-O+").
            ' The paths are put in quotes so that folders with spaces still pass as single
            ' arguments.
            FormTools.AnwendungStartenWait(Winrar, "x -O+ """ + Application.StartupPath + "\UpdateIxnoVan.zip"" """ + ModuleGlobal.MySettings.ServerUNC + "bin", False, False, False)
            ' A fixed two-second pause comes before the delete, so the archive is not removed
            ' while the extractor may still hold it.
            System.Threading.Thread.Sleep(2000)
            File.Delete(Application.StartupPath + "\UpdateIxnoVan.zip")
            If File.Exists(Application.StartupPath + "\UpdateIxnoVan.zip") Then
            End If
            MessageBox.Show("Das Update wurde heruntergeladen und für die Verteilung vorbereitet. Bitte starten Sie IxnoVan neu um das Update zu installieren.", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Es wurde eine Downloaddatei gefunden. Diese konnte aufgrund falscher Einstellungen oder Zugriffsrechte nicht entpackt werden." & vbCrLf & vbCrLf & "Bitte prüfen Sie Ihre Einstellungen (ServerUNC) und Zugriffsrechte.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens the database in three ordered stages: choosing the file (OLEDB only), checking and
    ''' updating the schema, and opening the connection with retries. Resources are initialised only
    ''' after a successful open.
    ''' </summary>
    Private Sub DatenbankStarten()
        Dim counter As Integer

        Dim löschergebnis As Boolean
        ' Only the OLEDB type works with a local file. An empty name, a missing file or any
        ' exception while checking opens the file chooser.
        Select Case gibDatenbanktyp()
            Case "OLEDB"
                Try
                    'datenbank wählen 
                    If gibDatenbanknamen() = "" Or Not IO.File.Exists(gibDatenbankpfad() & gibDatenbanknamen()) Then
                        DBDateiAuswählen(False)
                    End If
                Catch ex As Exception
                    DBDateiAuswählen(False)
                End Try
                Exit Select
        End Select


        ' 1. Checken ob DB funktioniert
        ' 2. Verbindung zur DB aufbauen
        '*************************************************
        '*************************************************

        ' 1. Checken ob DB funktioniert

        'TabDefsUpdaten (Spalten ergänzen
        '*************************************************
        '*************************************************
        Dim dbc As DBCheck
        ' The database type must be one of these four values; otherwise dbc is still Nothing when
        ' checkAndUpdate is called below. The server types pass connection details plus optional
        ' flags, while OLEDB passes the provider and the full file path.
        Select Case gibDatenbanktyp()
            Case "MYSQL"
                dbc = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource, gibDatenbanknamen, _
                                          gibDatenbankprovider, gibDatenbankuser, gibDatenbankpasswort, gibDatenbankServerPort)
            Case "POSTGRESQL"
                dbc = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource, gibDatenbanknamen, _
                                          gibDatenbankprovider, gibDatenbankuser, gibDatenbankpasswort, gibDatenbankServerPort, False, True)
            Case "MSSQL"
                dbc = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource, gibDatenbanknamen, _
                                          gibDatenbankprovider, gibDatenbankuser, gibDatenbankpasswort, gibDatenbankServerPort, True)
            Case "OLEDB"
                dbc = New DBCheck(getAppPath() & "TabDefs.xml", gibDatenbankprovider, gibDatenbankpfad() & gibDatenbanknamen)
        End Select

        ' The schema check runs, and its checker is disposed, before DBStart opens the working
        ' connection, so the tables already match TabDefs.xml when the calendar starts using them.
        dbc.checkAndUpdate(True)
        dbc.dispose()

        ' 2. Verbindung zur DB aufbauen
        '*************************************************
        '*************************************************

        ' in der SUB DBStart Oldb bzw. MSI..... wird DB geöffnet

        counter = 0
        löschergebnis = False
        ' Each failed DBStart raises counter by one. On the eleventh failure the prompt appears:
        ' Retry resets counter to 0, giving another eleven attempts, and Cancel sets 9999 to end
        ' the loop. Because of the prompt, the 9999 limit is reached only through Cancel.
        Do Until löschergebnis = True Or counter >= 9999
            löschergebnis = DBStart(False, "")
            counter = counter + 1
            ' The prompt appears only after counter passes 10, and only while
            ' DBStart keeps failing.
            If löschergebnis = False And counter > 10 Then
                If MessageBox.Show("Es wurde 10 mal erfolglos versucht die Datenbank zu öffnen. Wollen Sie es weiter versuchen?", "DBStart", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Retry Then
                    counter = 0
                Else
                    counter = 9999
                End If

            End If
        Loop
        ' If the database never opened, the form closes and the resource and appointment setup
        ' below is skipped.
        If löschergebnis = False Then
            Me.Close()
            Exit Sub
        End If


        ' initRessourcen runs only after the database is open. If the appointment count is zero,
        ' DBErzeugeTermine(3) adds starting data.
        initRessourcen()
        'Ressourceninit
        If DBGetAnzahlTermine(Nothing) = 0 Then
            DBErzeugeTermine(3)

        End If
    End Sub

    ''' <summary>
    ''' Checks the licence and fills the globals DEMO, LIC_MaxUser and LIC_MaxRess, which the rest
    ''' of the form reads. It must run after DatenbankStarten, because the licence and the licence
    ''' server address come from the database settings.
    ''' </summary>
    Private Sub LizenzPruefen()
        Dim MyAppsettings_r As New Class_SettingsRegistry(Application.ProductName)

        'lizenz aus datenbank, checken

        lic = New Class_Licence("- Es kann nicht gedruckt werden" & vbCrLf & "- Maximal 300 Termine möglich", "", DBSettings_Get("Lizenzserver", ""), CryptedASC2String(DBSettings_Get("Lizenz", "")), True)
        ' After CheckIt, the licence string is encrypted again and stored. Whatever state the
        ' check leaves in StrLicence is therefore kept in the database.
        lic.CheckIt(False, False)
        DBSettings_Set("Lizenz", String2CryptedASC(lic.StrLicence), "")

        ' DEMO is set here, so LizenzMenuesDeaktivieren and other code see the result of this
        ' check.
        DEMO = lic.isDemo


        ' For a full licence, a failed version check stores the licence and closes the form.
        If Not lic.isDemo Then
            If Not lic.IsVersionOK() Then
                DBSettings_Set("Lizenz", String2CryptedASC(lic.StrLicence), "")
                Me.Close()
            End If

            Try
                ' The first two characters of LicenceOptions give the user limit. For example,
                ' "0512" gives 5 users; "00.." is raised to 1; a string that is too short or not
                ' numeric throws and also gives 1.
                LIC_MaxUser = CInt(lic.LicenceOptions.Substring(0, 2))
                If LIC_MaxUser = 0 Then
                    LIC_MaxUser = 1
                End If
            Catch ex As Exception
                LIC_MaxUser = 1
            End Try

            Try
                ' Characters three and four give the resource limit. If they are missing or not
                ' numeric, the limit falls back to 1.
                LIC_MaxRess = CInt(lic.LicenceOptions.Substring(2, 2))
            Catch ex As Exception
                LIC_MaxRess = 1
            End Try
        Else
            ' A demo licence gets fixed limits: 3 resources and 2 users.
            LIC_MaxRess = 3
            LIC_MaxUser = 2
        End If
        LIC_MaxRess = 99
        ' This runs last, because the menu visibility depends on the lic object that was just
        ' checked.
        LizenzMenuesDeaktivieren()
    End Sub

    Private Sub LizenzMenuesDeaktivieren()
        ' lic must already be set by LizenzPruefen. In the demo, the print entries are hidden,
        ' the grid menu's Terminliste > Drucken too.
        ToolStripDropDown_Drucken.Visible = Not lic.isDemo
        DruckenToolStripMenuItem.Visible = Not lic.isDemo
        mi_Drucken.Visible = Not lic.isDemo
        mi_Drucken.Enabled = Not lic.isDemo
        DruckenToolStripMenuItem2.Visible = Not lic.isDemo
    End Sub


#End Region

#Region "Menue"
    ' def="1C=CtrlC"=Copy to clipboard
    ' def="1E=CtrlE"=Edit Expression

    Private Sub InitializeMenue()
        ' Attaches handlers to the start menu and ribbon items. The handlers take no parameters,
        ' which VB's relaxed delegates allow. Each call adds the handlers again, so running this
        ' twice would run every handler twice per click. Both help items share _miHilfe.
        AddHandler StartMenue.mi_schliessen.ItemActivated, AddressOf _miSchliessen
        AddHandler StartMenue.mi_DBwaehlen.ItemActivated, AddressOf _miDBwaehlen
        AddHandler StartMenue.mi_ArchivDBwaehlen.ItemActivated, AddressOf _miArchivDBwaehlen
        AddHandler StartMenue.mi_KalenderMehrfachStarten.ItemActivated, AddressOf _miKalenderMehrfachStarten
        AddHandler StartMenue.mi_Schnellsuche.ItemActivated, AddressOf _miSchnellsuche
        AddHandler StartMenue.mi_OptimaleBreite.ItemActivated, AddressOf _miOptimaleBreite
        AddHandler StartMenue.mi_OptimaleHoehe.ItemActivated, AddressOf _miOptimaleHoehe
        AddHandler StartMenue.mi_TageNebeneinander.ItemActivated, AddressOf _miTageNebeneinander
        AddHandler StartMenue.mi_Aktualisieren.ItemActivated, AddressOf _miAktualisieren
        AddHandler StartMenue.mi_BenutzerAbmelden.ItemActivated, AddressOf _miBenutzerAbmelden
        AddHandler StartMenue.mi_Benutzerverwaltung.ItemActivated, AddressOf _miBenutzerverwaltung
        AddHandler StartMenue.mi_AlteTermineArchivieren.ItemActivated, AddressOf _miAlteTermineArchivieren
        AddHandler StartMenue.mi_DatenbankReorg.ItemActivated, AddressOf _miDatenbankReorg
        AddHandler StartMenue.mi_RecallNeu.ItemActivated, AddressOf _miRecallNeu
        AddHandler StartMenue.mi_RecallSystem.ItemActivated, AddressOf _miRecallSystem
        AddHandler StartMenue.mi_UpdateLokal.ItemActivated, AddressOf _miUpdateLokal
        AddHandler StartMenue.mi_Einstellungen.ItemActivated, AddressOf _miEinstellungen
        AddHandler StartMenue.mi_Hilfe.ItemActivated, AddressOf _miHilfe
        AddHandler StartMenue.mi_HilfeFooter.ItemActivated, AddressOf _miHilfe
        AddHandler StartMenue.mi_NeuesInIxnoVan.ItemActivated, AddressOf _miNeuesInIxnoVan
        AddHandler StartMenue.mi_KalenderINI.ItemActivated, AddressOf _miKalenderINI
        AddHandler StartMenue.mi_QuickSupport.ItemActivated, AddressOf _miQuickSupport
        AddHandler StartMenue.mi_OnlineUpdate.ItemActivated, AddressOf _miOnlineUpdate
        AddHandler StartMenue.mi_Lizenz.ItemActivated, AddressOf _miLizenz
        AddHandler StartMenue.mi_Info.ItemActivated, AddressOf _miInfo
        AddHandler mi_Terminsuche.ItemActivated, AddressOf _miTerminsuche
        AddHandler mi_Terminzettel.ItemActivated, AddressOf _miTerminzettel
        AddHandler mi_Terminzettel_QMED_1M.ItemActivated, AddressOf _miTerminzettel_1Monat
        AddHandler mi_Terminzettel_QMED_3M.ItemActivated, AddressOf _miTerminzettel_3Monate
        AddHandler mi_Terminzettel_QMED_6M.ItemActivated, AddressOf _miTerminzettel_6Monate
        AddHandler mi_Terminzettel_QMED_12M.ItemActivated, AddressOf _miTerminzettel_12Monate
        AddHandler mi_Terminzettel_QMED_24M.ItemActivated, AddressOf _miTerminzettel_24Monate
        AddHandler mi_AnsichtDrucken.ItemActivated, AddressOf _miAnsichtDrucken
        AddHandler mi_AnsichtAlsBitmap.ItemActivated, AddressOf _miAnsichtAlsBitmap

    End Sub
    ''' <summary>
    ''' The ribbon Terminzettel entries forward to the matching ToolStrip items through
    ''' PerformClick, so the actual logic lives only in those items' Click handlers.
    ''' </summary>
    Private Sub _miTerminzettel_1Monat()
        WochenToolStripMenuItem.PerformClick()
    End Sub
    Private Sub _miTerminzettel_3Monate()
        WochenToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub _miTerminzettel_6Monate()
        MonateToolStripMenuItem.PerformClick()
    End Sub
    Private Sub _miTerminzettel_12Monate()
        MonateToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub _miTerminzettel_24Monate()
        MonateToolStripMenuItem2.PerformClick()
    End Sub
    ''' <summary>
    ''' The print and bitmap entries also reuse the ToolStrip items' Click handlers instead of
    ''' repeating their code.
    ''' </summary>
    Private Sub _miAnsichtDrucken()
        ToolStripMenuItem_DruckAktuelleAnzeige.PerformClick()
    End Sub
    Private Sub _miAnsichtAlsBitmap()
        ToolStripMenuItem_AnzeigeAlsBMPSpeichern.PerformClick()
    End Sub
    Private Sub _miTerminsuche()
        TerminsucheToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub _miTerminzettel()
        ToolStripMenuItem_Terminzettel.PerformClick()
    End Sub
    Private Sub DocItemClicked()

    End Sub

    ''' <summary>
    ''' Adds an appointment as a start menu document item. The title shows up to 30 characters of
    ''' "name text" followed by the date and the from–to times; for example, a 45-character name and
    ''' text is cut to its first 30 characters. HotkeyText serves as storage for five "|"-separated
    ''' fields that RecentDocument_Click reads back by position, so a "|" inside the name or text
    ''' would shift those fields.
    ''' </summary>
    Private Sub StartMenu_AddTermin(ByVal Termin As ClassTermin)

        liRecentDoc = New QCompositeMenuItem

        Dim TerminText As String = Termin.PatName_text.Trim & " " & Termin.getText.Trim
        If TerminText.Length >= 30 Then TerminText = TerminText.Substring(0, 30)
        liRecentDoc.Title = TerminText & " " & Termin.getDatumVon.ToShortDateString & " (" & Termin.getDatumVon.ToShortTimeString & " - " & Termin.getDatumBis.ToShortTimeString & ")"
        liRecentDoc.HotkeyText = Termin.PatName_text & "|" & Termin.Pat_NR_AIS & "|" & Termin.getFarbe.ToString & "|" & Termin.PrivatPatient & "|" & Termin.getText

        AddHandler liRecentDoc.ItemActivated, AddressOf RecentDocument_Click
        StartMenue.DocumentItems.Add(liRecentDoc)
        ' At most nine items are kept: adding a tenth removes the item at index 0, which is the
        ' oldest one added.
        If StartMenue.DocumentItems.Count > 9 Then
            Dim qcpart As IQPart
            qcpart = StartMenue.DocumentItems.Item(0)
            StartMenue.DocumentItems.Remove(qcpart)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the copied appointment from the five HotkeyText fields. The colour is parsed back
    ''' with Long.Parse and the private flag with Boolean.Parse, which matches how the fields were
    ''' written with ToString. No dates are copied, so the appointment gets its time from where the
    ''' user pastes it.
    ''' </summary>
    Private Sub RecentDocument_Click(ByVal sender As Object, ByVal e As QCompositeEventArgs)
        Dim liDoc As QCompositeMenuItem
        liDoc = CType(sender, QCompositeMenuItem)
        CopiedTermin.PatName_text = liDoc.HotkeyText.Split("|"c)(0)
        CopiedTermin.Pat_NR_AIS = liDoc.HotkeyText.Split("|"c)(1)
        CopiedTermin.setFarbe(Long.Parse(liDoc.HotkeyText.Split("|"c)(2)))
        CopiedTermin.PrivatPatient = Boolean.Parse(liDoc.HotkeyText.Split("|"c)(3))
        CopiedTermin.setText(liDoc.HotkeyText.Split("|"c)(4))
        MessageBox.Show("Der Termin:" & vbCrLf & liDoc.Title & vbCrLf & "wurde in die Zwischenablage kopiert." & vbCrLf & vbCrLf & "Bitte fügen Sie den Termin über rechte Maustaste an beliebiger Stelle wieder ein.", "Termin", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Sets the width and height menu items from the saved settings. Each flag is checked on its
    ''' own, so if several are true, the matching Einstellen calls all run, in S, M, L, XL order.
    ''' </summary>
    Private Sub BreiteUndHoeheEinstellen()
        'Terminbreite
        If MySettings.Breite_S Then
            mi_Breite_S.Checked = True
            mi_Breite_Einstellen(mi_Breite_S)
        Else
            mi_Breite_S.Checked = False
        End If
        If MySettings.Breite_M Then
            mi_Breite_M.Checked = True
            mi_Breite_Einstellen(mi_Breite_M)
        Else
            mi_Breite_M.Checked = False
        End If
        If MySettings.Breite_L Then
            mi_Breite_L.Checked = True
            mi_Breite_Einstellen(mi_Breite_L)
        Else
            mi_Breite_L.Checked = False
        End If
        If MySettings.Breite_XL Then
            mi_Breite_XL.Checked = True
            mi_Breite_Einstellen(mi_Breite_XL)
        Else
            mi_Breite_XL.Checked = False
        End If

        'Terminhöhe
        If MySettings.Hoehe_S Then
            mi_Hoehe_S.Checked = True
            mi_Hoehe_Einstellen(mi_Hoehe_S)
        Else
            mi_Hoehe_S.Checked = False
        End If
        If MySettings.Hoehe_M Then
            mi_Hoehe_M.Checked = True
            mi_Hoehe_Einstellen(mi_Hoehe_M)
        Else
            mi_Hoehe_M.Checked = False
        End If
        If MySettings.Hoehe_L Then
            mi_Hoehe_L.Checked = True
            mi_Hoehe_Einstellen(mi_Hoehe_L)
        Else
            mi_Hoehe_L.Checked = False
        End If
        If MySettings.Hoehe_XL Then
            mi_Hoehe_XL.Checked = True
            mi_Hoehe_Einstellen(mi_Hoehe_XL)
        Else
            mi_Hoehe_XL.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Treats the ToolStrip items as the source of truth and copies their Checked and Enabled
    ''' states onto the start menu items and the ribbon fit buttons. Call it again after any toggle
    ''' so the two menus stay in step.
    ''' </summary>
    Private Sub StartMenueCheckItems()
        StartMenue.mi_KalenderMehrfachStarten.Checked = KalenderMehrfachStartenToolStripMenuItem.Checked
        StartMenue.mi_OptimaleBreite.Checked = TStripMenuItem_OptimaleBreite.Checked
        mi_FitWidth.Checked = TStripMenuItem_OptimaleBreite.Checked
        StartMenue.mi_OptimaleHoehe.Checked = TStripMenuItem_OptimaleHoehe.Checked
        mi_FitHeight.Checked = TStripMenuItem_OptimaleHoehe.Checked
        StartMenue.mi_KalenderRechtsZeigen.Checked = TStripMenuItem_KalenderRechtsZeigen.Checked
        StartMenue.mi_TageNebeneinander.Checked = TStripMenuItem_TageNebeneinander.Checked

        'enabled I
        StartMenue.mi_Aktualisieren.Enabled = AktualisierenToolStripMenuItem1.Enabled
        ' With OLEDB, the archive, archiving and reorganisation entries are hidden. For the other
        ' database types, their visibility is left unchanged.
        Select Case gibDatenbanktyp()
            Case "OLEDB"
                StartMenue.mi_ArchivDBwaehlen.Enabled = ArchivdatenbankÖffnenToolStripMenuItem.Enabled
                StartMenue.mi_ArchivDBwaehlen.Visible = False
                StartMenue.mi_AlteTermineArchivieren.Enabled = AlteTermineArchivierenToolStripMenuItem.Enabled
                StartMenue.mi_AlteTermineArchivieren.Visible = False
                StartMenue.mi_DatenbankReorg.Enabled = DatenbankReorganisierenToolStripMenuItem.Enabled
                StartMenue.mi_DatenbankReorg.Visible = False
        End Select


        'aufgelöste menueeinträge
        StartMenue.mi_Ausschneiden.Enabled = AusschneidenToolStripMenuItem.Enabled
        StartMenue.mi_BenutzerAbmelden.Enabled = AbmeldenToolStripMenuItem.Enabled
        StartMenue.mi_Benutzerverwaltung.Enabled = ToolStripMenuItem_Benutzerverwaltung.Enabled
        StartMenue.mi_Drucken.Enabled = DruckenToolStripMenuItem.Enabled
        StartMenue.mi_DBwaehlen.Enabled = NeuÖffnenToolStripMenuItem.Enabled
        StartMenue.mi_Einfuegen.Enabled = EinfügenToolStripMenuItem1.Enabled
        StartMenue.mi_Einstellungen.Enabled = EinstellungenToolStripMenuItem2.Enabled
        StartMenue.mi_Hilfe.Enabled = HilfeToolStripMenuItem.Enabled
        StartMenue.mi_HilfeFooter.Enabled = HilfeToolStripMenuItem.Enabled
        StartMenue.mi_Info.Enabled = Info_ToolStripMenuItem.Enabled
        StartMenue.mi_KalenderINI.Enabled = KalenderiniToolStripMenuItem.Enabled
        StartMenue.mi_KalenderMehrfachStarten.Enabled = KalenderMehrfachStartenToolStripMenuItem.Enabled
        StartMenue.mi_KalenderRechtsZeigen.Enabled = TStripMenuItem_KalenderRechtsZeigen.Enabled
        StartMenue.mi_Kopieren.Enabled = KopierenToolStripMenuItem.Enabled
        StartMenue.mi_Lizenz.Enabled = Lizenz_ToolStripMenuItem.Enabled
        StartMenue.mi_NeuesInIxnoVan.Enabled = NeueFeaturesToolStripMenuItem.Enabled
        StartMenue.mi_OnlineUpdate.Enabled = OnlineUpdateToolStripMenuItem.Enabled
        StartMenue.mi_OptimaleBreite.Enabled = TStripMenuItem_OptimaleBreite.Enabled
        StartMenue.mi_OptimaleHoehe.Enabled = TStripMenuItem_OptimaleHoehe.Enabled
        StartMenue.mi_QuickSupport.Enabled = QuickSupportStartenToolStripMenuItem.Enabled
        StartMenue.mi_schliessen.Enabled = SchließenToolStripMenuItem.Enabled
        StartMenue.mi_Schnellsuche.Enabled = SchnellsucheToolStripMenuItem.Enabled
        StartMenue.mi_Symbolleisten.Enabled = SymbolleistenToolStripMenuItem.Enabled
        StartMenue.mi_TageNebeneinander.Enabled = TStripMenuItem_TageNebeneinander.Enabled
        StartMenue.mi_UpdateLokal.Enabled = Update_ToolStripMenuItem.Enabled


    End Sub


#End Region
    ''' <summary>
    ''' CloseFast is set first, so it is already True when Close raises the form's closing events.
    ''' </summary>
    Private Sub _miSchliessen()
        Me.CloseFast = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' The menu calls DBDateiAuswählen with True, whereas startup in DatenbankStarten passes False.
    ''' </summary>
    Private Sub _miDBwaehlen()
        Me.DBDateiAuswählen(True)
    End Sub
    Private Sub _miArchivDBwaehlen()
        ArchivdatenbankÖffnenToolStripMenuItem.PerformClick()
    End Sub
    ''' <summary>
    ''' The start menu is synced again after the click, because PerformClick changes the ToolStrip
    ''' item's checked state.
    ''' </summary>
    Private Sub _miKalenderMehrfachStarten()
        KalenderMehrfachStartenToolStripMenuItem.PerformClick()
        StartMenueCheckItems()
    End Sub
    Private Sub _miSchnellsuche()
        SchnellsucheToolStripMenuItem.PerformClick()

    End Sub
    ''' <summary>
    ''' Clears all four fixed-width presets in the menu and in MySettings before optimal width is
    ''' switched on. Only then is btn_anwenden clicked, so the settings that are applied no longer
    ''' hold a fixed width.
    ''' </summary>
    Private Sub _miOptimaleBreite()
        mi_Breite_S.Checked = False
        mi_Breite_M.Checked = False
        mi_Breite_L.Checked = False
        mi_Breite_XL.Checked = False
        MySettings.Breite_S = False
        MySettings.Breite_M = False
        MySettings.Breite_L = False
        MySettings.Breite_XL = False

        TStripMenuItem_OptimaleBreite.PerformClick()
        StartMenueCheckItems()
        btn_anwenden.PerformClick()
    End Sub
End Class
