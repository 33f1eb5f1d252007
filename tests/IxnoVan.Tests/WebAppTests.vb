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

    ' The program's own code makes its clients with the address from the settings; here it is the stand-in's.
    Private Function Formular() As IxnoVan.Form_WebApp
        Adresse()
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        GetType(IxnoVan.ClassTermin).Assembly.GetType("IxnoVan.ModuleGlobal", True).GetField("lic").SetValue(Nothing, New SolvaNex.Class_Licence(""))
        Return New IxnoVan.Form_WebApp
    End Function

    Private Sub Adresse(Optional ByVal Url As String = Nothing)
        Dim Einstellungen As Global.System.Configuration.ApplicationSettingsBase = CType(GetType(WebServiceApp).Assembly.GetType("IxnoVan.My.MySettings", True).GetProperty("Default").GetValue(Nothing), Global.System.Configuration.ApplicationSettingsBase)
        Einstellungen("IxnoVan_de_ixnovan_online_WebServiceApp") = If(Url, Dienst.Url)
    End Sub

    Private Shared Function Rufe(ByVal F As Object, ByVal Methode As String, ByVal ParamArray Args() As Object) As Object
        Return F.GetType.GetMethod(Methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, Args)
    End Function

    Private Function NeueRessource(ByVal W As Class_WebKal) As Integer
        Return Dienst.Client.RessourceAdd(New Class_Ressource With {.Name = "Dr. Sync", .WebKalID = W.ID, .KalRessID = 1})
    End Function

    ' btn_StartOnlineSync / OnlineSync: a slot booked on the web comes into the calendar and is taken off the web.
    <Fact>
    Public Sub OnlineSync_WebBuchungKommtInDenKalender()
        Dim WB As WebServiceApp = Dienst.Client
        Dim F As IxnoVan.Form_WebApp = Formular()
        Dim W As Class_WebKal = NeuerKalender("LIC-S")
        Dim RessID As Integer = NeueRessource(W)
        Dim Slot As New Class_Termin With {.WebKalID = W.ID, .RessourceID = RessID, .DateBegin = Date.Today.AddDays(2).AddHours(10), .Len = 15, .Reserviert = #1/1/2900#}
        Slot.id = WB.AppointmentAdd(Slot)
        ' What the booking page stores for a booked slot.
        Slot.StatusWeb = 1
        Slot.PatIDweb = "77"
        Slot.Text = "Web: Muster Max : Vorsorge"
        Assert.True(WB.AppointmentUpdate(Slot))

        Rufe(F, "OnlineSync", CObj(New Object() {W.ID, RessID}))

        Assert.Empty(WB.Appointment_GetAll_ByRess(W.ID, RessID))
        Using con As MySql.Data.MySqlClient.MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT inhalt, datumVon, PatWebID FROM Tbl_Termine WHERE WebID = @id", con)
            cmd.Parameters.AddWithValue("@id", Slot.id)
            Using r As MySql.Data.MySqlClient.MySqlDataReader = cmd.ExecuteReader()
                Assert.True(r.Read())
                Assert.Equal("Web: Muster Max : Vorsorge", r.GetString(0))
                Assert.Equal(Slot.DateBegin, r.GetDateTime(1))
                Assert.Equal("77", r.GetString(2))
            End Using
        End Using
    End Sub

    ' btn_User_Autorisieren, then OnlineSync: the authorised patient becomes a web user linked by its patient number.
    <Fact>
    Public Sub Autorisieren_PatientWirdWebUser()
        Dim F As IxnoVan.Form_WebApp = Formular()
        Dim W As Class_WebKal = NeuerKalender("LIC-Z")
        Dim Pat As New IxnoVan.ClassPPPatient
        Pat.setPatientennummer("4712")
        Pat.setNachname("Online")
        Pat.setVorname("Otto")
        Pat.setGeburtsdatum(#6/5/1980#)
        Pat.setStrasse("Webweg 5")
        Pat.setPlz("10115")
        Pat.setOrt("Berlin")
        Pat.setTel("030")
        Pat.Online = True
        Pat.Email = "otto@example.org"
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBPat_Save", Pat)))

        Rufe(F, "OnlineSync", CObj(New Object() {W.ID, NeueRessource(W)}))

        Dim Gespeichert As IxnoVan.ClassPPPatient = CType(DatenbankFixture.Rufe("ModuleDatenbank", "DBPat_LoadbyAIS", "4712"), IxnoVan.ClassPPPatient)
        Dim U As Class_User = Dienst.Client.User_Get(Gespeichert.OnlineID, W.ID)
        Assert.Equal(4712, U.AIS_ID)
        Assert.Equal("otto@example.org", U.Username)
    End Sub

    ' TimerOnlineSync -> StartOnlineSync: every resource of the calendar is synced in the background, the lines go to Logs.
    <Fact>
    Public Sub AutomatischerSync_SchreibtLog()
        Dim F As IxnoVan.Form_WebApp = Formular()
        Dim W As Class_WebKal = NeuerKalender("LIC-L")
        NeueRessource(W)
        GetType(IxnoVan.Form_WebApp).GetField("WebKal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F, W)

        F.StartOnlineSync()
        Dim Ende As Date = Date.Now.AddSeconds(30)
        Do While F.SyncRunning AndAlso Date.Now < Ende
            Threading.Thread.Sleep(100)
        Loop

        Assert.False(F.SyncRunning)
        Assert.EndsWith("Starte Sync für Dr. Sync", CStr(F.Logs(1)))
        Assert.EndsWith("Sync. beendet...", CStr(F.Logs(F.Logs.Count)))
    End Sub

    ' btn_Dok_Add: the document arrives with the bytes of the file, no more.
    <Fact>
    Public Sub Dokument_KommtUnveraendertAn()
        Dim F As IxnoVan.Form_WebApp = Formular()
        Dim W As Class_WebKal = NeuerKalender("LIC-D")
        Dim RessID As Integer = NeueRessource(W)
        Dim Datei As String = Path.GetTempFileName()
        File.WriteAllBytes(Datei, New Byte() {1, 2, 3})
        Rufe(F, "SaveDocFileToServer", Datei, "Plan.pdf", W.ID, RessID)
        File.Delete(Datei)
        Assert.Equal(New Byte() {1, 2, 3}, File.ReadAllBytes(Path.Combine(Dienst.Daten, "Dateien", W.ID.ToString, RessID.ToString, "Dok", "Plan.pdf")))
    End Sub

    ' SaveTexte: a line break from a text box (Lf under Mono) is sent as <br>.
    <Fact>
    Public Sub Texte_ZeilenumbruchWirdBr()
        Assert.Equal("Hallo<br>Welt<br>Ende", CStr(DatenbankFixture.Rufe("ModuleGlobal", "ConvertCrLf2Text", "Hallo" & vbLf & "Welt" & vbCrLf & "Ende")))
    End Sub

    ' Form_Webappointment (behind FormKalenderV2's hidden Button2): btn_publish puts the ticked weekday's slots online.
    <Fact>
    Public Sub AltesFormular_VeroeffentlichtSlots()
        Adresse()
        Dim W As Class_WebKal = NeuerKalender("LIC-O")
        Dim RessID As Integer = NeueRessource(W)
        Dim F As New IxnoVan.Form_Webappointment
        Dim Feld = Function(Name As String) CType(F.GetType.GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Windows.Forms.Control)
        Dim Tag As Date = Date.Today.AddDays(7)
        Dim K As String = {"So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"}(CInt(Tag.DayOfWeek))
        Feld("txt_Mand").Text = W.ID.ToString
        Feld("txt_Ress").Text = RessID.ToString
        CType(Feld("dtp_von"), Windows.Forms.DateTimePicker).Value = Tag
        CType(Feld("dtp_bis"), Windows.Forms.DateTimePicker).Value = Tag
        CType(Feld("cbx_" & K), Windows.Forms.CheckBox).Checked = True
        Feld("combo_" & K & "_von").Text = "10:00"
        Feld("combo_" & K & "_bis").Text = "11:00"
        Feld("combo_" & K & "_Len").Text = "20"

        Rufe(F, "thr_Publish")

        Dim Beginne As Date() = Array.ConvertAll(Dienst.Client.Appointment_GetAll_ByRess(W.ID, RessID), Function(t) t.DateBegin)
        Assert.Equal({Tag.AddHours(10), Tag.AddHours(10).AddMinutes(20), Tag.AddHours(10).AddMinutes(40)}, Beginne)
    End Sub

    Private Shared Function Feld(ByVal F As Object, ByVal Name As String) As Windows.Forms.Control
        Return CType(F.GetType.GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Windows.Forms.Control)
    End Function

    ' Form_Webappointment with one weekday a week ahead ticked for 10:00-11:00, slots of Laenge minutes.
    Private Function AltesFormular(ByVal W As Class_WebKal, ByVal RessID As Integer, ByVal Laenge As String) As IxnoVan.Form_Webappointment
        Dim F As New IxnoVan.Form_Webappointment
        Dim Tag As Date = Date.Today.AddDays(7)
        Dim K As String = {"So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"}(CInt(Tag.DayOfWeek))
        Feld(F, "txt_Mand").Text = W.ID.ToString
        Feld(F, "txt_Ress").Text = RessID.ToString
        CType(Feld(F, "dtp_von"), Windows.Forms.DateTimePicker).Value = Tag
        CType(Feld(F, "dtp_bis"), Windows.Forms.DateTimePicker).Value = Tag
        CType(Feld(F, "cbx_" & K), Windows.Forms.CheckBox).Checked = True
        Feld(F, "combo_" & K & "_von").Text = "10:00"
        Feld(F, "combo_" & K & "_bis").Text = "11:00"
        Feld(F, "combo_" & K & "_Len").Text = Laenge
        Return F
    End Function

    ' A slot length of 0 publishes nothing for that day and the run ends.
    <Fact>
    Public Sub AltesFormular_LaengeNullEndet()
        Adresse()
        Dim W As Class_WebKal = NeuerKalender("LIC-N")
        Dim RessID As Integer = NeueRessource(W)
        Dim F As IxnoVan.Form_Webappointment = AltesFormular(W, RessID, "0")
        Dim Lauf As Task = Task.Run(Sub() Rufe(F, "thr_Publish"))
        Assert.True(Lauf.Wait(20000))
        Assert.Empty(Dienst.Client.Appointment_GetAll_ByRess(W.ID, RessID))
    End Sub

    ' An empty length box is reported, and both buttons work again.
    <Fact>
    Public Sub AltesFormular_LeereLaengeWirdGemeldet()
        Adresse()
        Dim W As Class_WebKal = NeuerKalender("LIC-E")
        Dim F As IxnoVan.Form_Webappointment = AltesFormular(W, NeueRessource(W), "")
        Assert.Equal(1, DatenbankFixture.Meldungen(Sub() Rufe(F, "thr_Publish")).Count)
        Assert.True(Feld(F, "btn_publish").Enabled)
        Assert.True(Feld(F, "btn_DelDay").Enabled)
    End Sub

    ' btn_DelDay with the web service out of reach: the error is reported, and both buttons work again.
    <Fact>
    Public Sub AltesFormular_LoeschenOhneDienstWirdGemeldet()
        Dim W As Class_WebKal = NeuerKalender("LIC-X")
        Dim F As IxnoVan.Form_Webappointment = AltesFormular(W, NeueRessource(W), "20")
        Dim Frei As New TcpListener(IPAddress.Loopback, 0)
        Frei.Start()
        Dim Tot As String = "http://127.0.0.1:" & CType(Frei.LocalEndpoint, IPEndPoint).Port & "/webserviceapp.asmx"
        Frei.Stop()
        Adresse(Tot)
        Try
            Assert.Equal(1, DatenbankFixture.Meldungen(Sub() Rufe(F, "thr_delDay")).Count)
        Finally
            Adresse()
        End Try
        Assert.True(Feld(F, "btn_publish").Enabled)
        Assert.True(Feld(F, "btn_DelDay").Enabled)
    End Sub

    ' Button1 asks the geo service with a GET and shows what came back.
    <Fact>
    Public Sub AltesFormular_Button1LiestAntwort()
        Dim Proxy As New TcpListener(IPAddress.Loopback, 0)
        Proxy.Start()
        Dim Anfrage As String = Nothing
        Dim Antwort As Task = Task.Run(Sub()
                                           Using C As TcpClient = Proxy.AcceptTcpClient(), S As NetworkStream = C.GetStream(), R As New StreamReader(S)
                                               Anfrage = R.ReadLine()
                                               Do Until R.ReadLine() = ""
                                               Loop
                                               Dim B As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 5" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "DE,AT")
                                               S.Write(B, 0, B.Length)
                                           End Using
                                       End Sub)
        Dim Vorher As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(Proxy.LocalEndpoint, IPEndPoint).Port)
        Try
            Dim F As New IxnoVan.Form_Webappointment
            Assert.Equal(1, DatenbankFixture.Meldungen(Sub() Rufe(F, "Button1_Click", F, EventArgs.Empty)).Count)
        Finally
            WebRequest.DefaultWebProxy = Vorher
            Proxy.Stop()
        End Try
        Assert.True(Antwort.Wait(5000))
        Assert.StartsWith("GET http://freegeoip.appspot.com/csv/203.0.113.10 ", Anfrage)
    End Sub

End Class
