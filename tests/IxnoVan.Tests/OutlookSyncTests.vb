Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit
Imports Outlook = Microsoft.Office.Interop.Outlook

''' <summary>
''' Outlook sync (Mod_Synchronisation.StartSync with FormSyncSettings' values) against the Outlook
''' stand-in, whose calendar is kept in a file under XDG_DATA_HOME, and the calendar's button that starts it.
''' </summary>
<Collection("Datenbank")>
Public Class OutlookSyncTests

    Private Shared ReadOnly Programm As Assembly = GetType(IxnoVan.ClassTermin).Assembly

    Private Shared Sub Setze(ByVal feld As String, ByVal wert As Object)
        Programm.GetType("IxnoVan.ModuleGlobal", True).GetField(feld).SetValue(Nothing, wert)
    End Sub

    Private Shared Sub Synchronisieren()
        Programm.GetType("IxnoVan.Mod_Synchronisation", True).GetMethod("StartSync").Invoke(Nothing, New Object() {New ProgressBar, New TextBox})
    End Sub

    Private Shared Function OutlookTermine(ByVal betreff As String) As List(Of Outlook.AppointmentItem)
        Dim liste As New List(Of Outlook.AppointmentItem)
        Dim ns As Outlook.NameSpace = New Outlook.Application().GetNamespace("MAPI")
        For Each item As Outlook.AppointmentItem In ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Items
            If item.Subject = betreff Then liste.Add(item)
        Next
        Return liste
    End Function

    Private Shared Function TermineImKalender(ByVal text As String) As Integer
        Using con As MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
            Dim cmd As New MySqlCommand("SELECT count(*) FROM Tbl_Termine WHERE inhalt = @p", con)
            cmd.Parameters.AddWithValue("@p", text)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub AppointmentsGoToOutlook_AndDeletionsOnEitherSideAreTakenOver()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), "outlook_" & Guid.NewGuid().ToString("N")))
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        Setze("lic", New SolvaNex.Class_Licence(""))
        Dim text As String = "Outlook-Test " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim termine As New List(Of IxnoVan.ClassTermin)
        For Each stunde As Integer In {10, 11}
            Dim termin As New IxnoVan.ClassTermin
            termin.setDatumVon(Date.Today.AddHours(stunde))
            termin.setDatumBis(Date.Today.AddHours(stunde + 0.5))
            termin.setText(text & " " & stunde)
            termin.addPrimaryRessource(1)
            termin.addRessource(1)
            Programm.GetType("IxnoVan.ModuleDatenbank", True).GetMethod("DBSetTermin", New Type() {GetType(IxnoVan.ClassTermin), GetType(Boolean)}).Invoke(Nothing, New Object() {termin, False})
            Assert.Equal(1, TermineImKalender(text & " " & stunde))
            termine.Add(termin)
        Next

        ' The values FormSyncSettings saves: sync on, the resource, the default calendar, one week back and ahead.
        Setze("SyncAktiv", True)
        Setze("SyncRessource", "Nicht zugeordnete Termine")
        Setze("SyncKalender", "Standardkalender")
        Setze("SyncZeitZ", "1 Woche")
        Setze("SyncZeitV", "1 Woche")
        Setze("SyncQMedPat", False)
        Try
            Synchronisieren()
            Dim inOutlook As List(Of Outlook.AppointmentItem) = OutlookTermine(text & " 10")
            Assert.Single(inOutlook)
            Assert.Equal(Date.Today.AddHours(10), inOutlook(0).Start)
            Assert.Single(OutlookTermine(text & " 11"))

            ' Deleted in Outlook, it is deleted in the calendar at the next sync; deleted in the calendar
            ' (as the grid menu's Löschen does), it is deleted in Outlook.
            inOutlook(0).Delete()
            DatenbankFixture.Rufe("ModuleDatenbank", "DBDeleteTermin", termine(1))
            Synchronisieren()
            Assert.Equal(0, TermineImKalender(text & " 10"))
            Assert.Empty(OutlookTermine(text & " 11"))
        Finally
            Setze("SyncAktiv", False)
        End Try
    End Sub

    ' With a subfolder of the default calendar chosen in FormSyncSettings, the appointment goes into
    ' that folder and stays in the calendar.
    <Fact>
    Public Sub SyncIntoASubfolder_KeepsTheAppointment()
        Dim daten As String = Path.Combine(Path.GetTempPath(), "outlook_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", daten)
        Directory.CreateDirectory(Path.Combine(daten, "Outlook"))
        File.WriteAllText(Path.Combine(daten, "Outlook", "Kalender.xml"), "<Folder Name=""Kalender""><Folder Name=""Praxis"" /></Folder>")
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        Setze("lic", New SolvaNex.Class_Licence(""))
        Dim text As String = "Outlook-Praxis " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim termin As New IxnoVan.ClassTermin
        termin.setDatumVon(Date.Today.AddHours(14))
        termin.setDatumBis(Date.Today.AddHours(14.5))
        termin.setText(text)
        termin.addPrimaryRessource(1)
        termin.addRessource(1)
        Programm.GetType("IxnoVan.ModuleDatenbank", True).GetMethod("DBSetTermin", New Type() {GetType(IxnoVan.ClassTermin), GetType(Boolean)}).Invoke(Nothing, New Object() {termin, False})

        Setze("SyncAktiv", True)
        Setze("SyncRessource", "Nicht zugeordnete Termine")
        Setze("SyncKalender", "Praxis")
        Setze("SyncZeitZ", "1 Woche")
        Setze("SyncZeitV", "1 Woche")
        Setze("SyncQMedPat", False)
        Try
            Synchronisieren()
            Assert.Equal(1, TermineImKalender(text))
            Dim imOrdner As Integer = 0
            For Each ordner As Outlook.MAPIFolder In New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Folders
                For Each item As Outlook.AppointmentItem In ordner.Items
                    If item.Subject = text Then imOrdner += 1
                Next
            Next
            Assert.Equal(1, imOrdner)
        Finally
            Setze("SyncAktiv", False)
            Setze("SyncKalender", "Standardkalender")
        End Try
    End Sub

    ' With Sync aktiv the calendar shows btn_OutlookSync, whose click starts the sync with pb_Sync and
    ' txt_SyncStatus inside it: it sits in the calendar's visible side panel, not in the hidden tool bar.
    <Fact>
    Public Sub SyncButton_SitsInTheCalendarsSidePanel()
        Using kalender As New IxnoVan.FormKalenderV2
            Assert.Same(DatenbankFixture.Teil(kalender, "panel_Cockpit"), CType(DatenbankFixture.Teil(kalender, "btn_OutlookSync"), Control).Parent)
        End Using
    End Sub

End Class
