Imports System.IO
Imports System.Reflection
Imports Xunit
Imports IxnoVan

''' <summary>
''' The calendar's views: named views kept in ViewSettings.ini through ModINI (kernel32
''' stand-in), the resources a user may show, the week view of one resource, the next free slot and
''' the quick search, against the test database.
''' </summary>
<Collection("Datenbank")>
Public Class CalendarViewTests
    Implements IDisposable

    Private Shared ReadOnly Programm As Assembly = GetType(ClassTermin).Assembly
    Private ReadOnly Texte As New List(Of String)

    ' The appointments made here are removed again: StartTests counts an empty Tbl_Termine.
    Public Sub Dispose() Implements IDisposable.Dispose
        Using con As MySql.Data.MySqlClient.MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
            For Each text As String In Texte
                Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("DELETE FROM Tbl_Termine WHERE inhalt = @p", con)
                cmd.Parameters.AddWithValue("@p", text)
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Private Shared Function NeueRessource(ByVal name As String, ByVal intervall As Integer) As ClassRessource
        Dim r As New ClassRessource
        r.setName(name)
        r.setKat_ID(1)
        r.setLevel(1)
        r.setReihenfolge(1)
        r.setIntervall(intervall)
        Rufe("ModuleDatenbank", "DBInsertRessource", r)
        Return r
    End Function

    Private Sub NeuerTermin(ByVal text As String, ByVal von As Date, ByVal minuten As Integer, ByVal resID As Integer)
        ' Without a licence the program runs in demo mode, as here (at most LIC_DemoAppsMax appointments).
        Programm.GetType("IxnoVan.ModuleGlobal", True).GetField("lic").SetValue(Nothing, New SolvaNex.Class_Licence(""))
        Texte.Add(text)
        Dim t As New ClassTermin
        t.setDatumVon(von)
        t.setDatumBis(von.AddMinutes(minuten))
        t.setText(text)
        t.addPrimaryRessource(resID)
        t.addRessource(resID)
        Programm.GetType("IxnoVan.ModuleDatenbank", True).GetMethod("DBSetTermin", New Type() {GetType(ClassTermin), GetType(Boolean)}).Invoke(Nothing, New Object() {t, False})
    End Sub

    Private Shared Function NaechsterFreier(ByVal resID As Integer, ByVal von As Date, ByVal bis As Date, ByVal intervall As Integer) As Date
        Rufe("Mod_HintergrundOptik", "Update_Liste_HintergrundOptik")
        Return CDate(Rufe("ModuleTermine", "searchDate", resID, von, bis, "08:00", "16:00", intervall, False))
    End Function

    Private Shared Function Rufe(ByVal form As FormKalenderV2, ByVal methode As String) As Object
        Return GetType(FormKalenderV2).GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, Nothing)
    End Function

    ' Views day, week, month (buttons -> BMP_Vorbereiten): the first day shown.
    <Fact>
    Public Sub Views_StartOnTodayTheMondayOrTheFirstOfTheMonth()
        Using kal As New FormKalenderV2
            Dim montag As Date = Date.Today.AddDays(-((CInt(Date.Today.DayOfWeek) + 6) Mod 7))
            kal.AnzahlTageAnzeigen = 31
            Rufe(kal, "BMP_Vorbereiten")
            Assert.Equal(New Date(Date.Today.Year, Date.Today.Month, 1), kal.bmp_Start_Datum.Date)
            ' Week and 14 days start on this week's Monday, also when today is one.
            kal.AnzahlTageAnzeigen = 7
            Rufe(kal, "BMP_Vorbereiten")
            Assert.Equal(montag, kal.bmp_Start_Datum.Date)
            kal.AnzahlTageAnzeigen = 1
            Rufe(kal, "BMP_Vorbereiten")
            Assert.Equal(Date.Today, kal.bmp_Start_Datum.Date)
        End Using
    End Sub

    ' Forward / back (BMP_Count_Akt_s +-1 -> BMP_NeueArrayPos): the page one step on, shown in
    ' the side calendar.
    <Fact>
    Public Sub Navigation_StepShowsThePageOneStepOn()
        Using kal As New FormKalenderV2
            kal.AnzahlTageAnzeigen = 7
            kal.bmp_Start_Datum = New Date(2026, 12, 14)
            kal.BMP_PicCount = 5
            GetType(FormKalenderV2).GetField("BMP_Count_Akt_s", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(kal, 1)
            Rufe(kal, "BMP_NeueArrayPos")
            Dim seite As System.Windows.Forms.SelectionRange = CType(DatenbankFixture.Teil(kal, "MonthCalendar1"), System.Windows.Forms.MonthCalendar).SelectionRange
            Assert.Equal(New Date(2026, 12, 21), seite.Start)
            Assert.Equal(New Date(2026, 12, 27), seite.End)
        End Using
    End Sub

    ' Side calendar (MonthCalendar1_DateSelected) and the date pop-ups of the appointment dialog:
    ' Mono gives a row of days the height of the calendar's font (Font.Height) and draws no day
    ' number whose line is taller than that. A picker's pop-up takes the picker's own Font whenever
    ' that is set, so its CalendarFont must come after it.
    <Fact>
    Public Sub SideCalendarAndDatePopups_DayNumbersFitTheirRows()
        Using kal As New FormKalenderV2, termin As New FormTermin(False), bild As New System.Drawing.Bitmap(1, 1), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bild)
            Dim schriften As New List(Of System.Drawing.Font) From {CType(DatenbankFixture.Teil(kal, "MonthCalendar1"), System.Windows.Forms.MonthCalendar).Font}
            For Each name As String In {"dt_datumVon", "dt_datumBis"}
                schriften.Add(CType(DatenbankFixture.Teil(termin, name), System.Windows.Forms.DateTimePicker).CalendarFont)
            Next
            For Each schrift As System.Drawing.Font In schriften
                Assert.True(g.MeasureString("30", schrift).Height <= schrift.Height, schrift.ToString)
            Next
        End Using
    End Sub

    ' Save, select and delete of a named view (ToolStrip_Filter): the list of names in [_Main_]
    ' ListItems, a view's section deleted with IniDeleteSektion (a Nothing key), a key with
    ' IniDeleteString (a Nothing value).
    <Fact>
    Public Sub NamedView_SavedReadBackAndDeleted()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "ViewSettings_" & Guid.NewGuid().ToString("N") & ".ini")
        Try
            Rufe("ModINI", "IniWriteString", "_Main_", "ListItems", "Standard,Woche2", datei)
            Rufe("ModINI", "IniWriteString", "Woche2", "AnzahlTageAnzeigen", "7", datei)
            Assert.Equal("Standard,Woche2", Rufe("ModINI", "IniReadString", "_Main_", "ListItems", datei))
            Assert.Equal("7", Rufe("ModINI", "IniReadString", "Woche2", "AnzahlTageAnzeigen", datei))

            Assert.NotEqual(0L, CLng(Rufe("ModINI", "IniDeleteSektion", "Woche2", datei)))
            Assert.Equal("", Rufe("ModINI", "IniReadString", "Woche2", "AnzahlTageAnzeigen", datei))
            Assert.Equal("Standard,Woche2", Rufe("ModINI", "IniReadString", "_Main_", "ListItems", datei))

            Assert.NotEqual(0L, CLng(Rufe("ModINI", "IniDeleteString", "_Main_", "ListItems", datei)))
            Assert.Equal("", Rufe("ModINI", "IniReadString", "_Main_", "ListItems", datei))
        Finally
            File.Delete(datei)
        End Try
    End Sub

    ' Resources ticked and applied: the list offers the resources the user is granted.
    <Fact>
    Public Sub Resources_UserSeesTheGrantedOnesOnly()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim frei As ClassRessource = NeueRessource("Dr. Frei " & Guid.NewGuid().ToString("N").Substring(0, 6), 15)
        Dim gesperrt As ClassRessource = NeueRessource("Dr. Zu " & Guid.NewGuid().ToString("N").Substring(0, 6), 15)
        Dim benutzer As New ClassUser
        Assert.True(benutzer.Anmelden("admin", "admin"))
        Dim adminID As Integer = CInt(CType(Rufe("ModuleDatenbank", "DBUser_GetUserByNameAndPass", "admin", "admin"), String())(4))
        Dim erlaubt As New ClassRessourceCollection
        erlaubt.Add(frei)
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBUser_SetRessourcen_Update", adminID, erlaubt)))

        Assert.True(benutzer.IstBerechtigtRess(frei.getID))
        Assert.False(benutzer.IstBerechtigtRess(gesperrt.getID))
    End Sub

    ' Week view of one resource from the grid's menu (ShowWeekForm): it starts on the Monday of
    ' the clicked day's week; a Sunday belongs to the week before.
    <Fact>
    Public Sub WeekViewOfOneResource_StartsOnTheMondayOfTheClickedWeek()
        Using wochen As New FormWochenanzeige
            wochen.MyStartDatum = New Date(2026, 12, 16, 10, 0, 0)
            Assert.Equal(New Date(2026, 12, 14, 10, 0, 0), wochen.MyStartDatum)
            wochen.MyStartDatum = New Date(2026, 12, 20)
            Assert.Equal(New Date(2026, 12, 14), wochen.MyStartDatum)
            wochen.MyStartDatum = New Date(2026, 12, 21)
            Assert.Equal(New Date(2026, 12, 21), wochen.MyStartDatum)
        End Using
    End Sub

    ' Next free slot ("Suche nach freiem Termin ab akt. Datum" -> searchFreeDate -> searchDate).
    <Fact>
    Public Sub NextFreeSlot_FollowsTheBookedOnes()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim r As ClassRessource = NeueRessource("Dr. Slot " & Guid.NewGuid().ToString("N").Substring(0, 6), 15)
        Dim tag As New Date(2031, 3, 4)
        NeuerTermin("belegt 1", tag.AddHours(8), 30, r.getID)
        NeuerTermin("belegt 2", tag.AddHours(8.5), 15, r.getID)

        Assert.Equal(tag.AddHours(8.75), NaechsterFreier(r.getID, tag, tag.AddDays(1), 15))
    End Sub

    ' A day booked up to the end time moves the search to the next morning.
    <Fact>
    Public Sub NextFreeSlot_FullDayGoesToTheNextMorning()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim r As ClassRessource = NeueRessource("Dr. Voll " & Guid.NewGuid().ToString("N").Substring(0, 6), 30)
        Dim tag As New Date(2031, 3, 11)
        NeuerTermin("ganzer Tag", tag.AddHours(8), 8 * 60, r.getID)

        Assert.Equal(tag.AddDays(1).AddHours(8), NaechsterFreier(r.getID, tag, tag.AddDays(1), 30))
    End Sub

    ' A booking that runs until midnight leaves the next day free: the search goes on at 08:00 that day.
    <Fact>
    Public Sub NextFreeSlot_BookingUntilMidnightLeavesTheNextDayFree()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim r As ClassRessource = NeueRessource("Dr. Nacht " & Guid.NewGuid().ToString("N").Substring(0, 6), 30)
        Dim tag As New Date(2031, 3, 25)
        NeuerTermin("bis Mitternacht", tag.AddHours(8), 16 * 60, r.getID)

        Assert.Equal(tag.AddDays(1).AddHours(8), NaechsterFreier(r.getID, tag, tag.AddDays(2), 30))
    End Sub

    ' A slot longer than a day's search hours (08:00-16:00) fits nowhere: DateTime.MinValue.
    <Fact>
    Public Sub NextFreeSlot_NoneInTheWindow()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim r As ClassRessource = NeueRessource("Dr. Kein " & Guid.NewGuid().ToString("N").Substring(0, 6), 30)
        Dim tag As New Date(2031, 3, 18)

        Assert.Equal(Date.MinValue, NaechsterFreier(r.getID, tag, tag.AddDays(7), 9 * 60))
    End Sub

    ' The search settings (FormFreierTermin) offer 00:00 to 23:55; the last time, once saved, is
    ' selected again when the dialog reopens and kept by OK.
    <Fact>
    Public Sub NextFreeSlot_SettingsKeepTheLastTimeOfTheDay()
        Dim ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"
        Rufe("ModuleINI", "setSetting", ini, "Suche", "Endezeit", "23:55")
        Try
            Using form As New FormFreierTermin
                form.Show()
                Assert.Equal("23:55", CStr(CType(DatenbankFixture.Teil(form, "cmb_ende"), Windows.Forms.ComboBox).SelectedItem))
                DatenbankFixture.Rufe(form, "btn_ok_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal("23:55", CStr(Rufe("ModuleINI", "getSetting", ini, "Suche", "Endezeit")))
        Finally
            Rufe("ModuleINI", "setSetting", ini, "Suche", "Endezeit", "")
        End Try
    End Sub

    ' Quick search F3 (Form_QuickSearch.StartSuche): the text is searched without regard to case in
    ' the complete appointment list, hits sorted by start; "Nur Termine ab heute" drops earlier ones.
    <Fact>
    Public Sub QuickSearch_FindsByTextSortedAndFromToday()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim r As ClassRessource = NeueRessource("Dr. Such " & Guid.NewGuid().ToString("N").Substring(0, 6), 15)
        Dim name As String = "Suchmann" & Guid.NewGuid().ToString("N").Substring(0, 6)
        NeuerTermin(name & " Impfung", Date.Today.AddDays(2).AddHours(9), 15, r.getID)
        NeuerTermin(name & " Kontrolle", Date.Today.AddDays(1).AddHours(9), 15, r.getID)
        NeuerTermin(name & " alt", Date.Today.AddDays(-3).AddHours(9), 15, r.getID)
        NeuerTermin("Andere Person", Date.Today.AddDays(1).AddHours(10), 15, r.getID)
        Rufe("Module_CompleteAppList", "thrRenewAppointments", New Object() {New Object() {Date.Today.AddDays(-10), 20, False}})

        Dim alle As ClassTerminCollection = CType(Rufe("Module_CompleteAppList", "ComplAppList_SearchWithText", name.ToLower, Nothing), ClassTerminCollection)
        Assert.Equal(3, alle.Count)
        Assert.Equal(name & " alt", alle.Item(0).getText)
        Assert.Equal(name & " Kontrolle", alle.Item(1).getText)

        Dim abHeute As ClassTerminCollection = CType(Rufe("Module_CompleteAppList", "ComplAppList_SearchWithText", name, DateTime.Now), ClassTerminCollection)
        Assert.Equal(2, abHeute.Count)
        Assert.Equal(name & " Kontrolle", abHeute.Item(0).getText)
    End Sub

    ' From the start on a new installation (FormLoad -> GlobSett_LoadSettings; the list read as
    ' UserAngemeldet does, here by the calendar's own re-read ToolStripButton2): the complete list,
    ' which quick search and the reminders read, holds the stored appointments ahead.
    <Fact>
    Public Sub QuickSearch_FromTheStartFindsTheStoredAppointments()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Dim modul As Type = Programm.GetType("IxnoVan.ModuleGlobal", True)
        Dim ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"
        Dim r As ClassRessource = NeueRessource("Dr. Start " & Guid.NewGuid().ToString("N").Substring(0, 6), 15)
        Dim name As String = "Startmann" & Guid.NewGuid().ToString("N").Substring(0, 6)
        NeuerTermin(name & " Nachkontrolle", Date.Today.AddDays(40).AddHours(10), 30, r.getID)
        Try
            Rufe("ModuleINI", "setSetting", ini, "Allgemein", "GlobaleTerminListe", "")
            Rufe("ModuleGlobal", "GlobSett_LoadSettings")
            Assert.True(CBool(modul.GetField("GlobaleTerminListe").GetValue(Nothing)))
            Using kal As New FormKalenderV2
                GetType(FormKalenderV2).GetMethod("ToolStripButton2_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(kal, {Nothing, EventArgs.Empty})
                CType(Programm.GetType("IxnoVan.Module_CompleteAppList", True).GetField("wGetTermine").GetValue(Nothing), Threading.Thread).Join(30000)
            End Using
            Dim treffer As ClassTerminCollection = CType(Rufe("Module_CompleteAppList", "ComplAppList_SearchWithText", name, Nothing), ClassTerminCollection)
            Assert.Equal(1, treffer.Count)
        Finally
            modul.GetField("GlobaleTerminListe").SetValue(Nothing, False)
            Rufe("ModuleINI", "setSetting", ini, "Allgemein", "GlobaleTerminListe", "")
        End Try
    End Sub

End Class
