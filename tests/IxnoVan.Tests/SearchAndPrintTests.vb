Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Search and printing through the program's own code against the test database: the query
''' FormTerminsuche runs, the lines the day/resource lists print, the appointment slip.
''' </summary>
<Collection("Datenbank")>
Public Class SearchAndPrintTests
    Implements IDisposable

    ' The appointments a test made; they are removed afterwards, other tests expect an empty Tbl_Termine.
    Private ReadOnly Angelegt As New List(Of Integer)

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Public Sub New()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        Rufe("ModuleRessourcen", "initRessourcen")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using con As MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
            For Each id As Integer In Angelegt
                For Each tabelle As String In {"Tbl_TermineRessourcen", "Tbl_TerminePrimaryRessourcen", "Tbl_Termine"}
                    Using cmd As New MySqlCommand("DELETE FROM " & tabelle & " WHERE termin_id = @id", con)
                        cmd.Parameters.AddWithValue("@id", id)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Using
    End Sub

    ' An appointment on resource 1 (the seeded "Nicht zugeordnete Termine"), as FormTermin stores it.
    Private Function Termin(ByVal inhalt As String, ByVal von As Date, ByVal minuten As Integer, ByVal patNr As String) As Integer
        Using con As MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
            Using cmd As New MySqlCommand("INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, serie, pat_nr_ais, pat_name_text, PrivatPat, PriRessourcen, Ressourcen) " &
                                          "VALUES (@von, @bis, @inhalt, -1, 0, 0, 0, 0, 0, @pat, @name, 0, '1', '1'); SELECT LAST_INSERT_ID()", con)
                cmd.Parameters.AddWithValue("@von", von)
                cmd.Parameters.AddWithValue("@bis", von.AddMinutes(minuten))
                cmd.Parameters.AddWithValue("@inhalt", inhalt)
                cmd.Parameters.AddWithValue("@pat", patNr)
                cmd.Parameters.AddWithValue("@name", "Muster, Max")
                Dim id As Integer = CInt(cmd.ExecuteScalar())
                Angelegt.Add(id)
                For Each tabelle As String In {"Tbl_TermineRessourcen", "Tbl_TerminePrimaryRessourcen"}
                    Using rel As New MySqlCommand("INSERT INTO " & tabelle & " (termin_id, ressource_id) VALUES (@id, 1)", con)
                        rel.Parameters.AddWithValue("@id", id)
                        rel.ExecuteNonQuery()
                    End Using
                Next
                Return id
            End Using
        End Using
    End Function

    <Fact>
    Public Sub Terminsuche_FindetInhaltImZeitraumBisEinschliesslichEndtag()
        Dim wort As String = "Such" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim tag As New Date(2031, 3, 10)
        Dim drin As Integer = Termin("Kontrolle " & wort, tag.AddHours(14), 30, "-1")
        Termin("Kontrolle " & wort, tag.AddDays(1).AddHours(9), 30, "-1")
        Termin("Anderes", tag.AddHours(9), 30, "-1")

        ' btn_suche: von/bis are whole days; an appointment in the afternoon of the end day counts.
        Dim treffer As ArrayList = CType(Rufe("ModuleDatenbank", "DBGetTermineZuInhaltUndDatumsintervall", wort, tag, tag, True), ArrayList)
        Assert.Single(treffer)
        Dim t As IxnoVan.ClassTermin = CType(treffer(0), IxnoVan.ClassTermin)
        Assert.Equal(drin, t.getID)
        Assert.Equal(1, t.itemRessource(0))
    End Sub

    <Fact>
    Public Sub Terminsuche_MitUhrzeitNurTermineImZeitfenster()
        Dim wort As String = "Zeit" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim tag As New Date(2031, 3, 12)
        Termin(wort & " frueh", tag.AddHours(7).AddMinutes(45), 30, "-1")
        Dim drin As Integer = Termin(wort & " drin", tag.AddHours(9), 30, "-1")

        ' "consider time?" 08:00 till 10:00: the search keeps only what lies inside that window.
        Using suche As New IxnoVan.FormTerminsuche
            Dim art As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            Dim typ As Type = GetType(IxnoVan.FormTerminsuche)
            typ.GetMethod("initPnlResCheckBoxen", art).Invoke(suche, Nothing)
            typ.GetMethod("initZeiten", art).Invoke(suche, {CDate("00:00"), CDate("23:59"), 5})
            typ.GetMethod("updateCheckedResList", art).Invoke(suche, Nothing)
            CType(typ.GetProperty("cbx_mitUhrzeit", art).GetValue(suche), Windows.Forms.CheckBox).Checked = True
            CType(typ.GetProperty("cmb_beginn", art).GetValue(suche), Windows.Forms.ComboBox).SelectedItem = "08:00"
            CType(typ.GetProperty("cmb_ende", art).GetValue(suche), Windows.Forms.ComboBox).SelectedItem = "10:00"

            Dim treffer As ArrayList = CType(Rufe("ModuleDatenbank", "DBGetTermineZuInhaltUndDatumsintervall", wort, tag, tag, True), ArrayList)
            Assert.Equal(2, treffer.Count)
            Dim gefiltert As ArrayList = CType(typ.GetMethod("filterTermine", art).Invoke(suche, {treffer}), ArrayList)
            Assert.Single(gefiltert)
            Assert.Equal(drin, CType(gefiltert(0), IxnoVan.ClassTermin).getID)
        End Using
    End Sub

    <Fact>
    Public Sub Terminliste_DruckzeilenEinesTagesUndKopf()
        Dim tag As New Date(2031, 4, 7)
        Termin("Zahnreinigung Schulz", tag.AddHours(11), 30, "-1")
        Termin("Kontrolle Mueller", tag.AddHours(9), 45, "-1")
        Dim ress As IxnoVan.ClassRessource = CType(Rufe("ModuleRessourcen", "getRessourceZuID", 1), IxnoVan.ClassRessource)

        ' As pd_PrintPage gathers one resource and day (PrintMode 0) and sorts by start.
        Dim liste As New ArrayList
        For Each t As IxnoVan.ClassTermin In CType(Rufe("ModuleDatenbank", "DBGetTermineZuRessourceUndDatum", ress, tag, Nothing), IxnoVan.ClassTerminCollection)
            liste.Add(t)
        Next
        liste.Sort(New IxnoVan.ClassTerminComparer)

        Dim ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"
        Rufe("ModuleINI", "setSetting", ini, "Druckdaten", "Trennlinien", "True")
        Rufe("ModuleINI", "setSetting", ini, "Druckdaten", "Uhrzeit", "True")
        Dim zeilen As ArrayList = CType(Rufe("ModuleGlobal", "convertToPrintlines", liste), ArrayList)
        Rufe("ModuleINI", "setSetting", ini, "Druckdaten", "Trennlinien", "False")
        Rufe("ModuleINI", "setSetting", ini, "Druckdaten", "Uhrzeit", "False")

        Dim erste As String() = CType(zeilen(0), String())
        Assert.Equal({"07.04.2031 09:00", "09:45", "Muster, Max Kontrolle Mueller", ress.getName}, erste)
        ' With Trennlinien a rule row stands between two appointments.
        Assert.Equal("-", CType(zeilen(1), String())(0))
        Assert.Equal("Muster, Max Zahnreinigung Schulz", CType(zeilen(2), String())(2))
        Assert.Contains(Format(Date.Now, "dd.MM.yyyy"), CStr(Rufe("ModuleGlobal", "getPrintHeader")))
        ' No appointment: nothing to print, the list print only shows its message.
        Assert.Null(Rufe("ModuleGlobal", "convertToPrintlines", New ArrayList))
    End Sub

    <Fact>
    Public Sub Terminliste_LadefehlerWirdGemeldet()
        ' The connection is gone (never opened here): both loaders tell the user instead of
        ' returning an empty day as if nothing were booked.
        Dim meldungen As List(Of String)
        Using weg As New MySqlConnection
            Dim tag As New Date(2031, 4, 10)
            meldungen = DatenbankFixture.Meldungen(Sub()
                                                       Rufe("ModuleDatenbank", "DBGetTermineZuRessourceUndDatumsintervall", 1, tag, tag.AddDays(1), weg, False)
                                                       Rufe("ModuleDatenbank", "DBGetTermineZuRessourceUndDatumNeu", 1, tag, weg, False)
                                                   End Sub)
        End Using
        Assert.Equal({"Fehler in DBGetTermineZuRessourceUndDatumsintervall", "Fehler in DBGetTermineZuRessourceUndDatumNeu"}, meldungen)
    End Sub

    Private Shared Function DunklePunkte(ByVal vorschau As PreviewPrintController) As Integer
        Dim seiten() As PreviewPageInfo = vorschau.GetPreviewPageInfo()
        Assert.Single(seiten)
        Dim bild As Bitmap = CType(seiten(0).Image, Bitmap)
        Dim dunkel As Integer = 0
        For x As Integer = 0 To bild.Width - 1 Step 2
            For y As Integer = 0 To bild.Height - 1 Step 2
                If bild.GetPixel(x, y).GetBrightness() < 0.5 Then dunkel += 1
            Next
        Next
        Return dunkel
    End Function

    <Fact>
    Public Sub Terminsuche_DruckAusDerVorschauEnthaeltDieTreffer()
        Dim wort As String = "Druck" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim tag As New Date(2031, 3, 17)
        Termin("Kontrolle " & wort, tag.AddHours(9), 30, "-1")
        Termin("Nachsorge " & wort, tag.AddHours(10), 30, "-1")

        ' Search, then Vorschau; the preview's own print button prints the same document again
        ' without any reset: both pages carry the two hits.
        Using suche As New IxnoVan.FormTerminsuche
            Dim art As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            Dim typ As Type = GetType(IxnoVan.FormTerminsuche)
            typ.GetMethod("initPnlResCheckBoxen", art).Invoke(suche, Nothing)
            CType(DatenbankFixture.Teil(suche, "txt_suche1"), TextBox).Text = wort
            CType(DatenbankFixture.Teil(suche, "dt_datumVon"), DateTimePicker).Value = tag
            CType(DatenbankFixture.Teil(suche, "dt_datumBis"), DateTimePicker).Value = tag
            DatenbankFixture.Rufe(suche, "btn_suche_Click", Nothing, EventArgs.Empty)
            Assert.Equal(2, CType(DatenbankFixture.Teil(suche, "clst_ergebnis"), CheckedListBox).CheckedItems.Count)

            Dim liste As PrintDocument = CType(DatenbankFixture.Teil(suche, "pd_terminsuche"), PrintDocument)
            Dim vorschau As New PreviewPrintController
            liste.PrintController = vorschau
            liste.Print()
            Dim imVorschaubild As Integer = DunklePunkte(vorschau)
            Dim gedruckt As New PreviewPrintController
            liste.PrintController = gedruckt
            liste.Print()
            Assert.Equal(imVorschaubild, DunklePunkte(gedruckt))
        End Using
    End Sub

    <Fact>
    Public Sub Terminliste_VorschauDesKalendersZeigtDenGeklicktenTag()
        Dim tag As New Date(2031, 6, 9)
        Termin("Kontrolle Becker", tag.AddHours(10), 30, "-1")
        Termin("Zahnreinigung Schulz", tag.AddHours(11), 30, "-1")

        ' The calendar's grid menu: its Opening keeps the clicked grid and resource; Terminliste >
        ' Vorschau then shows the preview, which (with any message box) is closed once it is up. A
        ' second preview comes up without an error too.
        Dim fenster As New List(Of String)
        Using kalender As New IxnoVan.FormKalenderV2, schliessen As New Timer With {.Interval = 200}
            AddHandler schliessen.Tick, Sub()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                If f IsNot kalender Then fenster.Add(f.Text) : f.Close()
                                            Next
                                        End Sub
            schliessen.Start()
            Dim art As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            Dim typ As Type = GetType(IxnoVan.FormKalenderV2)
            kalender.ClickedRess = CType(Rufe("ModuleRessourcen", "getRessourceZuID", 1), IxnoVan.ClassRessource)
            kalender.ClickedGrid = New IxnoVan.Class_Termin_Grid With {.Datum = tag}
            Dim vorschauMenue As ToolStripMenuItem = CType(typ.GetProperty("VorschauToolStripMenuItem", art).GetValue(kalender), ToolStripMenuItem)
            vorschauMenue.PerformClick()
            vorschauMenue.PerformClick()
            Assert.DoesNotContain("Error", fenster)

            ' The list as the preview was given it, from its first row again as every print starts.
            typ.GetField("globalerZeilenCounter", art).SetValue(kalender, 0)
            Dim liste As PrintDocument = CType(typ.GetProperty("PrintDocument1", art).GetValue(kalender), PrintDocument)
            Dim vorschau As New PreviewPrintController
            liste.PrintController = vorschau
            liste.Print()
            Assert.True(DunklePunkte(vorschau) > 100, "Vorschau ohne Termine")
        End Using
    End Sub

    ' Without a licence (demo) the calendar hides its print entries (LizenzMenuesDeaktivieren), the
    ' grid menu's Terminliste > Drucken too, and so do the week view's day grids (contrTerminGrid).
    <Fact>
    Public Sub Terminliste_DruckenIstImDemoVerborgen()
        GetType(IxnoVan.ClassTermin).Assembly.GetType("IxnoVan.ModuleGlobal", True).GetField("lic").SetValue(Nothing, New SolvaNex.Class_Licence(""))
        Dim art As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Using kalender As New IxnoVan.FormKalenderV2
            GetType(IxnoVan.FormKalenderV2).GetMethod("LizenzMenuesDeaktivieren", art).Invoke(kalender, Nothing)
            Assert.False(CType(GetType(IxnoVan.FormKalenderV2).GetProperty("DruckenToolStripMenuItem2", art).GetValue(kalender), ToolStripMenuItem).Available)
        End Using
        Rufe("Mod_HintergrundOptik", "Update_Liste_HintergrundOptik") ' as the calendar's start loads it for the grids
        Using wochen As New IxnoVan.FormWochenanzeige
            wochen.MyRessource = CType(Rufe("ModuleRessourcen", "getRessourceZuID", 1), IxnoVan.ClassRessource)
            wochen.MyTageAnzeigen = 1
            wochen.Show()
            Dim gitter As IxnoVan.contrTerminGrid = wochen.Controls.Find("flow_Kalender", True)(0).Controls.OfType(Of IxnoVan.contrTerminGrid)().First()
            Assert.False(CType(GetType(IxnoVan.contrTerminGrid).GetProperty("DruckenToolStripMenuItem2", art).GetValue(gitter), ToolStripMenuItem).Available)
        End Using
    End Sub

    <Fact>
    Public Sub Terminzettel_DrucktDieTermineDesPatienten()
        Dim tag As New Date(2031, 5, 12)
        Dim ids As ArrayList = CType(GetType(IxnoVan.ClassTermin).Assembly.GetType("IxnoVan.ModuleGlobal", True).GetField("alleAktuellenTermineEinesPatienten").GetValue(Nothing), ArrayList)
        ids.Clear()
        ids.Add(Termin("Kontrolle", tag.AddHours(8), 30, "4711"))
        ids.Add(Termin("Nachsorge", tag.AddDays(7).AddHours(8), 30, "4711"))

        ' Datei > Drucken > Terminzettel: FormTerminsuche with the patient's current appointments.
        Using suche As New IxnoVan.FormTerminsuche
            Dim art As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            GetType(IxnoVan.FormTerminsuche).GetMethod("initTermineWithPatDates", art).Invoke(suche, Nothing)
            Dim zettel As PrintDocument = CType(GetType(IxnoVan.FormTerminsuche).GetProperty("pd_Terminzettel", art).GetValue(suche), PrintDocument)
            Dim vorschau As New PreviewPrintController
            zettel.PrintController = vorschau
            zettel.Print()

            Assert.True(DunklePunkte(vorschau) > 100, "Terminzettel ohne Text")
            ' The slip's resource column names the appointment's resource.
            Dim t As IxnoVan.ClassTermin = CType(Rufe("ModuleDatenbank", "DBGetTerminZuID", ids(0), Nothing, False), IxnoVan.ClassTermin)
            Dim ressourcen As String = CStr(GetType(IxnoVan.FormTerminsuche).GetMethod("GetPrintRessourcenZuTermin", art).Invoke(suche, {t}))
            Assert.Contains(CType(Rufe("ModuleRessourcen", "getRessourceZuID", 1), IxnoVan.ClassRessource).getName, ressourcen)
        End Using
        ids.Clear()
    End Sub

End Class
