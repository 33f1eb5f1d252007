Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit

' The form tests share Kalender.ini in the program folder and the module state, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as the user does: Load creates the next archive file, the button runs the date
''' checks and then the archive job. Every message box is answered with OK. There is no Access
''' engine here, so Load stops at the archive connection and the job at its first copy step.
''' </summary>
Public Class ArchivierungTests
    Implements IDisposable

    ' The program folder as getAppPath builds it (with "\"), so the files are found with or without MONO_IOMAP.
    Private ReadOnly programmOrdner As String = Application.StartupPath & "\"
    Private ReadOnly datenPfad As String = Path.Combine(Path.GetTempPath(), "dbarchiv_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly antworter As New Timer With {.Interval = 100}
    Private formular As DBArchivierung.Form1
    Private meldungen As Integer

    Public Sub New()
        Directory.CreateDirectory(datenPfad & "\ARCHIV\")
        File.WriteAllText(programmOrdner & "Kalender.ini", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
            "<Settings><Datenbank><Typ>OLEDB</Typ><OLEDB><Provider>Microsoft.Jet.OLEDB.4.0</Provider>" &
            "<Datasource>" & datenPfad & "</Datasource><Database>Termine.mdb</Database></OLEDB></Datenbank></Settings>")
        AddHandler antworter.Tick, AddressOf MeldungBeantworten
        antworter.Start()
    End Sub

    Private Sub MeldungBeantworten(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot formular AndAlso f.Modal Then
                meldungen += 1
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ' The archive file's path as DBErzeugen builds it from the Datasource setting.
    Private Function ArchivDatei(ByVal nr As String) As String
        Return datenPfad & "\ARCHIV\DBARCHIV" & nr & ".mdb"
    End Function

    Private Function Steuerelement(Of T As Control)(ByVal name As String) As T
        Return CType(formular.Controls.Find(name, True)(0), T)
    End Function

    Private Function Status() As String
        Return Steuerelement(Of StatusBar)("StatusBar1").Text
    End Function

    Private Sub FormularOeffnen()
        formular = New DBArchivierung.Form1()
        formular.Show()
        meldungen = 0
    End Sub

    Private Sub ArchivierenMit(ByVal beginn As Date, ByVal ende As Date)
        Steuerelement(Of DateTimePicker)("dt_beginn").Value = beginn
        Steuerelement(Of DateTimePicker)("dt_ende").Value = ende
        Steuerelement(Of Button)("btn_archivieren").PerformClick()
    End Sub

    <Fact>
    Public Sub Laden_legt_die_naechste_freie_Archivdatei_an()
        File.WriteAllText(ArchivDatei("001"), "")

        FormularOeffnen()

        Assert.True(File.Exists(ArchivDatei("002")))
        Assert.Equal("Datenbank erzeugt: " & ArchivDatei("002"), Status())
    End Sub

    <Fact>
    Public Sub Laden_ohne_beschreibbares_Protokoll_legt_die_Archivdatei_an()
        ' protokoll.log cannot be opened for writing (here a folder holds its name), so StartLog fails.
        Directory.CreateDirectory(programmOrdner & "protokoll.log")
        ' As at a program start, no log is open yet (earlier tests leave their closed one behind).
        GetType(DBArchivierung.Form1).Assembly.GetType("DBArchivierung.ModuleProtokoll", True).GetField("logDatei", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Try
            FormularOeffnen()

            Assert.True(File.Exists(ArchivDatei("001")))
            Assert.Equal("Datenbank erzeugt: " & ArchivDatei("001"), Status())
        Finally
            Directory.Delete(programmOrdner & "protokoll.log")
        End Try
    End Sub

    <Fact>
    Public Sub Ende_heute_wird_abgewiesen()
        FormularOeffnen()
        Dim vorher As String = Status()

        ArchivierenMit(Date.Today.AddDays(-10), Date.Today)

        Assert.Equal(1, meldungen)
        Assert.Equal(vorher, Status())
    End Sub

    <Fact>
    Public Sub Ende_am_Beginntag_wird_abgewiesen()
        FormularOeffnen()
        Dim vorher As String = Status()

        ArchivierenMit(Date.Today.AddDays(-3), Date.Today.AddDays(-3))

        Assert.Equal(1, meldungen)
        Assert.Equal(vorher, Status())
    End Sub

    <Fact>
    Public Sub Gueltiger_Zeitraum_startet_die_Archivierung()
        FormularOeffnen()

        ArchivierenMit(Date.Today.AddDays(-10), Date.Today.AddDays(-1))

        ' Past the checks the tables step runs; without Access the first copy step fails.
        Assert.Equal("Hintergrund übernehmen", Status())
    End Sub

    <Fact>
    Public Sub Datumspruefung_ordnet_einen_Termin_ohne_Ressource_zu()
        ' On its own MariaDB test catalog, built afresh with the tables the check reads and writes.
        Dim server As String = "127.0.0.1;CommandInterceptors=MariaDBCompat.ShowCollation,MariaDBCompat"
        File.WriteAllText(programmOrdner & "Kalender.ini", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
            "<Settings><Datenbank><Typ>MYSQL</Typ><MYSQL><Datasource>" & server & "</Datasource><Database>dbarchivierung_test</Database>" &
            "<User>ixnovan</User><Password>ixnovan</Password></MYSQL></Datenbank></Settings>")
        Dim modul As Type = GetType(DBArchivierung.Form1).Assembly.GetType("DBArchivierung.ModuleDatenbank", True)
        Using con As New MySqlConnection("server=" & server & ";user id=ixnovan;password=ixnovan")
            con.Open()
            For Each sql As String In {"DROP DATABASE IF EXISTS dbarchivierung_test", "CREATE DATABASE dbarchivierung_test", "USE dbarchivierung_test",
                    "CREATE TABLE Tbl_Kategorien (kategorie_id INT AUTO_INCREMENT PRIMARY KEY, bezeichnung TEXT)",
                    "INSERT INTO Tbl_Kategorien (bezeichnung) VALUES ('Personal')",
                    "CREATE TABLE Tbl_Ressourcen (ressource_id INT AUTO_INCREMENT PRIMARY KEY, kategorie_id INT, stufe INT, name TEXT, farbe INT, anzahlPrimary INT, reihenfolge INT, zeitintervall INT)",
                    "CREATE TABLE Tbl_SecondaryPrimaryRessourcen (secondary_id INT, primary_id INT)",
                    "CREATE TABLE Tbl_Termine (termin_id INT AUTO_INCREMENT PRIMARY KEY, datumVon DATETIME, datumBis DATETIME, inhalt TEXT, farbe INT, erledigt INT, erinnern INT, " &
                    "erinnernZeit INT, wiederErinnernZeit INT, serie INT, anzahl INT, ende INT, muster INT, nurArbeitstage INT, schrittweite INT, tagDesMonats INT, wochentage INT)",
                    "CREATE TABLE Tbl_TermineRessourcen (termin_id INT, ressource_id INT)",
                    "CREATE TABLE Tbl_TerminePrimaryRessourcen (termin_id INT, ressource_id INT)",
                    "INSERT INTO Tbl_Termine VALUES (1, '2024-03-04 09:00', '2024-03-04 09:15', 'Kontrolle', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0)"}
                Call New MySqlCommand(sql, con).ExecuteNonQuery()
            Next
            Try
                Assert.True(CBool(modul.GetMethod("DBStart").Invoke(Nothing, Nothing)))
                Assert.Equal(1, CInt(modul.GetMethod("DBCheckTermine").Invoke(Nothing, Nothing)))
                modul.GetMethod("DBStop").Invoke(Nothing, Nothing)

                ' The single appointment now belongs to the placeholder resource and is still no series.
                Assert.Equal(0, meldungen)
                Assert.Equal(1, CInt(New MySqlCommand("SELECT count(*) FROM Tbl_TermineRessourcen tr JOIN Tbl_Ressourcen r ON r.ressource_id = tr.ressource_id " &
                    "WHERE tr.termin_id = 1 AND r.name = 'Nicht zugeordnete Termine'", con).ExecuteScalar()))
                Assert.Equal(0, CInt(New MySqlCommand("SELECT serie FROM Tbl_Termine WHERE termin_id = 1", con).ExecuteScalar()))
            Finally
                File.Delete(programmOrdner & "Terminliste.txt")
            End Try
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If formular IsNot Nothing Then formular.Close()
        antworter.Dispose()
        File.Delete(programmOrdner & "Kalender.ini")
        File.Delete(programmOrdner & "protokoll.log")
        For Each nr In {"001", "002"}
            File.Delete(ArchivDatei(nr))
        Next
        Directory.Delete(datenPfad & "\ARCHIV\")
        If Directory.Exists(datenPfad) Then Directory.Delete(datenPfad)
    End Sub
End Class
