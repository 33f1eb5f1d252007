Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit
Imports IxnoVan

''' <summary>
''' Appointments through the program's own code against the test database (DatenbankFixture): saving
''' and the redraw after it, the grid menu's copy, paste and done/open, series, combined
''' appointments, the input list, reminders; then the rules they rest on (overlap, demo limit,
''' series end). Appointments a test adds are removed again afterwards.
''' </summary>
<Collection("Datenbank")>
Public Class AppointmentTests
    Implements IDisposable

    Private Shared ReadOnly Programm As Assembly = GetType(ClassTermin).Assembly
    Private Const Alle As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private ReadOnly LetzteID As Integer

    Public Sub New()
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        Setze("lic", New SolvaNex.Class_Licence(""))
        Setze("MySettings", New Class_Settings)
        Rufe("ModuleRessourcen", "initRessourcen")
        LetzteID = DatenbankFixture.Zahl("SELECT IFNULL(max(termin_id), 0) FROM Tbl_Termine")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each tabelle As String In {"Tbl_TermineRessourcen", "Tbl_TerminePrimaryRessourcen", "Tbl_Termine"}
            DatenbankFixture.Zahl("DELETE FROM " & tabelle & " WHERE termin_id > @p0; SELECT 0", LetzteID)
        Next
    End Sub

    Private Shared Sub Setze(ByVal feld As String, ByVal wert As Object)
        Programm.GetType("IxnoVan.ModuleGlobal", True).GetField(feld).SetValue(Nothing, wert)
    End Sub

    Private Shared Function Rufe(ByVal ziel As Object, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(ziel, methode, args)
    End Function

    Private Shared Function Teil(ByVal form As Object, ByVal name As String) As Object
        Return DatenbankFixture.Teil(form, name)
    End Function

    Private Shared Sub Klick(ByVal form As Object, ByVal handler As String)
        Rufe(form, handler, Nothing, EventArgs.Empty)
    End Sub

    Private Shared Function Termin(ByVal von As Date, ByVal minuten As Integer, ByVal text As String) As ClassTermin
        Dim t As New ClassTermin
        t.setDatumVon(von)
        t.setDatumBis(von.AddMinutes(minuten))
        t.setText(text)
        t.addPrimaryRessource(1)
        t.addRessource(1)
        Return t
    End Function

    Private Shared Function Speichern(ByVal t As ClassTermin) As Boolean
        Return CBool(Rufe("ModuleDatenbank", "DBSetTermin", t, False))
    End Function

    ''' <summary>What the grid of resource 1 on that day draws (thr_RefreshGridsByIndex reads it so).</summary>
    Private Shared Function ImGrid(ByVal tag As Date) As ClassTerminCollection
        Dim grid As New Class_Termin_Grid
        grid.RessourceID = 1
        grid.Datum = tag.Date
        Return CType(Rufe("ModuleGlobal", "GetTerminezuRessourceUndDatum", grid), ClassTerminCollection)
    End Function

    Private Shared Function Mit(ByVal termine As ClassTerminCollection, ByVal text As String) As ClassTermin
        For Each t As ClassTermin In termine
            If t.getText = text Then Return t
        Next
        Return Nothing
    End Function

    ''' <summary>Weekly on Monday and Tuesday from 14 December 2026, 13:30 to 14:00, four dates.</summary>
    Private Shared Function Serie() As ClassSerienTermin
        Dim s As New ClassSerienTermin
        s.setDatumVon(New Date(2026, 12, 14, 13, 30, 0))
        s.setDatumBis(New Date(9998, 12, 31, 14, 0, 0))
        s.setText("Test Serie")
        s.setMuster(ClassSerienTermin.musterwerte.woechentlich)
        s.setSchrittweite(1)
        s.setzeMontag()
        s.setzeDienstag()
        s.setEnde(ClassSerienTermin.endewerte.anzahl)
        s.setAnzahl(4)
        s.addPrimaryRessource(1)
        s.addRessource(1)
        Return s
    End Function

    <Fact>
    Public Sub NeuerTermin_WirdGespeichertUndSofortNeuGezeichnet()
        Dim tag As Date = Date.Today.AddDays(40)
        Assert.True(Speichern(Termin(tag.AddHours(9), 30, "Test Neu")))
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Termine t JOIN Tbl_TermineRessourcen r ON r.termin_id = t.termin_id " &
                             "JOIN Tbl_TerminePrimaryRessourcen p ON p.termin_id = t.termin_id WHERE t.inhalt = 'Test Neu' AND r.ressource_id = 1 AND p.ressource_id = 1"))
        Assert.NotNull(Mit(ImGrid(tag), "Test Neu"))

        ' After OK the calendar queues its current page for the redraw.
        Using kalender As FormKalenderV2 = New FormKalenderV2
            Rufe(kalender, "Stack_setNextIndex", 2)
            Assert.Equal(2, CInt(Rufe(kalender, "Stack_getNextIndex")))
        End Using
    End Sub

    <Fact>
    Public Sub Gridmenue_KopierenEinfuegenUndErledigt()
        Dim tag As Date = Date.Today.AddDays(41)
        Dim original As ClassTermin = Termin(tag.AddHours(10), 45, "Test Kopie")
        Assert.True(Speichern(original))

        Using kalender As FormKalenderV2 = New FormKalenderV2
            kalender.ClickedTermin = original
            Klick(kalender, "TerminKopierenToolStripMenuItem_Click")
            ' Copying also lists it in the start menu, from where it can be pasted again.
            Dim eintrag As Object = Teil(kalender, "StartMenue").GetType.GetProperty("DocumentItems").GetValue(Teil(kalender, "StartMenue"), Nothing)
            Assert.Equal(1, CInt(eintrag.GetType.GetProperty("Count").GetValue(eintrag, Nothing)))

            kalender.GetType.GetField("ClickedDate", Alle).SetValue(kalender, tag.AddHours(14))
            kalender.ClickedRess = CType(Rufe("ModuleDatenbank", "DBGetRessourceZuID", 1), ClassRessource)
            Klick(kalender, "TerminEinfügenToolStripMenuItem_Click")
            Dim eingefuegt As ClassTermin = Nothing
            For Each t As ClassTermin In ImGrid(tag)
                If t.getText = "Test Kopie" AndAlso t.getID <> original.getID Then eingefuegt = t
            Next
            Assert.Equal(tag.AddHours(14), eingefuegt.getDatumVon)
            Assert.Equal(tag.AddHours(14.75), eingefuegt.getDatumBis)

            kalender.ClickedTermin = original
            Klick(kalender, "UmschaltenErledigtOffenToolStripMenuItem_Click")
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT erledigt FROM Tbl_Termine WHERE termin_id = @p0", original.getID))
        End Using
    End Sub

    <Fact>
    Public Sub Wochenanzeige_FolgeterminWirdGespeichert()
        Dim tag As Date = Date.Today.AddDays(42)
        Dim original As ClassTermin = Termin(tag.AddHours(9), 30, "Test Folge")
        Assert.True(Speichern(original))
        Rufe("Mod_HintergrundOptik", "Update_Liste_HintergrundOptik") ' as the calendar's start loads it for the grids

        ' The week view's day grid: its menu's Folgetermin opens the appointment dialog at the
        ' clicked appointment's end, which is confirmed as soon as it shows.
        Using wochen As New FormWochenanzeige, bestaetigen As New Timer With {.Interval = 200}
            AddHandler bestaetigen.Tick, Sub()
                                             For Each f As FormTermin In Application.OpenForms.OfType(Of FormTermin)().ToList()
                                                 bestaetigen.Stop()
                                                 Klick(f, "btn_ok_Click")
                                             Next
                                         End Sub
            wochen.MyRessource = CType(Rufe("ModuleRessourcen", "getRessourceZuID", 1), ClassRessource)
            wochen.MyTageAnzeigen = 1
            wochen.Show()
            Dim gitter As contrTerminGrid = wochen.Controls.Find("flow_Kalender", True)(0).Controls.OfType(Of contrTerminGrid)().First()
            gitter.GetType.GetField("ClickedTermin", Alle).SetValue(gitter, original)
            gitter.GetType.GetField("ClickedRess", Alle).SetValue(gitter, wochen.MyRessource)
            bestaetigen.Start()
            Klick(gitter, "FolgeterminToolStripMenuItem_Click")
        End Using
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Termine WHERE inhalt = 'Test Folge' AND datumVon = @p0", tag.AddHours(9.5)))
    End Sub

    <Fact>
    Public Sub Serie_WirdMitIhrenRessourcenGeladenUndAnIhrenTagenGezeigt()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBSetTermin", Serie(), False)))

        Dim dienstag As Date = New Date(2026, 12, 22)
        Dim geladen As ClassSerienTermin = CType(Mit(ImGrid(dienstag), "Test Serie"), ClassSerienTermin)
        ' The grid draws a series in the colour of its resource, so it needs its resources.
        Assert.Equal(1, geladen.countRessourcen)
        Assert.True(geladen.isPrimary)
        Assert.True(geladen.findetStattAm(dienstag))
        Assert.False(geladen.findetStattAm(dienstag.AddDays(1)))
    End Sub

    ' A series saved before the patient columns were added has NULL there (pat_nr_ais, pat_name_text,
    ' PrivatPat): it is read like any other and can be deleted.
    <Fact>
    Public Sub Serie_OhnePatientendatenWirdGelesenUndGeloescht()
        Dim s As ClassSerienTermin = Serie()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBSetTermin", s, False)))
        DatenbankFixture.Zahl("UPDATE Tbl_Termine SET pat_nr_ais = NULL, pat_name_text = NULL, PrivatPat = NULL WHERE termin_id = @p0; SELECT 0", s.getID)

        Dim geladen As ClassTermin = CType(Rufe("ModuleDatenbank", "DBGetTerminZuID", s.getID, Nothing, False), ClassTermin)
        Assert.IsType(Of ClassSerienTermin)(geladen)
        Assert.Equal("Test Serie", geladen.getText)
        Assert.Equal(1, geladen.countRessourcen)

        Assert.True(CBool(Rufe("ModuleDatenbank", "DBDeleteTermin", s.getID)))
        Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Termine WHERE termin_id = @p0", s.getID))
    End Sub

    <Fact>
    Public Sub Serienende_NachAnzahlUndNachDatum()
        Dim woechentlich As ClassSerienTermin = Serie()
        For Each tag As Integer In {14, 15, 21, 22}
            Assert.True(woechentlich.findetStattAm(New Date(2026, 12, tag)), "Dezember " & tag)
        Next
        Assert.False(woechentlich.findetStattAm(New Date(2026, 12, 16)))
        Assert.False(woechentlich.findetStattAm(New Date(2026, 12, 28)))

        Dim taeglich As New ClassSerienTermin
        taeglich.setDatumVon(New Date(2026, 12, 16, 15, 0, 0))
        taeglich.setDatumBis(New Date(2026, 12, 18, 15, 30, 0))
        taeglich.setMuster(ClassSerienTermin.musterwerte.taeglich)
        taeglich.setSchrittweite(1)
        taeglich.setEnde(ClassSerienTermin.endewerte.datum)
        Assert.False(taeglich.findetStattAm(New Date(2026, 12, 15)))
        Assert.True(taeglich.findetStattAm(New Date(2026, 12, 18)))
        Assert.False(taeglich.findetStattAm(New Date(2026, 12, 19)))
    End Sub

    <Fact>
    Public Sub Serie_MonatlichUndJaehrlichAnIhrenTagen()
        ' Monthly on the 31st: the short months in between must not move the day.
        Dim monatlich As New ClassSerienTermin
        monatlich.setDatumVon(New Date(2027, 1, 31, 9, 0, 0))
        monatlich.setDatumBis(New Date(9998, 12, 31, 9, 30, 0))
        monatlich.setMuster(ClassSerienTermin.musterwerte.monatlich)
        monatlich.setSchrittweite(1)
        monatlich.setTagDesMonats(31)
        monatlich.setEnde(ClassSerienTermin.endewerte.kein)
        Assert.True(monatlich.findetStattAm(New Date(2027, 1, 31)))
        Assert.True(monatlich.findetStattAm(New Date(2027, 3, 31)))
        Assert.True(monatlich.findetStattAm(New Date(2027, 5, 31)))
        Assert.False(monatlich.findetStattAm(New Date(2027, 4, 30)))

        ' Yearly on 24 December (the step holds the month), starting on that very day.
        Dim jaehrlich As New ClassSerienTermin
        jaehrlich.setDatumVon(New Date(2026, 12, 24, 9, 0, 0))
        jaehrlich.setDatumBis(New Date(9998, 12, 31, 9, 30, 0))
        jaehrlich.setMuster(ClassSerienTermin.musterwerte.jaehrlich)
        jaehrlich.setSchrittweite(12)
        jaehrlich.setTagDesMonats(24)
        jaehrlich.setEnde(ClassSerienTermin.endewerte.anzahl)
        jaehrlich.setAnzahl(2)
        Assert.True(jaehrlich.findetStattAm(New Date(2026, 12, 24)))
        Assert.True(jaehrlich.findetStattAm(New Date(2027, 12, 24)))
        Assert.False(jaehrlich.findetStattAm(New Date(2028, 12, 24)))
    End Sub

    <Fact>
    Public Sub Kombitermin_AddRechnetDenStartUndMerktDieWerte()
        Dim benutzer As New ClassUser
        Assert.True(benutzer.Anmelden("admin", "admin"))
        Setze("MyUser", benutzer)
        Dim ini As String = Application.StartupPath & "\Kombi.ini"
        Using form As New FormKombiTerminSettings
            form.Show()
            CType(Teil(form, "num_Stunden"), NumericUpDown).Value = 1
            CType(Teil(form, "num_Minuten"), NumericUpDown).Value = 30
            CType(Teil(form, "dt_Start"), DateTimePicker).Value = New Date(2026, 12, 14, 9, 0, 0)
            CType(Teil(form, "TextBox1"), TextBox).Text = "Nachkontrolle"
            CType(Teil(form, "TextBox2"), TextBox).Text = "Labor"
            CType(Teil(form, "ListView_Ressourcen"), ListView).Items(0).Checked = True
            CType(Teil(form, "Button1"), Button).PerformClick()

            Dim liste As FlowLayoutPanel = CType(Teil(form, "flow_KombiTermine"), FlowLayoutPanel)
            Dim item As uc_KombiTerminItem = CType(liste.Controls(0), uc_KombiTerminItem)
            Assert.Equal(90, item.AfterMinute)
            Assert.Equal(New Date(2026, 12, 14, 10, 30, 0), CType(Teil(item, "dtPick_StartDatum"), DateTimePicker).Value)
            Assert.Equal("Labor", CType(Teil(item, "txt_KombiTerminText"), TextBox).Text)
            Assert.Equal("Nicht zugeordnete Termine", CType(Teil(item, "combo_KombiTerminRess"), ComboBox).Text)
        End Using
        ' FormTermin's combined-appointment group starts with these values.
        Assert.Equal("1", Rufe("ModINI", "IniReadString", "Main", "Std", ini))
        Assert.Equal("30", Rufe("ModINI", "IniReadString", "Main", "Min", ini))
        Assert.Equal("Nachkontrolle", Rufe("ModINI", "IniReadString", "Main", "Text", ini))
        File.Delete(Path.Combine(Application.StartupPath, "Kombi.ini"))
    End Sub

    <Fact>
    Public Sub Eingabeliste_AusFormListenWirdInDerTermineingabeAngeboten()
        Setze("lokaleEingabeliste", True)
        Dim datei As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Eingabeliste.ini"
        Using form As New FormListen
            form.Show()
            CType(Teil(form, "txt_Text"), TextBox).Text = "Kontrolle"
            CType(Teil(form, "num_Dauer"), NumericUpDown).Value = 20
            CType(Teil(form, "btn_Neu"), Button).PerformClick()
            CType(Teil(form, "btn_ok"), Button).PerformClick()
        End Using

        ' FormTermin fills its list (cmb_eintrag) so.
        Dim angebot As New ComboBox
        Rufe("ModuleEingabeliste", "initEingabeliste", angebot)
        File.Delete(datei)
        Dim eintrag As ClassEingabelisteItem = CType(angebot.Items(0), ClassEingabelisteItem)
        Assert.Equal(1, angebot.Items.Count)
        Assert.Equal("Kontrolle", eintrag.Text)
        Assert.Equal("20", eintrag.Dauer)
        Assert.Equal(-1, eintrag.Farbe)
    End Sub

    <Fact>
    Public Sub Erinnerung_NurImErinnerungsfensterUndWiedererinnernWirdGespeichert()
        Dim jetzt As Date = Date.Now
        jetzt = New Date(jetzt.Year, jetzt.Month, jetzt.Day, jetzt.Hour, jetzt.Minute, 0) ' the database keeps whole seconds
        If jetzt.AddMinutes(35).Date <> jetzt.Date Then Return ' the reminder list holds today's appointments only
        Dim bald As ClassTermin = Termin(jetzt.AddMinutes(10), 15, "Test Erinnern bald")
        Dim spaeter As ClassTermin = Termin(jetzt.AddMinutes(30), 15, "Test Erinnern später")
        For Each t As ClassTermin In {bald, spaeter}
            t.setReminder(True)
            t.setErinnernZeit(15)
            Assert.True(Speichern(t))
        Next
        Dim liste As FieldInfo = Programm.GetType("IxnoVan.Module_CompleteAppList", True).GetField("colAlleTermine_pub")
        Dim termine As New ClassTerminCollection
        termine.Add(bald)
        termine.Add(spaeter)
        liste.SetValue(Nothing, termine)
        Try
            Using kalender As FormKalenderV2 = New FormKalenderV2
                Klick(kalender, "TimerErinnern_Tick")
            End Using
            Assert.True(CBool(Rufe("ModuleGlobal", "isOpen", bald.getID)))
            Assert.False(CBool(Rufe("ModuleGlobal", "isOpen", spaeter.getID)))

            Dim fenster As FormErinnern = Application.OpenForms.OfType(Of FormErinnern)().Single()
            CType(Teil(fenster, "cbx_wiederErinnern"), CheckBox).Checked = True
            CType(Teil(fenster, "cmb_erinnern"), ComboBox).SelectedIndex = 1
            CType(Teil(fenster, "btn_ok"), Button).PerformClick()
            Assert.Equal(10, DatenbankFixture.Zahl("SELECT wiederErinnernZeit FROM Tbl_Termine WHERE termin_id = @p0", bald.getID))
            Assert.False(CBool(Rufe("ModuleGlobal", "isOpen", bald.getID)))
        Finally
            liste.SetValue(Nothing, New ClassTerminCollection)
        End Try
    End Sub

    <Fact>
    Public Sub Ueberschneidung_MitDenGespeichertenTerminenDerRessource()
        Dim tag As Date = Date.Today.AddDays(42)
        Assert.True(Speichern(Termin(tag.AddHours(10), 60, "Test Block")))
        Dim taeglich As New ClassSerienTermin
        taeglich.setDatumVon(tag.AddDays(-1).AddHours(12))
        taeglich.setDatumBis(tag.AddDays(5).AddHours(13))
        taeglich.setText("Test Mittag")
        taeglich.setMuster(ClassSerienTermin.musterwerte.taeglich)
        taeglich.setSchrittweite(1)
        taeglich.setEnde(ClassSerienTermin.endewerte.datum)
        taeglich.addPrimaryRessource(1)
        taeglich.addRessource(1)
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBSetTermin", taeglich, False)))

        ' FormTermin's OK asks this for every checked resource.
        Assert.True(CBool(Rufe("ModuleGlobal", "isAppointmentOverlapping", Termin(tag.AddHours(10.5), 30, "neu"), 1)))
        Assert.False(CBool(Rufe("ModuleGlobal", "isAppointmentOverlapping", Termin(tag.AddHours(11), 30, "neu"), 1)))
        ' Stored series are not compared.
        Assert.False(CBool(Rufe("ModuleGlobal", "isAppointmentOverlapping", Termin(tag.AddHours(12.25), 15, "neu"), 1)))
    End Sub

    <Fact>
    Public Sub Ueberschneidung_EinerNeuenSerieNurAnIhrenTagen()
        Dim montag As Date = Date.Today.AddDays(43)
        While montag.DayOfWeek <> DayOfWeek.Monday
            montag = montag.AddDays(1)
        End While
        Assert.True(Speichern(Termin(montag.AddDays(2).AddHours(10.25), 30, "Test Mittwoch")))
        Dim serie As New ClassSerienTermin
        serie.setDatumVon(montag.AddHours(10))
        serie.setDatumBis(montag.AddDays(13).AddHours(11))
        serie.setText("neu")
        serie.setMuster(ClassSerienTermin.musterwerte.woechentlich)
        serie.setSchrittweite(1)
        serie.setzeMontag()
        serie.setEnde(ClassSerienTermin.endewerte.datum)
        serie.addPrimaryRessource(1)
        serie.addRessource(1)

        ' FormTermin's StartCheck asks this for a series too: a Monday series does not meet a
        ' Wednesday appointment at the same time, but it meets one on a Monday.
        Assert.False(CBool(Rufe("ModuleGlobal", "isAppointmentOverlapping", serie, 1)))
        Assert.True(Speichern(Termin(montag.AddDays(7).AddHours(10.25), 30, "Test Montag")))
        Assert.True(CBool(Rufe("ModuleGlobal", "isAppointmentOverlapping", serie, 1)))
    End Sub

    <Fact>
    Public Sub Demoversion_TermineBisZurGrenze()
        ' Without a licence the program is a demo; its limit is LIC_DemoAppsMax appointments.
        Dim lizenz As SolvaNex.Class_Licence = CType(Programm.GetType("IxnoVan.ModuleGlobal", True).GetField("lic").GetValue(Nothing), SolvaNex.Class_Licence)
        Assert.True(lizenz.isDemo)
        Dim grenze As Integer = CInt(Programm.GetType("IxnoVan.ModuleGlobal", True).GetField("LIC_DemoAppsMax").GetValue(Nothing))
        Assert.Equal(300, grenze)

        ' Fill up to one below the limit; the last allowed appointment is still saved.
        Dim fehlend As Integer = grenze - 1 - DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Termine")
        Dim werte As New List(Of String)
        For i As Integer = 1 To fehlend
            werte.Add("('2030-01-01 08:00:00', '2030-01-01 08:15:00', 'Test Demo', -1, 0, 0, 0, 0, 0, -1, '', 0)")
        Next
        If werte.Count > 0 Then
            DatenbankFixture.Zahl("INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, serie, pat_nr_ais, pat_name_text, PrivatPat) VALUES " &
                 String.Join(", ", werte) & "; SELECT 0")
        End If
        Assert.True(Speichern(Termin(New Date(2030, 1, 2, 9, 0, 0), 15, "Test Letzter")))
        Assert.Equal(grenze, CInt(Rufe("ModuleDatenbank", "DBGetAnzahlTermine", New Object() {Nothing})))
    End Sub

End Class
