' Handles the form's language selection and sets the translated captions on its menus and toolbar.
' The language menu handler treats the items under ToolStripMenuItem_Sprachen like radio buttons:
' it clears the previously checked entry, checks the clicked one and saves its language to
' Kalender.ini. The new language is not applied to the running form; the user is told it takes
' effect on the next start. setContext looks up each caption through i18n using an English key and
' assigns the result, so the shown text depends on whatever language i18n is using when it runs.
Partial Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' The sender must be a ClassSprachMenuV2, or the cast throws. Clicking the language that is
    ''' already checked does nothing, so the ini file is not rewritten and no message appears.
    ''' </summary>
    Private Sub HandleSprachmenue_Clicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim sender_sprache As ClassSprachMenuV2 = CType(sender, ClassSprachMenuV2)

        ' Each dropdown entry is cast to ToolStripMenuItem, so the language menu may hold only
        ' menu items and no separators. The loop looks for the currently checked entry.
        Dim col As ToolStripItemCollection = ToolStripMenuItem_Sprachen.DropDownItems
        Dim lcv As Integer
        For lcv = 0 To col.Count - 1
            Dim tmp As ToolStripMenuItem = CType(col.Item(lcv), ToolStripMenuItem)
            If tmp.Checked Then
                ' Entries are matched by their display text, not by object identity or language
                ' value.
                If col.Item(lcv).Text = sender_sprache.Text Then
                    Exit Sub
                Else
                    tmp.Checked = False
                    ' Only the first checked entry is cleared, since the loop stops there. This
                    ' relies on at most one language being checked at a time.
                    Exit For
                End If
            End If
        Next
        ' Example: "Deutsch" is checked and "English" is clicked. The loop clears "Deutsch" and
        ' leaves the loop, "English" is still unchecked, so it is checked, saved and the message
        ' is shown.
        If sender_sprache.Checked = False Then
            sender_sprache.Checked = True
            ' The value saved is the item's getLanguage result, not its caption. It goes under
            ' section "Sprachen", key "Sprache" of Kalender.ini in the application path.
            Call setSetting(getAppPath() + "Kalender.ini", "Sprachen", "Sprache", sender_sprache.getLanguage)
            ' Nothing here calls setContext, so the open form keeps its current captions until the
            ' program restarts.
            MessageBox.Show(i18n("Changes will appear on next start."), i18n("Calender"))
        End If
    End Sub
    ''' <summary>
    ''' Covers the main menu, the toolbar buttons and, after the blank lines, the appointment and
    ''' patient context menu items. Keys missing from the translation depend entirely on how i18n
    ''' handles them.
    ''' </summary>
    Private Sub setContext()
        DateiToolStripMenuItem.Text = i18n("File")
        DruckenToolStripMenuItem.Text = i18n("Print")
        DruckeinstellungenToolStripMenuItem.Text = i18n("Printsettings")
        MI_Drucken_Terminzettel.Text = i18n("Appointment List")
        MI_DruckenAktuelleAnsicht.Text = i18n("Print view")
        ToolStripMenuItem_Sprachen.Text = i18n("Languages")
        SchließenToolStripMenuItem.Text = i18n("Close")
        BearbeitenToolStripMenuItem.Text = i18n("Edit")
        AusschneidenToolStripMenuItem.Text = i18n("Cut")
        KopierenToolStripMenuItem.Text = i18n("Copy")
        EinfügenToolStripMenuItem1.Text = i18n("Paste")
        WeiterToolStripMenuItem.Text = i18n("Next")
        ZurückToolStripMenuItem.Text = i18n("Previous")
        AnsichtToolStripMenuItem.Text = i18n("View Settings")
        SymbolleistenToolStripMenuItem.Text = i18n("Symbolbar")
        SB1ToolStripMenuItem.Text = i18n("Navigation")
        SB2ToolStripMenuItem.Text = i18n("Filter")
        TStripMenuItem_OptimaleBreite.Text = i18n("Optimal Width")
        TStripMenuItem_BreiteAngeben.Text = i18n("Set Width")
        TStripMenuItem_OptimaleHoehe.Text = i18n("Optimal Height")
        TStripMenuItem_KalenderRechtsZeigen.Text = i18n("Show Calendar")
        TStripMenuItem_TageNebeneinander.Text = i18n("Days Side by Side")
        AnimationToolStripMenuItem.Text = i18n("Animation")
        AktualisierenToolStripMenuItem1.Text = i18n("Refresh")
        EinstellungenToolStripMenuItem.Text = i18n("Settings")
        RessourcenToolStripMenuItem.Text = i18n("Ressources")
        ReihenfolgeToolStripMenuItem.Text = i18n("Order")
        GruppeToolStripMenuItem.Text = i18n("Group")
        PatientendatenToolStripMenuItem.Text = i18n("Patient Data")
        AnzeigeeinstellungToolStripMenuItem.Text = i18n("View-Settings")
        HintergrundToolStripMenuItem.Text = i18n("Background")
        HintergrundNeuToolStripMenuItem.Text = i18n("Background new")
        TermineingabeToolStripMenuItem.Text = i18n("Appointment Settings")
        SucheToolStripMenuItem.Text = i18n("Search")
        ' This assigns DruckeinstellungenToolStripMenuItem a second time, so "Print Settings"
        ' replaces the "Printsettings" text set earlier.
        DruckeinstellungenToolStripMenuItem.Text = i18n("Print Settings")
        LokaleDatenbankToolStripMenuItem.Text = i18n("Local Database")
        AktualisierenToolStripMenuItem.Text = i18n("Refresh")
        AktIntervallToolStripMenuItem.Text = i18n("Refresh Intervall")
        ErinnernToolStripMenuItem.Text = i18n("Reminder")
        ExtrasToolStripMenuItem.Text = i18n("Extra")
        AlteTermineArchivierenToolStripMenuItem.Text = i18n("Archive old Appointments")
        DatenbankReorganisierenToolStripMenuItem.Text = i18n("Reorg. Database")
        ToolStripMenuItem_Benutzerverwaltung.Text = i18n("User Management")
        Lizenz_ToolStripMenuItem.Text = i18n("License")
        ToolStripButton_1Tag.Text = i18n("Day")
        ToolStripButton_7Tage.Text = i18n("Week")
        ToolStripButton_14Tage.Text = i18n("14 Days")
        ToolStripButton_31Tage.Text = i18n("Month")
        ToolStripDropDown_Drucken.Text = i18n("Print")
        ToolStripMenuItem_Terminzettel.Text = i18n("Appointment List")
        ToolStripMenuItem_DruckAktuelleAnzeige.Text = i18n("Print view")
        ToolStripMenuItem_AnzeigeAlsBMPSpeichern.Text = i18n("Save View as Bitmap")
        ToolStripButton_Heute.Text = i18n("Today")
        ToolStripButton_zurueck.Text = i18n("Previous")
        ToolStripButton_Weiter.Text = i18n("Next")
        btn_anwenden.Text = i18n("Apply")

        ' Captions for the appointment context menu: add, open, paste, cut, copy, follow-up and
        ' delete.
        NeuerTerminToolStripMenuItem.Text = i18n("Add Appointment")
        TerminÖffnenToolStripMenuItem.Text = i18n("Open Appointment")
        TerminEinfügenToolStripMenuItem.Text = i18n("Paste Appointment")
        ZuDatumToolStripMenuItem.Text = i18n("to Date")
        UmschaltenErledigtOffenToolStripMenuItem.Text = i18n("Toggle finished/open")
        AusschneidenToolStripMenuItem1.Text = i18n("Cut Appointment")
        TerminKopierenToolStripMenuItem.Text = i18n("Copy Appointment")
        FolgeterminToolStripMenuItem.Text = i18n("FollowUp Appointment")
        LöschenToolStripMenuItem1.Text = i18n("Delete")

        ' Captions for the settings, patient call and free-slot search commands.
        EinstellungenToolStripMenuItem1.Text = i18n("Settings")
        PatientAufrufenToolStripMenuItem.Text = i18n("Call Patient")
        SucheNachFreiemTerminToolStripMenuItem.Text = i18n("Search free appointment")
        SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Text = i18n("Search free appointment froma act. Date")
    End Sub
End Class
