' Synchronises the appointments of one calendar resource with an Outlook calendar folder in five
' passes, and loads and stores the sync options in Kalender.ini. StartSync uses the values that
' LoadSyncSettings reads: the resource, the target folder name, the backward and forward ranges,
' and whether patient appointments take part. It turns the ranges into dates with
' DatumsbereichAuswerten and loads the resource's appointments for that window. It then exports
' appointments that have no Outlook ID, removes Outlook items listed as deleted in the database,
' imports Outlook items the calendar lacks, and deletes calendar entries whose Outlook ID no
' longer exists in Outlook. Last, SyncStep5 copies whichever side changed more recently over the
' other. All passes share the Outlook items collection and the appointment list loaded at the
' start, so their order matters.
Imports Microsoft.Office.Interop

Module Mod_Synchronisation
    Private SyncWorker As Threading.Thread

    ''' <summary>
    ''' Runs every pass in sequence and shows the current pass in StatusTXT, while ProgBar shows
    ''' 0–100 progress within that pass. Both controls are hidden again at the end.
    ''' </summary>
    Public Sub StartSync(ByRef ProgBar As ProgressBar, ByRef StatusTXT As TextBox)
        ProgBar.Visible = True
        StatusTXT.Visible = True
        Threading.Thread.Sleep(100)
        StatusTXT.Text = "Hole Termine"
        Threading.Thread.Sleep(100)

        ' SyncZeitZ gives the backward limit (Vor False) and SyncZeitV the forward limit (Vor
        ' True).
        Dim SyncVon As Date = DatumsbereichAuswerten(SyncZeitZ, False)
        Dim SyncBis As Date = DatumsbereichAuswerten(SyncZeitV, True)
        Dim KalenderTermine As ClassTerminCollection
        ' The ToShortDateString/CDate round trip drops the time of day, so the query covers whole
        ' days. For example, at 14:30 with "1 Woche", SyncVon is 14:30 seven days ago, but the
        ' query starts at midnight of that day.
        KalenderTermine = DBGetTermineZuRessourceUndDatumsintervall( _
                                    DBGetRessourceZuName(SyncRessource).getID, _
                                    CDate(SyncVon.ToShortDateString), _
                                    CDate(SyncBis.ToShortDateString), _
                                    Nothing, False)

        StatusTXT.Text = "Verb. zu Outlook"
        Threading.Thread.Sleep(100)
        Dim OutlookAPP As New Outlook.Application
        Dim OutlookNS As Outlook.NameSpace = OutlookAPP.GetNamespace("MAPI")
        Dim OutlookFolder As Outlook.MAPIFolder = OutlookNS.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar)
        ' "Standardkalender" keeps the default calendar. Any other name is looked for only among
        ' the direct subfolders of the default calendar. If no subfolder matches, the default
        ' calendar is used.
        If Not (SyncKalender = "Standardkalender") Then
            For Each foldername As Outlook.MAPIFolder In OutlookFolder.Folders
                If foldername.Name = SyncKalender Then
                    OutlookFolder = OutlookNS.GetFolderFromID(foldername.EntryID)
                    Exit For
                End If
            Next
        End If
        StatusTXT.Text = "Sync. 1/5"
        Threading.Thread.Sleep(100)

        '1. Schrittt
        '   Termine in die Kalenser eintragen 
        '           (nur die, die noch nicht im Kalender stehen)
        '   Automatisiert ablaufen


        ProgBar.Value = 0
        Dim IntCounter As Integer
        Dim NewAppoint As Outlook.AppointmentItem
        For IntCounter = 0 To KalenderTermine.Count - 1
            ' An empty OutlookID marks an appointment that has not yet been exported to Outlook.
            If KalenderTermine.Item(IntCounter).OutlookID = "" Then
                NewAppoint = OutlookFolder.Items.Add(Outlook.OlItemType.olAppointmentItem)
                NewAppoint.Start = KalenderTermine.Item(IntCounter).getDatumVon
                NewAppoint.End = KalenderTermine.Item(IntCounter).getDatumBis
                Try
                    If Not (KalenderTermine.Item(IntCounter).PatName_text.Trim = "") Then
                        NewAppoint.Subject = KalenderTermine.Item(IntCounter).PatName_text.Trim
                    Else
                        NewAppoint.Subject = KalenderTermine.Item(IntCounter).getText()
                    End If
                Catch ex As Exception
                    If Not (KalenderTermine.Item(IntCounter).PatName_text.Trim = "") Then
                        NewAppoint.Subject = KalenderTermine.Item(IntCounter).PatName_text.Trim
                    Else
                        NewAppoint.Subject = KalenderTermine.Item(IntCounter).getText()
                    End If
                End Try
                NewAppoint.Body = KalenderTermine.Item(IntCounter).getText()
                NewAppoint.AllDayEvent = False
                NewAppoint.ReminderSet = False

                ' Without SyncQMedPat, an appointment with a patient name is created but never
                ' saved, and its OutlookID stays empty. Only after Save does the item have the
                ' GlobalAppointmentID that is written back to the database.
                If SyncQMedPat = False Then
                    If KalenderTermine.Item(IntCounter).PatName_text.Trim = "" Then
                        NewAppoint.Save()
                        KalenderTermine.Item(IntCounter).OutlookID = NewAppoint.GlobalAppointmentID
                        DBSetTermin(KalenderTermine.Item(IntCounter), False)
                    End If
                Else
                    NewAppoint.Save()
                    KalenderTermine.Item(IntCounter).OutlookID = NewAppoint.GlobalAppointmentID
                    DBSetTermin(KalenderTermine.Item(IntCounter), False)
                End If
                If Runtime.InteropServices.Marshal.IsComObject(NewAppoint) Then Runtime.InteropServices.Marshal.ReleaseComObject(NewAppoint)
            End If
            ' Progress is computed before the counter advances, so with 4 appointments it shows 0,
            ' 25, 50 and 75. An empty list skips the loop and never divides by zero.
            ProgBar.Value = 100 * IntCounter / KalenderTermine.Count
        Next

        StatusTXT.Text = "Sync. 2/5"
        Threading.Thread.Sleep(100)
        '2. Schritt 
        '   Termine die in Outlook existieren, aber in QKal bereits 
        '           gelöscht wurden loeschen
        '           Warum: Nur dann gilt:
        '                   Wenn ein Termin in Outlook geloescht wurde, 
        '                   wir er auch in QKal geloescht

        Dim OutLookTermine As Outlook.Items
        Dim IntCounter2 As Integer
        OutLookTermine = OutlookFolder.Items
        Dim GeloeschteAppointmente() As strucDelAppList
        ' Loads the database list of deleted appointments, each entry holding an ID and the
        ' OutlookID of the removed appointment.
        GeloeschteAppointmente = DBSync_GetDeltedApps()

        'Status: Outlook ist OK
        '        Einziges Potential: Im OL-Termin sind die Filter Text bearbeitet
        For IntCounter2 = OutLookTermine.Count To 1 Step -1
            ' The surrounding loop counts down from Count to 1 because Outlook Items is 1-based
            ' and deleting an item shifts the indexes after it. Counting down keeps the indexes
            ' not yet visited valid.
            NewAppoint = OutLookTermine.Item(IntCounter2)
            For Each GelAppointment As strucDelAppList In GeloeschteAppointmente
                If NewAppoint.GlobalAppointmentID = GelAppointment.OutlookID Then
                    NewAppoint.Delete()
                    If Runtime.InteropServices.Marshal.IsComObject(NewAppoint) Then Runtime.InteropServices.Marshal.ReleaseComObject(NewAppoint)
                    ' Removes the entry from the deletion list once its Outlook item is deleted.
                    ' Exit For then moves on to the next Outlook item.
                    DBSync_DelItem(GelAppointment.ID)
                    Exit For
                End If
            Next
        Next

        StatusTXT.Text = "Sync. 3/5"
        Threading.Thread.Sleep(100)
        Dim SearchedItems As Integer = OutLookTermine.Count
        Dim CurrentItem As Integer = 0
        Dim FoundInQK As Boolean
        For Each NewAppoint In OutLookTermine
            ' Both bounds are exclusive and include the time of day. An item starting exactly at
            ' SyncVon or SyncBis is skipped.
            If Not (NewAppoint.Start <= SyncVon) And _
                Not (NewAppoint.Start >= SyncBis) Then
                CurrentItem += 1
                FoundInQK = False
                'lets check if the termin is already in qkalender
                For Each Termin As ClassTermin In KalenderTermine
                    If NewAppoint.GlobalAppointmentID = Termin.OutlookID Then
                        FoundInQK = True
                        Exit For
                    End If
                Next
                'termin is not in qk, so lets save it in qk.
                If FoundInQK = False Then
                    ' The new appointment is stored in the database only. It is not added to
                    ' KalenderTermine, so passes 4 and 5 do not see it in this run.
                    Dim ObjQkTermin As New ClassTermin
                    ObjQkTermin.setDatumVon(NewAppoint.Start)
                    ObjQkTermin.setDatumBis(NewAppoint.End)
                    ObjQkTermin.setText(NewAppoint.Subject)
                    ObjQkTermin.addPrimaryRessource(DBGetRessourceZuName(SyncRessource).getID)
                    ObjQkTermin.addRessource(DBGetRessourceZuName(SyncRessource).getID)
                    ObjQkTermin.LastChange = NewAppoint.LastModificationTime
                    ObjQkTermin.OutlookID = NewAppoint.GlobalAppointmentID
                    DBSetTermin(ObjQkTermin, False)
                End If
                ' SearchedItems counts all Outlook items, but CurrentItem counts only those in
                ' range. With 10 items of which 6 are in range, the bar ends at 60.
                ProgBar.Value = 100 * CurrentItem / SearchedItems
            End If
            'Status: QK und Outlook sind OK
        Next

        StatusTXT.Text = "Sync. 4/5"
        Threading.Thread.Sleep(100)
        ' Schritt 4
        ' Nun holen wir uns alle termine des Kalenders und prüfen dann ob diese auch im
        ' Outlook vorhanden sind. Wenn nicht, werden diese gelöscht
        SearchedItems = KalenderTermine.Count
        CurrentItem = 0
        Dim strOutlookIDs() As String
        ' ReDim with upper bound Count gives Count+1 slots, and slot 0 stays Nothing. The VB =
        ' operator treats Nothing as "", so an appointment with an empty OutlookID matches slot 0
        ' and counts as found. Such an appointment is never deleted here.
        ReDim strOutlookIDs(OutLookTermine.Count)
        Dim IntCounter4 As Integer
        For IntCounter4 = 1 To OutLookTermine.Count
            NewAppoint = OutLookTermine.Item(IntCounter4)
            ' Only the IDs are kept, so each COM item can be released straight away.
            strOutlookIDs(IntCounter4) = NewAppoint.GlobalAppointmentID
            If Runtime.InteropServices.Marshal.IsComObject(NewAppoint) Then Runtime.InteropServices.Marshal.ReleaseComObject(NewAppoint)
        Next
        For Each QkTermin As ClassTermin In KalenderTermine
            ' Without SyncQMedPat, only appointments without a patient name are checked, matching
            ' the filter used in pass 1.
            If Not SyncQMedPat Then
                If QkTermin.PatName_text.Trim = "" Then
                    'Wir haben es mit einem Qkalender termin zu tun, können ihn also prüfen
                    CurrentItem += 1
                    FoundInQK = False
                    For Each strOutlookID As String In strOutlookIDs
                        If QkTermin.OutlookID = strOutlookID Then
                            FoundInQK = True
                            Exit For
                        End If
                    Next
                    If FoundInQK = False Then
                        ' The appointment had an Outlook ID that is no longer in the folder, so it
                        ' is treated as deleted in Outlook and removed from the calendar.
                        DBDeleteTermin(QkTermin)
                    End If
                    ' Written as (100 / SearchedItems) * CurrentItem. Because CurrentItem counts
                    ' only checked appointments, the bar can stay below 100.
                    ProgBar.Value = (100 / SearchedItems) * CurrentItem
                End If
            Else
                CurrentItem += 1
                FoundInQK = False
                For Each strOutlookID As String In strOutlookIDs
                    If QkTermin.OutlookID = strOutlookID Then
                        FoundInQK = True
                        Exit For
                    End If
                Next
                If FoundInQK = False Then
                    DBDeleteTermin(QkTermin)
                End If
                ProgBar.Value = 100 * CurrentItem / SearchedItems
            End If
        Next


        Dim GeloeschteAppointmenteg() As strucDelAppList
        ' Reloads the deletion list after pass 4. Every entry still in it is removed, so nothing
        ' left over is applied to Outlook in a later run.
        GeloeschteAppointmenteg = DBSync_GetDeltedApps()

        'Status: Outlook ist OK
        '        Einziges Potential: Im OL-Termin sind die Filter Text bearbeitet
        For Each Termgel As strucDelAppList In GeloeschteAppointmenteg
            DBSync_DelItem(Termgel.ID)
        Next

        StatusTXT.Text = "Sync. 5/5"
        Threading.Thread.Sleep(100)

        SearchedItems = OutLookTermine.Count
        CurrentItem = 0

        'Schritt 5
        ' Hier werden die letzten Aenderungen vergliechen, vorher
        ' ist nämlich nciht klar, weches von beiden Programmen das aktuellre ist.
        ' Wenn QKal aktueller ist, dann wir der OL-Termin angepasst
        ' Wenn OL aktueller ist, dann wird der QKal-Termin angepasst

        For Each OutlookVergleich As Outlook.AppointmentItem In OutLookTermine
            CurrentItem += 1
            ' Pairs every Outlook item with every calendar appointment. SyncStep5 ignores pairs
            ' whose IDs differ, so the pass costs Outlook count times calendar count comparisons.
            For Each QKVergleiche As ClassTermin In KalenderTermine
                If Not SyncQMedPat Then
                    If QKVergleiche.PatName_text.Trim = "" Then
                        SyncStep5(OutlookVergleich, QKVergleiche, KalenderTermine)
                    End If
                Else
                    SyncStep5(OutlookVergleich, QKVergleiche, KalenderTermine)
                End If
            Next
            ProgBar.Value = 100 * CurrentItem / SearchedItems
        Next
        ' Releases the shared collection, folder, namespace and application in that order, after
        ' all passes have finished with them.
        If Runtime.InteropServices.Marshal.IsComObject(OutlookAPP) Then
            Runtime.InteropServices.Marshal.ReleaseComObject(OutLookTermine)
            Runtime.InteropServices.Marshal.ReleaseComObject(OutlookFolder)
            Runtime.InteropServices.Marshal.ReleaseComObject(OutlookNS)
            Runtime.InteropServices.Marshal.ReleaseComObject(OutlookAPP)
        End If
        ProgBar.Visible = False
        StatusTXT.Visible = False
    End Sub

    ''' <summary>
    ''' For one matching pair, copies start, end and subject from the side with the later change
    ''' time to the other side. Afterwards it stores Outlook's modification time as the
    ''' appointment's LastChange, so the next run finds both times equal and leaves the pair alone.
    ''' </summary>
    Private Sub SyncStep5(ByVal OutlTerm As Outlook.AppointmentItem, ByVal KalTerm As ClassTermin, ByVal AlleTermine As ClassTerminCollection)
        If KalTerm.OutlookID = OutlTerm.GlobalAppointmentID Then
            Select Case KalTerm.LastChange
                Case Is > OutlTerm.LastModificationTime
                    ' The calendar side is newer. Outlook gets getText as its subject, even for
                    ' appointments that pass 1 exported under the patient name.
                    OutlTerm.Start = KalTerm.getDatumVon
                    OutlTerm.End = KalTerm.getDatumBis
                    OutlTerm.Subject = KalTerm.getText
                    OutlTerm.Save()
                    ' Saving changes Outlook's LastModificationTime, so the new value is read
                    ' after Save and stored as LastChange.
                    DBUpdateTerminLastChange(KalTerm, OutlTerm.LastModificationTime)
                Case Is < OutlTerm.LastModificationTime
                    ' The Outlook side is newer. Its values overwrite the appointment, which is
                    ' then saved to the database.
                    KalTerm.setDatumVon(OutlTerm.Start)
                    KalTerm.setDatumBis(OutlTerm.End)
                    KalTerm.setText(OutlTerm.Subject)
                    DBSetTermin(KalTerm, False)
                    DBUpdateTerminLastChange(KalTerm, OutlTerm.LastModificationTime)
                Case Is = OutlTerm.LastModificationTime
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Turns a range text into a point in time relative to now: forward when Vor is True, backward
    ''' otherwise. "Alles" means 100 years in each direction. Any other text leaves the result at
    ''' the default Date value.
    ''' </summary>
    Private Function DatumsbereichAuswerten(ByVal Bereich As String, ByVal Vor As Boolean) As Date
        Select Case (Bereich)
            Case "1 Woche"
                If Vor = True Then
                    DatumsbereichAuswerten = DateTime.Now.AddDays(7)
                Else
                    DatumsbereichAuswerten = DateTime.Now.AddDays(-7)
                End If
            Case "1 Monat"
                If Vor = True Then
                    DatumsbereichAuswerten = DateTime.Now.AddMonths(1)
                Else
                    DatumsbereichAuswerten = DateTime.Now.AddMonths(-1)
                End If
            Case "3 Monate"
                If Vor = True Then
                    DatumsbereichAuswerten = DateTime.Now.AddMonths(3)
                Else
                    DatumsbereichAuswerten = DateTime.Now.AddMonths(-3)
                End If
            Case "1 Jahr"
                If Vor = True Then
                    DatumsbereichAuswerten = DateTime.Now.AddYears(1)
                Else
                    DatumsbereichAuswerten = DateTime.Now.AddYears(-1)
                End If
            Case "Alles"
                If Vor = True Then
                    DatumsbereichAuswerten = DateTime.Now.AddYears(100)
                Else
                    DatumsbereichAuswerten = DateTime.Now.AddYears(-100)
                End If
        End Select
    End Function

    ''' <summary>
    ''' Reads each option in its own Try, so one failing key does not stop the others from loading.
    ''' Any failure disables sync by setting SyncAktiv to False.
    ''' </summary>
    Public Sub LoadSyncSettings()
        Try
            ' If the stored SyncAktiv value cannot be converted by Convert.ToBoolean, it is
            ' replaced with False and that value is written back to the file.
            SyncAktiv = Convert.ToBoolean(getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncAktiv"))
        Catch ex As Exception
            SyncAktiv = False
            setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncAktiv", SyncAktiv)
        End Try
        Try
            SyncKalender = getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncKalender")
        Catch ex As Exception
            SyncAktiv = False
        End Try
        Try
            SyncRessource = getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncRessource")
        Catch ex As Exception
            SyncAktiv = False
        End Try
        Try
            SyncZeitZ = getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncZeitZ")
        Catch ex As Exception
            SyncAktiv = False
        End Try
        Try
            SyncZeitV = getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncZeitV")
        Catch ex As Exception
            SyncAktiv = False
        End Try
        Try
            ' A SyncQMedPat value that cannot be parsed leaves SyncQMedPat unchanged, but turns
            ' sync off.
            SyncQMedPat = Convert.ToBoolean(getSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncQMedPat"))
        Catch ex As Exception
            SyncAktiv = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes all six options to the Synchronisation section of Kalender.ini, using the same keys
    ''' that LoadSyncSettings reads.
    ''' </summary>
    Public Sub SaveSyncSettings()
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncAktiv", SyncAktiv)
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncKalender", SyncKalender)
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncRessource", SyncRessource)
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncZeitV", SyncZeitV)
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncZeitZ", SyncZeitZ)
        setSetting(getAppPath() & "Kalender.ini", "Synchronisation", "SyncQMedPat", SyncQMedPat)
    End Sub
End Module
