Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports Xunit

''' <summary>
''' Patient data through ModulePatientendaten with the source chosen in Kalender.ini: the request/answer
''' files fetched and written back, the appointment written back to TurboMed's chart and to a GDT file
''' in the IXXconcept form, and the Q-Med list push.
''' </summary>
<Collection("Datenbank")>
Public Class Issue11PatientTests

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Private Shared ReadOnly Ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"

    Private Shared Sub Setze(ByVal key As String, ByVal wert As String)
        Rufe("ModuleINI", "setSetting", Ini, "Patientendaten", key, wert)
    End Sub

    ''' <summary>Runs pruefung in a new temp folder with the given source; the source is emptied afterwards.</summary>
    Private Shared Sub MitQuelle(ByVal quelle As String, ByVal pruefung As Action(Of String))
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "i11p_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Setze("Quelle", quelle)
        Try
            pruefung(ordner)
        Finally
            Setze("Quelle", "")
            Directory.Delete(ordner, True)
        End Try
    End Sub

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
    Public Sub QMed_PatientKommtInDieListe()
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "i11p_" & Guid.NewGuid().ToString("N"))
        Dim alt As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Dim fenster As String = Path.Combine(Application.StartupPath, "QMedWindows.txt")
        Dim dde As String = Path.Combine(ordner, "DDE")
        Directory.CreateDirectory(dde)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", ordner)
        File.WriteAllText(Path.Combine(dde, "OMNIS7_DDE.txt"), "#top=Patientenakte" & Environment.NewLine)
        File.WriteAllText(fenster, "Rezept*" & Environment.NewLine)
        Try
            ' The number is sent trimmed, without quotes.
            Assert.True(CBool(Rufe("Module_DDE", "QMed_LoadPatToCurrentQMedList", " 350 ")))
            Assert.Contains("Call procedure SBPRAXIS.CMD.PatientInListe (0,350)", File.ReadAllText(Path.Combine(dde, "OMNIS7_DDE.log")))
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", alt)
            File.Delete(fenster)
            Directory.Delete(ordner, True)
        End Try
    End Sub
End Class
