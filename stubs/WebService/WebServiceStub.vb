' Stand-in for the maker's SOAP web service "WebServiceApp" (online appointment booking, licences,
' update FTP address), which 007_IxnoVan (Form_WebApp*, Form_Webappointment, Form_WebTermin_Preisliste)
' and 006_SolvaNex (Class_Update, frm_LicenceGenerator2008) reach through the client
' 007_IxnoVan/src/de/ixnovan/online/WebServiceApp.vb. It answers the web methods those callers use as
' SOAP 1.1 document/literal/wrapped in namespace http://online.ixnovan.example/ on
' http://127.0.0.1:<port>/webserviceapp.asmx. What the program sends is kept in <data>/WebServiceStub.xml
' (uploaded files in <data>/Dateien, the price list is <data>/Preisliste.rtf, the standard texts are
' <Texte> entries of the XML file). The licence methods always refuse.
'
' Start: mono WebServiceStub.exe [port] [--data=<folder>] [--ftp=<uri;user;password>]
'        port 8731, data folder "data" beside the exe, FTP "ftp://127.0.0.1:2121/;anonymous;" unless given.

Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports IxnoVan.de.ixnovan.online

''' <summary>Everything the service keeps; written whole to WebServiceStub.xml after each change.</summary>
<XmlRoot("WebServiceStub")>
Public Class Datenbestand
    Public LetzteID As Integer
    Public WebKals As New List(Of Class_WebKal)
    Public Users As New List(Of Class_User)
    Public Ressourcen As New List(Of Class_Ressource)
    Public Termine As New List(Of Class_Termin)
    ''' <summary>Appointments cancelled on the web side; AppointmentDelete_GetAll reports them until AppointmentDelete_Del.</summary>
    Public GeloeschteTermine As New List(Of GeloeschterTermin)
    ''' <summary>IDs of appointments with a pending reminder.</summary>
    Public Erinnerungen As New List(Of Integer)
    ''' <summary>Standard texts and placeholder lists, by method name (TextEmailAnmeldung, TextEmailAnmeldung_PH, ...).</summary>
    Public Texte As New List(Of TextEintrag)
End Class

Public Class GeloeschterTermin
    Public WKID As Integer
    Public RID As Integer
    Public TID As Integer
End Class

Public Class TextEintrag
    <XmlAttribute()> Public Name As String
    <XmlText()> Public Wert As String
End Class

Module WebServiceStub

    Const SoapNS As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const DienstNS As String = "http://online.ixnovan.example/"

    Private Daten As New Datenbestand
    Private ReadOnly DatenSerializer As New XmlSerializer(GetType(Datenbestand))
    Private ReadOnly Serializer As New Dictionary(Of String, XmlSerializer)
    Private DatenOrdner As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
    Private FtpServer As String = "ftp://127.0.0.1:2121/;anonymous;"

    Sub Main(ByVal args() As String)
        Dim Port As Integer = 8731
        For Each a As String In args
            If a.StartsWith("--data=") Then
                DatenOrdner = a.Substring(7)
            ElseIf a.StartsWith("--ftp=") Then
                FtpServer = a.Substring(6)
            Else
                Port = Integer.Parse(a)
            End If
        Next
        Directory.CreateDirectory(DatenOrdner)
        If File.Exists(DatenDatei) Then
            Using s As FileStream = File.OpenRead(DatenDatei)
                Daten = CType(DatenSerializer.Deserialize(s), Datenbestand)
            End Using
        End If

        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Listener.Start()
        Console.WriteLine("WebServiceApp stand-in on http://127.0.0.1:" & Port & "/webserviceapp.asmx, data in " & DatenOrdner)
        Do
            Dim ctx As HttpListenerContext = Listener.GetContext()
            Try
                Bearbeiten(ctx)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try
        Loop
    End Sub

    Private Function DatenDatei() As String
        Return Path.Combine(DatenOrdner, "WebServiceStub.xml")
    End Function

    Private Sub Speichern()
        Using s As FileStream = File.Create(DatenDatei)
            DatenSerializer.Serialize(s, Daten)
        End Using
    End Sub

    Private Function NeueID() As Integer
        Daten.LetzteID += 1
        Return Daten.LetzteID
    End Function

    Private Sub Bearbeiten(ByVal ctx As HttpListenerContext)
        If ctx.Request.HttpMethod <> "POST" OrElse Not ctx.Request.Url.AbsolutePath.Equals("/webserviceapp.asmx", StringComparison.OrdinalIgnoreCase) Then
            ctx.Response.StatusCode = 404
            ctx.Response.Close()
            Return
        End If

        Dim Antwort As Byte()
        Try
            Dim Anfrage As New XmlDocument
            Anfrage.Load(ctx.Request.InputStream)
            Dim Body As XmlElement = Anfrage.DocumentElement("Body", SoapNS)
            Dim Aufruf As XmlElement = Body.SelectSingleNode("*")
            Console.WriteLine(Date.Now.ToString("s") & " " & Aufruf.LocalName)
            If Aufruf.NamespaceURI <> DienstNS Then Throw New ArgumentException("Unbekannter Namensraum " & Aufruf.NamespaceURI)
            Dim Aus As New List(Of KeyValuePair(Of String, Object))
            Dim Ergebnis As Object = Ausfuehren(Aufruf.LocalName, Aufruf, Aus)
            Antwort = Umschlag(Aufruf.LocalName, Ergebnis, Aus)
            ctx.Response.StatusCode = 200
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Antwort = Fehler(ex.Message)
            ctx.Response.StatusCode = 500
        End Try
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = Antwort.Length
        ctx.Response.OutputStream.Write(Antwort, 0, Antwort.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>Runs one web method; returns its result, further out values go into Aus.</summary>
    Private Function Ausfuehren(ByVal Methode As String, ByVal P As XmlElement, ByVal Aus As List(Of KeyValuePair(Of String, Object))) As Object
        Select Case Methode
            Case "isAlive"
                Return True

            ' Licence methods refuse: no partner code, no licence record.
            Case "Licence_GetCodeAsPartner"
                Return ""
            Case "AppLicenceGetByLicenceCode"
                Return Nothing
            Case "LicenceActivate"
                Return False
            Case "LicenceGetOptions"
                Return ""

            Case "GetFTPUpdateServer"
                ' Sent encoded with the keys Class_Update decodes it with.
                Return SolvaNex.String2CryptedASC(FtpServer, "<KEY1_PLACEHOLDER>", "<KEY2_PLACEHOLDER>")
            Case "Get_WebTermin_Preisliste"
                Dim Datei As String = Path.Combine(DatenOrdner, "Preisliste.rtf")
                Return If(File.Exists(Datei), File.ReadAllBytes(Datei), New Byte() {})

            ' Online calendar
            Case "WebKalAdd"
                Dim W As Class_WebKal = Objekt(Of Class_WebKal)(P, "WebKal")
                W.ID = NeueID()
                W.angelegtAm = Date.Now
                Daten.WebKals.Add(W)
                Speichern()
                Return W.ID
            Case "WebKalGet"
                Dim Lic As String = Wert(P, "WebKalLIC"), Pass As String = Wert(P, "Pass")
                ' ID -1 tells the program that no calendar is registered for this licence.
                Return If(Daten.WebKals.Find(Function(k) k.Licence = Lic AndAlso k.Pass = Pass), New Class_WebKal With {.ID = -1})
            Case "WebKalUpdate"
                Dim W As Class_WebKal = Objekt(Of Class_WebKal)(P, "WebKal")
                Dim Alt As Class_WebKal = Daten.WebKals.Find(Function(k) k.ID = W.ID)
                If Alt IsNot Nothing AndAlso Not XmlConvert.ToBoolean(Wert(P, "SetPass")) Then W.Pass = Alt.Pass
                Return Ersetzen(Daten.WebKals, W, Function(k) k.ID = W.ID)

            ' Web users (patients)
            Case "User_Get", "UserGetByWebID"
                Dim ID As Integer = Zahl(P, "ID"), KalID As Integer = Zahl(P, "WebKalID")
                Return Daten.Users.Find(Function(u) u.ID = ID AndAlso u.WK_ID = KalID)
            Case "User_Set"
                Dim U As Class_User = Objekt(Of Class_User)(P, "User")
                Return If(Ersetzen(Daten.Users, U, Function(x) x.ID = U.ID AndAlso x.WK_ID = U.WK_ID), U.ID, -1)
            Case "UserAdd"
                Dim U As Class_User = Objekt(Of Class_User)(P, "User")
                U.ID = NeueID()
                Daten.Users.Add(U)
                Speichern()
                Aus.Add(New KeyValuePair(Of String, Object)("User", U))
                Return True
            Case "UserDelete"
                Dim U As Class_User = Objekt(Of Class_User)(P, "user")
                Return U IsNot Nothing AndAlso Entfernen(Daten.Users, Function(x) x.ID = U.ID AndAlso x.WK_ID = U.WK_ID)

            ' Resources of the online calendar
            Case "RessourceAdd"
                Dim R As Class_Ressource = Objekt(Of Class_Ressource)(P, "Ressource")
                R.ID = NeueID()
                Daten.Ressourcen.Add(R)
                Speichern()
                Return R.ID
            Case "RessourceUpdate"
                Dim R As Class_Ressource = Objekt(Of Class_Ressource)(P, "Ressource")
                Return Ersetzen(Daten.Ressourcen, R, Function(x) x.ID = R.ID AndAlso x.WebKalID = R.WebKalID)
            Case "RessourceGetByID"
                Dim ID As Integer = Zahl(P, "ID"), KalID As Integer = Zahl(P, "WebKalID")
                Return Daten.Ressourcen.Find(Function(x) x.ID = ID AndAlso x.WebKalID = KalID)
            Case "RessourceGetList"
                Dim KalID As Integer = Zahl(P, "WebKalID")
                Return Daten.Ressourcen.FindAll(Function(x) x.WebKalID = KalID).ToArray()
            Case "RessourceDelete"
                Dim ID As Integer = Zahl(P, "RessourceID"), KalID As Integer = Zahl(P, "WebKalID")
                If Not Entfernen(Daten.Ressourcen, Function(x) x.ID = ID AndAlso x.WebKalID = KalID) Then Return False
                ' The resource's online appointments go with it.
                Daten.Termine.RemoveAll(Function(t) t.WebKalID = KalID AndAlso t.RessourceID = ID)
                Speichern()
                Return True

            ' Free slots and booked appointments
            Case "AppointmentAdd"
                Dim T As Class_Termin = Objekt(Of Class_Termin)(P, "Termin")
                T.id = NeueID()
                Daten.Termine.Add(T)
                Speichern()
                Return T.id
            Case "AppointmentUpdate"
                Dim T As Class_Termin = Objekt(Of Class_Termin)(P, "Termin")
                Return Ersetzen(Daten.Termine, T, Function(x) x.id = T.id)
            Case "AppointmentDelete"
                Dim T As Class_Termin = Objekt(Of Class_Termin)(P, "Termin")
                Return Entfernen(Daten.Termine, Function(x) x.id = T.id)
            Case "AppointmentDeleteCompleteDay"
                Dim KalID As Integer = Zahl(P, "MandantID"), RessID As Integer = Zahl(P, "RessourceID")
                ' The program sends the day as CStr(Date) of a German calendar.
                Dim Tag As Date = Date.Parse(Wert(P, "DatumUhr"), Globalization.CultureInfo.GetCultureInfo("de-DE")).Date
                Entfernen(Daten.Termine, Function(x) x.WebKalID = KalID AndAlso x.RessourceID = RessID AndAlso x.DateBegin.Date = Tag)
                Return True
            Case "Appointment_GetAll_ByRess"
                Dim KalID As Integer = Zahl(P, "MandantID"), RessID As Integer = Zahl(P, "RessourceID")
                Return Daten.Termine.FindAll(Function(x) x.WebKalID = KalID AndAlso x.RessourceID = RessID).ToArray()
            Case "AppointmentDelete_GetAll"
                Dim KalID As Integer = Zahl(P, "WKID"), RessID As Integer = Zahl(P, "RID")
                Return Daten.GeloeschteTermine.FindAll(Function(g) g.WKID = KalID AndAlso g.RID = RessID).ConvertAll(Function(g) g.TID).ToArray()
            Case "AppointmentDelete_Del"
                Dim KalID As Integer = Zahl(P, "WKID"), RessID As Integer = Zahl(P, "RID"), ID As Integer = Zahl(P, "TID")
                Return Entfernen(Daten.GeloeschteTermine, Function(g) g.WKID = KalID AndAlso g.RID = RessID AndAlso g.TID = ID)
            Case "ReminderDeleteByAppointmentID"
                Dim ID As Integer = Zahl(P, "AppointmentID")
                Entfernen(Daten.Erinnerungen, Function(e) e = ID)
                Return True

            ' Logo, documents and information files of a calendar or resource
            Case "FileToServer"
                Return DateiAblegen(P, "Logo")
            Case "DocFileToServer"
                Return DateiAblegen(P, "Dok")
            Case "InfoFileToServer"
                Return DateiAblegen(P, "Info")
            Case "DocFileDelete"
                Return DateiLoeschen(P, "Dok")
            Case "InfoFileDelete"
                Return DateiLoeschen(P, "Info")
            Case "DocFileList"
                Return DateiListe(P, "Dok")
            Case "InfoFileList"
                Return DateiListe(P, "Info")

            Case "TextEmailAnmeldung", "TextEmailAnmeldung_PH", "TextEmailTerminvereinbarung", "TextEmailTerminvereinbarung_PH",
                 "TextEmailBenutzeranmeldung", "TextEmailBenutzeranmeldung_PH", "TextEmailErinnerung", "TextEmailErinnerung_PH",
                 "TextSMSErinnerung", "TextSMSErinnerung_PH", "TextWebForm_VielenDank", "TextWebForm_VielenDank_PH",
                 "TextWebForm_WichtigeDokumente", "TextWebForm_WichtigeDokumente_PH", "TextWebForm_Footer", "TextWebForm_Footer_PH",
                 "TextWebForm_RegistrierenErlaubt", "TextWebForm_RegistrierenErlaubt_PH", "TextWebForm_RegistrierenVerboten", "TextWebForm_RegistrierenVerboten_PH"
                Dim T As TextEintrag = Daten.Texte.Find(Function(x) x.Name = Methode)
                Return If(T?.Wert, "")
        End Select
        Throw New ArgumentException("Unbekannte Methode " & Methode)
    End Function

    Private Function Ersetzen(Of T)(ByVal Liste As List(Of T), ByVal Neu As T, ByVal Passt As Predicate(Of T)) As Boolean
        Dim i As Integer = Liste.FindIndex(Passt)
        If i < 0 Then Return False
        Liste(i) = Neu
        Speichern()
        Return True
    End Function

    Private Function Entfernen(Of T)(ByVal Liste As List(Of T), ByVal Passt As Predicate(Of T)) As Boolean
        If Liste.RemoveAll(Passt) = 0 Then Return False
        Speichern()
        Return True
    End Function

    Private Function DateiPfad(ByVal P As XmlElement, ByVal Art As String) As String
        Dim Ordner As String = Path.Combine(DatenOrdner, "Dateien", Zahl(P, "Mandant").ToString, Zahl(P, "Ressource").ToString, Art)
        Directory.CreateDirectory(Ordner)
        Return Path.Combine(Ordner, Path.GetFileName(Wert(P, "DocName")))
    End Function

    ''' <summary>Stores the file and returns its address.</summary>
    Private Function DateiAblegen(ByVal P As XmlElement, ByVal Art As String) As String
        Dim Datei As String = DateiPfad(P, Art)
        File.WriteAllBytes(Datei, Convert.FromBase64String(Wert(P, "DocBinaryArray")))
        Return New Uri(Datei).AbsoluteUri
    End Function

    Private Function DateiLoeschen(ByVal P As XmlElement, ByVal Art As String) As Boolean
        Dim Datei As String = DateiPfad(P, Art)
        If Not File.Exists(Datei) Then Return False
        File.Delete(Datei)
        Return True
    End Function

    ''' <summary>File names joined by ";", as the program splits them.</summary>
    Private Function DateiListe(ByVal P As XmlElement, ByVal Art As String) As String
        Dim Ordner As String = Path.Combine(DatenOrdner, "Dateien", Zahl(P, "Mandant").ToString, Zahl(P, "Ressource").ToString, Art)
        If Not Directory.Exists(Ordner) Then Return ""
        Dim Namen As String() = Array.ConvertAll(Directory.GetFiles(Ordner), Function(f) Path.GetFileName(f))
        Array.Sort(Namen)
        Return String.Join(";", Namen)
    End Function

    Private Function Wert(ByVal P As XmlElement, ByVal Name As String) As String
        Dim E As XmlElement = P(Name, DienstNS)
        Return If(E Is Nothing, Nothing, E.InnerText)
    End Function

    Private Function Zahl(ByVal P As XmlElement, ByVal Name As String) As Integer
        Return XmlConvert.ToInt32(Wert(P, Name))
    End Function

    Private Function Objekt(Of T)(ByVal P As XmlElement, ByVal Name As String) As T
        Dim E As XmlElement = P(Name, DienstNS)
        If E Is Nothing Then Return Nothing
        Return CType(Serialisierer(GetType(T), Name).Deserialize(New XmlNodeReader(E)), T)
    End Function

    ''' <summary>Serializer for a record or array under the element name the client gives it.</summary>
    Private Function Serialisierer(ByVal Typ As Type, ByVal Name As String) As XmlSerializer
        Dim Schluessel As String = Typ.FullName & "|" & Name
        If Not Serializer.ContainsKey(Schluessel) Then
            Serializer(Schluessel) = New XmlSerializer(Typ, New XmlRootAttribute(Name) With {.Namespace = DienstNS})
        End If
        Return Serializer(Schluessel)
    End Function

    Private Function Umschlag(ByVal Methode As String, ByVal Ergebnis As Object, ByVal Aus As List(Of KeyValuePair(Of String, Object))) As Byte()
        Dim ms As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNS)
            w.WriteStartElement("soap", "Body", SoapNS)
            w.WriteStartElement(Methode & "Response", DienstNS)
            Schreiben(w, Methode & "Result", Ergebnis)
            For Each a As KeyValuePair(Of String, Object) In Aus
                Schreiben(w, a.Key, a.Value)
            Next
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function

    Private Sub Schreiben(ByVal w As XmlWriter, ByVal Name As String, ByVal Wert As Object)
        If Wert Is Nothing Then Return
        If TypeOf Wert Is String Then
            w.WriteElementString(Name, DienstNS, CStr(Wert))
        ElseIf TypeOf Wert Is Boolean Then
            w.WriteElementString(Name, DienstNS, XmlConvert.ToString(CBool(Wert)))
        ElseIf TypeOf Wert Is Integer Then
            w.WriteElementString(Name, DienstNS, XmlConvert.ToString(CInt(Wert)))
        ElseIf TypeOf Wert Is Byte() Then
            Dim b As Byte() = CType(Wert, Byte())
            w.WriteStartElement(Name, DienstNS)
            w.WriteBase64(b, 0, b.Length)
            w.WriteEndElement()
        Else
            Dim Leer As New XmlSerializerNamespaces
            Leer.Add("", DienstNS)
            Serialisierer(Wert.GetType, Name).Serialize(w, Wert, Leer)
        End If
    End Sub

    Private Function Fehler(ByVal Text As String) As Byte()
        Dim ms As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNS)
            w.WriteStartElement("soap", "Body", SoapNS)
            w.WriteStartElement("soap", "Fault", SoapNS)
            w.WriteElementString("faultcode", "soap:Server")
            w.WriteElementString("faultstring", Text)
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function

End Module
