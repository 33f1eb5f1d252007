Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The links to the practice programs and the update check: a GDT file read and answered (SELREZO),
''' TurboMed's patient taken over, DDE commands to Q-Med and its open patient read.
''' </summary>
<Collection("Datenbank")>
Public Class Issue11Tests

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Private Shared Function NeuerOrdner() As String
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "i11_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    <Fact>
    Public Sub GDT_DateiWirdGelesenUndBeantwortet()
        Dim ordner As String = NeuerOrdner()
        Dim ein As String = Path.Combine(ordner, "PRAX_KAL.GDT"), aus As String = Path.Combine(ordner, "KAL_PRAX.GDT")
        ' The practice program's file: lines of length, field and content, ending in CR LF, code page 437.
        Dim zeilen As New Text.StringBuilder()
        For Each feld As String In {"80006301", "30004711", "3101Müller", "3102Anna", "310301021980",
                                    "310612345 Musterstadt", "3107Hauptstrasse 7a", "31102"}
            zeilen.Append((feld.Length + 5).ToString("000") & feld & vbCrLf)
        Next
        File.WriteAllBytes(ein, Text.Encoding.GetEncoding(437).GetBytes(zeilen.ToString()))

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
    Public Sub QMed_KritischesFensterSperrtBefehl()
        ' Without the list of critical windows no check is made and nothing is sent.
        MitQMed("", Nothing,
                Sub(dde)
                    Assert.False(CBool(Rufe("Module_DDE", "QMed_LoadPatToCurrentQMedList", "350")))
                    Assert.False(File.Exists(Path.Combine(dde, "OMNIS7_DDE.log")))
                End Sub)
    End Sub
End Class
