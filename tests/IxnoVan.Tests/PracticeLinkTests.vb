Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports Xunit

''' <summary>
''' The links to the practice programs: a GDT file read and answered (SELREZO), TurboMed's patient
''' taken over, DDE commands to Q-Med and its open patient read; patient data through
''' ModulePatientendaten with the source chosen in Kalender.ini (request/answer files, TurboMed's chart,
''' GDT in the IXXconcept form) and the Q-Med list push.
''' </summary>
<Collection("Datenbank")>
Public Class PracticeLinkTests

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Private Shared Function NeuerOrdner() As String
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "ixnovan_praxis_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    Private Shared ReadOnly Ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"

    Private Shared Sub Setze(ByVal key As String, ByVal wert As String)
        Rufe("ModuleINI", "setSetting", Ini, "Patientendaten", key, wert)
    End Sub

    ''' <summary>Runs pruefung in a new temp folder with the given source; the source is emptied afterwards.</summary>
    Private Shared Sub MitQuelle(ByVal quelle As String, ByVal pruefung As Action(Of String))
        Dim ordner As String = NeuerOrdner()
        Setze("Quelle", quelle)
        Try
            pruefung(ordner)
        Finally
            Setze("Quelle", "")
            Directory.Delete(ordner, True)
        End Try
    End Sub

    ' The practice program's file: lines of length, field and content, ending in CR LF, code page 437.
    Private Shared Sub GDTDatei(ByVal datei As String, ByVal ParamArray felder() As String)
        Dim zeilen As New Text.StringBuilder()
        For Each feld As String In felder
            zeilen.Append((feld.Length + 5).ToString("000") & feld & vbCrLf)
        Next
        File.WriteAllBytes(datei, Text.Encoding.GetEncoding(437).GetBytes(zeilen.ToString()))
    End Sub

    ''' <summary>Appointment 7 on 5 March 2024 whose chart text is fixed, so no resources need to be loaded.</summary>
    Private Class KarteiTermin
        Inherits IxnoVan.ClassTermin
        Public Sub New()
            setID(7)
            setDatumVon(New Date(2024, 3, 5, 8, 30, 0))
            setDatumBis(New Date(2024, 3, 5, 9, 0, 0))
        End Sub
        Public Overrides Function getEintragListe(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As ArrayList
            Return New ArrayList From {New String() {"05.03.2024 08:30", "05.03.2024 09:00", "Kontrolle", "Praxis"}}
        End Function
    End Class

    <Fact>
    Public Sub Anfrage_PatientKommtAusDerAntwortDateiUndDerTerminGehtInDieAuftragsDatei()
        MitQuelle("Request",
            Sub(ordner)
                Dim auftrag As String = Path.Combine(ordner, "order.xml"), antwort As String = Path.Combine(ordner, "answer.gdt")
                ' The practice program asked for is this test's own process; its answer already lies there.
                Setze("RequestProgramm", Process.GetCurrentProcess().ProcessName)
                Setze("RequestOrderDatei", auftrag)
                Setze("RequestAntwortDatei", antwort)
                GDTDatei(antwort, "80006301", "30000815", "3101Berg", "3102Karl", "310324121950", "310654321 Talheim", "3107Ringweg 3", "31101")

                Dim pat As IxnoVan.ClassPPPatient = CType(Rufe("ModulePatientendaten", "getPatientdata", True), IxnoVan.ClassPPPatient)
                Assert.Equal("Berg", pat.getNachname())
                Assert.Equal("0815", pat.getPatientennummer())
                Assert.False(File.Exists(antwort))
                Dim doc As New XmlDocument()
                doc.Load(auftrag)
                Assert.Equal("selectpatient", doc.SelectSingleNode("/order/@type").Value)

                Rufe("ModulePatientendaten", "writeDateData", New KarteiTermin(), pat)
                doc.Load(auftrag)
                Assert.Equal("storeitem", doc.SelectSingleNode("/order/@type").Value)
                Dim item As XmlNode = doc.SelectSingleNode("/order/item")
                Assert.Equal("Termin", item.Attributes("kind").Value)
                Assert.Equal("7", item.Attributes("id").Value)
                Assert.Equal("0815", item.Attributes("patientid").Value)
                Assert.Contains("05.03.2024 08:30", item.Attributes("title").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub TurboMed_TerminWirdInDieKarteikarteGeschrieben()
        MitQuelle("TurboMed",
            Sub(ordner)
                Dim datei As String = Path.Combine(ordner, "Patient.txt")
                File.WriteAllLines(datei, {"Nummer=815", "Vorname=Karl", "Nachname=Berg"})
                Environment.SetEnvironmentVariable("TMFTOOLS_PATIENT", datei)
                Try
                    Rufe("ModulePatientendaten", "writeDateData", New KarteiTermin(), New IxnoVan.ClassPPPatient())
                Finally
                    Environment.SetEnvironmentVariable("TMFTOOLS_PATIENT", Nothing)
                End Try
                Dim kartei As String = File.ReadAllText(Path.Combine(ordner, "Karteikarte.txt"))
                Assert.Contains("kal" & vbTab & "Termin", kartei)
                Assert.Contains("05.03.2024 08:30", kartei)
            End Sub)
    End Sub

    <Fact>
    Public Sub GDT_IXXconceptSchreibtDenTerminAlsTextfeld()
        Dim feld As Reflection.FieldInfo = GetType(IxnoVan.ClassTermin).Assembly.GetType("IxnoVan.ModuleGlobal", True).GetField("IXXconceptGDT")
        MitQuelle("GDT",
            Sub(ordner)
                Dim ein As String = Path.Combine(ordner, "PRAX_KAL.GDT"), aus As String = Path.Combine(ordner, "KAL_PRAX.GDT")
                Setze("Input-Datei", ein)
                Setze("Output-Datei", aus)
                GDTDatei(ein, "80006301", "30004711", "3101Müller", "3102Anna", "310301021980", "310612345 Musterstadt", "3107Hauptstrasse 7a", "31102")
                Dim pat As IxnoVan.ClassPPPatient = CType(Rufe("ModulePatientendaten", "getPatientdata", True), IxnoVan.ClassPPPatient)
                feld.SetValue(Nothing, True)
                Try
                    Rufe("ModulePatientendaten", "writeDateData", New KarteiTermin(), pat)
                Finally
                    feld.SetValue(Nothing, False)
                End Try
                Dim antwort As New IxnoVan.SELREZO()
                antwort.read(aus)
                Assert.Equal("4711", antwort.getValue(3000))
                Assert.Equal("TE", antwort.getValue(8402))
                Assert.Equal("TEB", antwort.getValue(6330))
                Assert.Contains("05.03.2024 08:30", antwort.getValue(6331))
                Assert.Equal("", antwort.getValue(6200))
            End Sub)
    End Sub

    <Fact>
    Public Sub GDT_DateiWirdGelesenUndBeantwortet()
        Dim ordner As String = NeuerOrdner()
        Dim ein As String = Path.Combine(ordner, "PRAX_KAL.GDT"), aus As String = Path.Combine(ordner, "KAL_PRAX.GDT")
        GDTDatei(ein, "80006301", "30004711", "3101Müller", "3102Anna", "310301021980", "310612345 Musterstadt", "3107Hauptstrasse 7a", "31102")

        Dim pat As IxnoVan.ClassPPPatient = CType(Rufe("ModuleGDT", "GDT_lesen", ein), IxnoVan.ClassPPPatient)
        Assert.Equal("Müller", pat.getNachname())
        Assert.Equal("Anna", pat.getVorname())
        Assert.Equal(New Date(1980, 2, 1), pat.getGeburtsdatum())
        Assert.Equal("4711", pat.getPatientennummer())
        Assert.Equal("12345", pat.getPlz())
        Assert.Equal("Musterstadt", pat.getOrt())
        Assert.Equal("Hauptstrasse", pat.getStrasse())
        Assert.Equal("7a", pat.getHausnummer())

        Rufe("ModuleGDT", "GDT_schreiben", aus, pat, New Date(2024, 3, 5), "Kontrolle", "99")
        Dim antwort As New IxnoVan.SELREZO()
        antwort.read(aus)
        Assert.Equal("6310", antwort.getValue(8000))
        Assert.Equal("4711", antwort.getValue(3000))
        Assert.Equal("05032024", antwort.getValue(6200))
        Assert.Equal("Kontrolle", antwort.getValue(6228))
        Assert.Equal("99", antwort.getValue(8410))
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub GDT_StrasseAusMehrerenWoertern_OhneGeburtsdatum()
        ' A street name of several words stays whole and only the number goes to Hausnummer; a record
        ' without field 3103 is read all the same.
        Dim ordner As String = NeuerOrdner()
        Dim ein As String = Path.Combine(ordner, "PRAX_KAL.GDT")
        GDTDatei(ein, "80006301", "30004711", "3101Müller", "3102Anna", "310612345 Musterstadt", "3107Am alten Markt 12", "31102")

        Dim pat As IxnoVan.ClassPPPatient = CType(Rufe("ModuleGDT", "GDT_lesen", ein), IxnoVan.ClassPPPatient)
        Assert.Equal("Müller", pat.getNachname())
        Assert.Equal("4711", pat.getPatientennummer())
        Assert.Equal("Am alten Markt", pat.getStrasse())
        Assert.Equal("12", pat.getHausnummer())
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub GDT_KuerzereAntwortErsetztDieVorige()
        ' The answer file is not removed in between: the second, shorter answer must hold only its own records.
        Dim ordner As String = NeuerOrdner()
        Dim ein As String = Path.Combine(ordner, "PRAX_KAL.GDT"), aus As String = Path.Combine(ordner, "KAL_PRAX.GDT")
        For Each name As String In {"Mustermann-Langenbrückenhausen", "Berg"}
            GDTDatei(ein, "80006301", "30004711", "3101" & name, "310301021980", "310612345 Musterstadt", "3107Hauptstrasse 7a", "31102")
            Rufe("ModuleGDT", "GDT_schreiben", aus, Rufe("ModuleGDT", "GDT_lesen", ein), New Date(2024, 3, 5), "Kontrolle", "99")
        Next
        Dim antwort As New IxnoVan.SELREZO()
        antwort.read(aus)
        Assert.Equal("Berg", antwort.getValue(3101))
        Assert.Equal(New FileInfo(aus).Length, CLng(antwort.getValue(8100)))
        Directory.Delete(ordner, True)
    End Sub

    <Fact>
    Public Sub TurboMed_PatientWirdUebernommen()
        Dim ordner As String = NeuerOrdner()
        Dim datei As String = Path.Combine(ordner, "Patient.txt")
        File.WriteAllLines(datei, {"Nummer=815", "Titel=Dr.", "Vorname=Karl", "Namenszusatz=von", "Nachname=Berg",
                                   "Geschlecht=m", "Geburtsdatum=24.12.1950", "Strasse=Ringweg", "Hausnummer=3",
                                   "Postleitzahl=54321", "Ort=Talheim"})
        Environment.SetEnvironmentVariable("TMFTOOLS_PATIENT", datei)
        Try
            Dim pat As IxnoVan.ClassPPPatient = CType(Rufe("ModuleTMAnbindung", "getTMPatient"), IxnoVan.ClassPPPatient)
            Assert.Equal("815", pat.getPatientennummer())
            Assert.Equal("Karl", pat.getVorname())
            Assert.Equal("Berg", pat.getNachname())
            Assert.Equal(IxnoVan.ClassPPPatient.Geschlecht.maennlich, pat.getGeschlecht())
            Assert.Equal(New Date(1950, 12, 24), pat.getGeburtsdatum())
            Assert.Equal("Ringweg", pat.getStrasse())
            Assert.Equal("54321", pat.getPlz())
            Assert.Equal("Talheim", pat.getOrt())
        Finally
            Environment.SetEnvironmentVariable("TMFTOOLS_PATIENT", Nothing)
            Directory.Delete(ordner, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs pruefung with the DDE stand-in's folder: its data file holds Q-Med's top window and the
    ''' given items; fensterliste (Nothing: none) is the list of critical Q-Med windows.
    ''' </summary>
    Private Shared Sub MitQMed(ByVal items As String, ByVal fensterliste As String, ByVal pruefung As Action(Of String))
        Dim ordner As String = NeuerOrdner()
        Dim alt As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Dim fenster As String = Path.Combine(Application.StartupPath, "QMedWindows.txt")
        Dim dde As String = Path.Combine(ordner, "DDE")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", ordner)
        Directory.CreateDirectory(dde)
        File.WriteAllText(Path.Combine(dde, "OMNIS7_DDE.txt"), "#top=Patientenakte" & Environment.NewLine & items)
        If fensterliste Is Nothing Then File.Delete(fenster) Else File.WriteAllText(fenster, fensterliste)
        Try
            pruefung(dde)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", alt)
            File.Delete(fenster)
            Directory.Delete(ordner, True)
        End Try
    End Sub

    <Fact>
    Public Sub QMed_PatientAufrufenSendetDDEBefehl()
        ' Only windows named in the list block a command; the open one is not among them.
        MitQMed("", "Rezept*" & Environment.NewLine,
                Sub(dde)
                    Assert.True(CBool(Rufe("Module_DDE", "QMed_ActivatePatient", 350)))
                    Dim log As String = File.ReadAllText(Path.Combine(dde, "OMNIS7_DDE.log"))
                    Assert.Contains("Call procedure SBPRAXIS.M_PATIENT/44 (con('#',350))", log)
                End Sub)
    End Sub

    <Fact>
    Public Sub QMed_GeoeffneterPatientWirdGelesen()
        ' The patient Q-Med has open, as its DDE item PP_PAT gives it (master data | history lines |).
        MitQMed("SBPRAXIS.m_PP.PP_PAT=4711;Dr.;Frau;Muster;Erika;Hauptstr. 1;12345;Musterstadt;0123-456;02.03.1970;0|01.12.2026^B^Kontrolle||" & Environment.NewLine,
                "Rezept*" & Environment.NewLine,
                Sub(dde)
                    Dim patient As IxnoVan.ClassPPPatient = CType(Rufe("Module_DDE", "GetQMedPatInfoVar"), IxnoVan.ClassPPPatient)
                    Assert.Equal("4711", patient.getPatientennummer)
                    Assert.Equal("Muster", patient.getNachname)
                    Assert.Equal(New Date(1970, 3, 2), patient.getGeburtsdatum)
                    Assert.Equal("Kontrolle", patient.BDat(0).Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub QMed_BearbeiteterTerminHoltDenGeoeffnetenPatienten()
        ' Saving a Q-Med appointment asks Q-Med through $evalExpression for the open patient's fields.
        MitQMed(String.Join(Environment.NewLine, "PA_ID=4711", "PA_NAME=Muster", "PA_VORNAME=Erika", "PA_ANREDE=Frau", "PA_TITEL=Dr.",
                            "PA_GEB=02.03.1970", "PA_STR=Hauptstr. 1", "PA_PLZ=12345", "PA_ORT=Musterstadt", "PA_TEL_1=0123-456"), Nothing,
                Sub(dde)
                    Dim patient As IxnoVan.ClassPPPatient = CType(Rufe("Module_DDE", "GetQMedPatient"), IxnoVan.ClassPPPatient)
                    Assert.Equal("4711", patient.getPatientennummer)
                    Assert.Equal("Muster", patient.getNachname)
                    Assert.Equal("0123-456", patient.getTel)
                End Sub)
    End Sub

    <Fact>
    Public Sub QMed_PatientHolenMitDerMitgeliefertenFensterliste()
        ' "Patient holen" with the patient source Q-Med and the QMedWindows.txt that 007's build ships.
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        MitQMed("SBPRAXIS.m_PP.PP_PAT=4720;;Frau;Neu;Ida;Weg 2;12345;Musterstadt;;03.04.1980;0||" & Environment.NewLine,
                File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QMedWindows.txt")),
                Sub(dde)
                    MitQuelle("Q-Med",
                        Sub(ordner)
                            Dim patient As IxnoVan.ClassPPPatient = CType(Rufe("ModulePatientendaten", "getPatientdata", True), IxnoVan.ClassPPPatient)
                            Assert.Equal("4720", patient.getPatientennummer)
                            Assert.Equal("Neu", patient.getNachname)
                        End Sub)
                End Sub)
        DatenbankFixture.Zahl("DELETE FROM Tbl_Patient WHERE pat_nr_ais = '4720'; SELECT 0")
    End Sub

    <Fact>
    Public Sub QMed_KritischesFensterSperrtBefehl()
        ' Without the list of critical windows no check is made and nothing is sent.
        MitQMed("", Nothing,
                Sub(dde)
                    Assert.False(CBool(Rufe("Module_DDE", "QMed_LoadPatToCurrentQMedList", "350")))
                    Assert.False(File.Exists(Path.Combine(dde, "OMNIS7_DDE.log")))
                End Sub)
    End Sub

    <Fact>
    Public Sub QMed_PatientKommtInDieListe()
        MitQMed("", "Rezept*" & Environment.NewLine,
                Sub(dde)
                    ' The number is sent trimmed, without quotes.
                    Assert.True(CBool(Rufe("Module_DDE", "QMed_LoadPatToCurrentQMedList", " 350 ")))
                    Assert.Contains("Call procedure SBPRAXIS.CMD.PatientInListe (0,350)", File.ReadAllText(Path.Combine(dde, "OMNIS7_DDE.log")))
                End Sub)
    End Sub

    <Fact>
    Public Sub Patientenliste_UnlesbarerPatientWirdGemeldet()
        ' A patient row without a phone number (NULL) ends the load; the user is told that the
        ' list is incomplete.
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        DatenbankFixture.Zahl("INSERT INTO Tbl_Patient (pat_nr_ais, pat_anrede, pat_titel, pat_name, pat_vorname, pat_gebdat, pat_str, pat_plz, pat_ort) " &
             "VALUES ('4730', 'Frau', '', 'Ohne', 'Telefon', '1975-05-06', 'Weg 3', '12345', 'Musterstadt'); SELECT 0")
        Dim meldungen As List(Of String) = DatenbankFixture.Meldungen(Sub() Rufe("ModuleDatenbank", "DBPat_LoadAllPatient"))
        DatenbankFixture.Zahl("DELETE FROM Tbl_Patient WHERE pat_nr_ais = '4730'; SELECT 0")
        Assert.Equal({"Fehler: DBPat_LoadAllPatient"}, meldungen)
    End Sub
End Class
