Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit
Imports Outlook = Microsoft.Office.Interop.Outlook

''' <summary>
''' Outlook sync (Mod_Synchronisation.StartSync with FormSyncSettings' values) against the Outlook
''' stand-in, whose calendar is kept in a file under XDG_DATA_HOME.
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
    Public Sub AppointmentGoesToOutlook_AndItsDeletionThereComesBack()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), "outlook_" & Guid.NewGuid().ToString("N")))
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        Setze("lic", New SolvaNex.Class_Licence(""))
        Dim text As String = "Outlook-Test " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim termin As New IxnoVan.ClassTermin
        termin.setDatumVon(Date.Today.AddHours(10))
        termin.setDatumBis(Date.Today.AddHours(10.5))
        termin.setText(text)
        termin.addPrimaryRessource(1)
        termin.addRessource(1)
        Programm.GetType("IxnoVan.ModuleDatenbank", True).GetMethod("DBSetTermin", New Type() {GetType(IxnoVan.ClassTermin), GetType(Boolean)}).Invoke(Nothing, New Object() {termin, False})
        Assert.Equal(1, TermineImKalender(text))

        ' The values FormSyncSettings saves: the resource, the default calendar, one week back and ahead.
        Setze("SyncRessource", "Nicht zugeordnete Termine")
        Setze("SyncKalender", "Standardkalender")
        Setze("SyncZeitZ", "1 Woche")
        Setze("SyncZeitV", "1 Woche")
        Setze("SyncQMedPat", False)

        Synchronisieren()
        Dim inOutlook As List(Of Outlook.AppointmentItem) = OutlookTermine(text)
        Assert.Single(inOutlook)
        Assert.Equal(Date.Today.AddHours(10), inOutlook(0).Start)

        ' Deleted in Outlook, it is deleted in the calendar at the next sync.
        inOutlook(0).Delete()
        Synchronisieren()
        Assert.Equal(0, TermineImKalender(text))
    End Sub

End Class
