Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports IxnoVan.de.ixnovan.online
Imports Xunit

''' <summary>
''' The web-service stand-in (stubs/WebService, built with the solution) on a free port with its own
''' data folder, started for these tests and stopped afterwards.
''' </summary>
Public Class WebServiceFixture
    Implements IDisposable

    Public ReadOnly Url As String
    Public ReadOnly Daten As String = Path.Combine(Path.GetTempPath(), "WebServiceStub_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Dienst As Process

    Public Sub New()
        Dim Ordner As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(Ordner.FullName, "stubs"))
            Ordner = Ordner.Parent
        Loop
        Dim Exe As String = Path.Combine(Ordner.FullName, "stubs", "WebService", "bin", "Debug", "WebServiceStub.exe")
        Dim Frei As New TcpListener(IPAddress.Loopback, 0)
        Frei.Start()
        Dim Port As Integer = CType(Frei.LocalEndpoint, IPEndPoint).Port
        Frei.Stop()
        Url = "http://127.0.0.1:" & Port & "/webserviceapp.asmx"
        Dim Start As New ProcessStartInfo("mono", """" & Exe & """ " & Port & " ""--data=" & Daten & """")
        Start.UseShellExecute = False
        Start.RedirectStandardOutput = True
        Dienst = Process.Start(Start)
        Dienst.StandardOutput.ReadLine()
    End Sub

    ''' <summary>The program's own client, pointed at the stand-in.</summary>
    Public Function Client() As WebServiceApp
        Return New WebServiceApp With {.Url = Url}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dienst.Kill()
        Dienst.WaitForExit()
        Directory.Delete(Daten, True)
    End Sub
End Class

''' <summary>The web appointment jobs of Form_WebApp, through the client calls the form makes.</summary>
<Collection("Datenbank")>
Public Class WebAppTests
    Implements IClassFixture(Of WebServiceFixture)

    Private ReadOnly Dienst As WebServiceFixture

    Public Sub New(ByVal fixture As WebServiceFixture)
        Dienst = fixture
    End Sub

    Private Function NeuerKalender(ByVal Licence As String) As Class_WebKal
        Dim W As New Class_WebKal With {.Pass = "pass", .Licence = Licence}
        W.ID = Dienst.Client.WebKalAdd(W)
        Return W
    End Function

    ' btn_Anmelden / Init: register the online calendar, find it again by licence and password.
    <Fact>
    Public Sub Anmelden_KalenderWirdWiedergefunden()
        Dim WB As WebServiceApp = Dienst.Client
        Assert.True(WB.isAlive)
        Assert.Equal(-1, WB.WebKalGet("LIC-A", "pass").ID)
        Dim W As Class_WebKal = NeuerKalender("LIC-A")
        Assert.Equal(W.ID, WB.WebKalGet("LIC-A", "pass").ID)
        Assert.Equal(-1, WB.WebKalGet("LIC-A", "falsch").ID)
    End Sub

    ' Uebernehmen: the calendar's texts and mail settings are saved and read back.
    <Fact>
    Public Sub Uebernehmen_TexteWerdenGespeichert()
        Dim WB As WebServiceApp = Dienst.Client
        Dim W As Class_WebKal = NeuerKalender("LIC-T")
        W.Text_EmailAnmeldung = "Willkommen"
        W.EmailAsrv = "smtp.example.org"
        Assert.True(WB.WebKalUpdate(W, False))
        Dim Gelesen As Class_WebKal = WB.WebKalGet("LIC-T", "pass")
        Assert.Equal("Willkommen", Gelesen.Text_EmailAnmeldung)
        Assert.Equal("smtp.example.org", Gelesen.EmailAsrv)
    End Sub

    ' btn_AddRessource / btn_Dok_Add / btn_Dok_Del: a resource with a document.
    <Fact>
    Public Sub Ressource_MitDokument()
        Dim WB As WebServiceApp = Dienst.Client
        Dim W As Class_WebKal = NeuerKalender("LIC-R")
        Dim R As New Class_Ressource With {.Name = "<neu>", .WebKalID = W.ID}
        R.ID = WB.RessourceAdd(R)
        Assert.Single(WB.RessourceGetList(W.ID))
        WB.DocFileToServer(New Byte() {1, 2, 3}, "Plan.pdf", W.ID, R.ID)
        Assert.Equal("Plan.pdf", WB.DocFileList(W.ID, R.ID))
        Assert.True(WB.DocFileDelete("Plan.pdf", W.ID, R.ID))
        Assert.Equal("", WB.DocFileList(W.ID, R.ID))
        Assert.True(WB.RessourceDelete(R.ID, W.ID))
        Assert.Empty(WB.RessourceGetList(W.ID))
    End Sub

    ' thr_Publish / thr_delDay: free slots are published and a day's slots deleted.
    <Fact>
    Public Sub Veroeffentlichen_UndTagLoeschen()
        Dim WB As WebServiceApp = Dienst.Client
        Dim W As Class_WebKal = NeuerKalender("LIC-P")
        Dim RessID As Integer = WB.RessourceAdd(New Class_Ressource With {.Name = "Dr. A", .WebKalID = W.ID})
        Dim Tag As New Date(2030, 3, 4)
        For Each Beginn As Date In {Tag.AddHours(8), Tag.AddHours(8.25), Tag.AddDays(1).AddHours(8)}
            WB.AppointmentAdd(New Class_Termin With {.WebKalID = W.ID, .RessourceID = RessID, .DateBegin = Beginn, .Len = 15, .Reserviert = #1/1/2900#})
        Next
        Assert.Equal(3, WB.Appointment_GetAll_ByRess(W.ID, RessID).Length)
        WB.AppointmentDeleteCompleteDay(W.ID, RessID, CStr(New DateTime(2030, 3, 4, 1, 1, 1)))
        Dim Rest As Class_Termin() = WB.Appointment_GetAll_ByRess(W.ID, RessID)
        Assert.Single(Rest)
        Assert.Equal(Tag.AddDays(1).AddHours(8), Rest(0).DateBegin)
    End Sub

    ' OnlineSync: an authorised patient is uploaded as web user, linked by its patient number.
    <Fact>
    Public Sub Sync_PatientWirdWebUser()
        Dim WB As WebServiceApp = Dienst.Client
        Dim W As Class_WebKal = NeuerKalender("LIC-U")
        Dim U As New Class_User With {.AIS_ID = 4711, .PK_ID = 4711, .Nachname = "Muster", .Email = "m@example.org", .Username = "m@example.org", .WK_ID = W.ID}
        Assert.True(WB.UserAdd(U))
        Assert.True(U.ID > 0)
        Dim Gelesen As Class_User = WB.User_Get(U.ID, W.ID)
        Assert.Equal(4711, Gelesen.AIS_ID)
        Gelesen.Ort = "Berlin"
        Assert.Equal(U.ID, WB.User_Set(Gelesen))
        Assert.True(WB.UserDelete(WB.UserGetByWebID(U.ID, W.ID)))
        Assert.Null(WB.User_Get(U.ID, W.ID))
    End Sub

    ' Form_WebTermin_Preisliste: the price list comes as RTF bytes.
    <Fact>
    Public Sub Preisliste_KommtAlsRtf()
        Dim Rtf As String = "{\rtf1 Preisliste}"
        File.WriteAllText(Path.Combine(Dienst.Daten, "Preisliste.rtf"), Rtf)
        Assert.Equal(Rtf, Text.Encoding.ASCII.GetString(Dienst.Client.Get_WebTermin_Preisliste()))
    End Sub

End Class
