' Stand-in for TurboMed's patient and chart (Karteikarte) objects. DalraRo.Patient and
' DalraRo.Karteikarte are far larger than what is read here, and Visual Basic cannot declare
' IPatient.Verordnungen (an optional parameter before a required one), so both objects are
' transparent proxies: the members that are read answer from the patient file, every other member
' throws NotImplementedException.
Friend Class TMPatient
    Inherits RealProxy

    Private ReadOnly werte As Dictionary(Of String, String)
    Private ReadOnly datei As String

    ' Keys of the patient file, one "Schluessel=Wert" per line: Nummer, Titel, Vorname,
    ' Namenszusatz, Nachname, Geschlecht (m/w), Geburtsdatum, Strasse, Hausnummer, Postleitzahl, Ort.
    Friend Shared Function Laden(ByVal datei As String) As DalraRo.Patient
        If Not File.Exists(datei) Then Return Nothing
        Dim werte As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each zeile In File.ReadAllLines(datei)
            Dim trenner = zeile.IndexOf("="c)
            If trenner > 0 Then werte(zeile.Substring(0, trenner).Trim()) = zeile.Substring(trenner + 1).Trim()
        Next
        Return CType(New TMPatient(werte, datei).GetTransparentProxy(), DalraRo.Patient)
    End Function

    Private Sub New(ByVal werte As Dictionary(Of String, String), ByVal datei As String)
        MyBase.New(GetType(DalraRo.Patient))
        Me.werte = werte
        Me.datei = datei
    End Sub

    Private Function Wert(ByVal schluessel As String) As String
        Dim ergebnis As String = Nothing
        werte.TryGetValue(schluessel, ergebnis)
        Return ergebnis
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim aufruf = CType(msg, IMethodCallMessage)
        Dim ergebnis As Object
        Select Case aufruf.MethodName
            Case "get_Nummer"
                ergebnis = Wert("Nummer")
            Case "get_Namensdaten"
                ergebnis = New Namensdaten With {.titel = Wert("Titel"), .Vorname = Wert("Vorname"), .Namenszusatz = Wert("Namenszusatz"), .Nachname = Wert("Nachname")}
            Case "get_Geburtsdaten"
                Dim geburtsdaten As New Geburtsdaten With {.Geschlecht = Wert("Geschlecht")}
                If Not String.IsNullOrEmpty(Wert("Geburtsdatum")) Then geburtsdaten.Datum = Date.Parse(Wert("Geburtsdatum"), Globalization.CultureInfo.GetCultureInfo("de-DE"))
                ergebnis = geburtsdaten
            Case "get_Adressdaten"
                ergebnis = New Adressdaten With {.ErsterWohnsitz = New Wohnsitz With {.Strasse = Wert("Strasse"), .Hausnummer = Wert("Hausnummer"), .Postleitzahl = Wert("Postleitzahl"), .Ort = Wert("Ort")}}
            Case "get_Karteikarte"
                ergebnis = New TMKarteikarte(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(datei)), "Karteikarte.txt")).GetTransparentProxy()
            Case Else
                Return New ReturnMessage(New NotImplementedException(aufruf.MethodName), aufruf)
        End Select
        Return New ReturnMessage(ergebnis, Nothing, 0, aufruf.LogicalCallContext, aufruf)
    End Function

End Class

' The chart appends each new text entry as a line "Zeitpunkt<Tab>ID<Tab>Text" to Karteikarte.txt
' next to the patient file.
Friend Class TMKarteikarte
    Inherits RealProxy

    Private ReadOnly datei As String

    Friend Sub New(ByVal datei As String)
        MyBase.New(GetType(DalraRo.Karteikarte))
        Me.datei = datei
    End Sub

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim aufruf = CType(msg, IMethodCallMessage)
        If aufruf.MethodName <> "NeuerTextEintrag" Then Return New ReturnMessage(New NotImplementedException(aufruf.MethodName), aufruf)
        File.AppendAllText(datei, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & CStr(aufruf.GetArg(0)) & vbTab & CStr(aufruf.GetArg(1)) & Environment.NewLine)
        Return New ReturnMessage(Nothing, Nothing, 0, aufruf.LogicalCallContext, aufruf)
    End Function

End Class

Public Class Namensdaten
    Public titel, Vorname, Namenszusatz, Nachname As String
End Class

Public Class Geburtsdaten
    Public Geschlecht As String
    Public Datum As Date
End Class

Public Class Adressdaten
    Public ErsterWohnsitz As Wohnsitz
End Class

Public Class Wohnsitz
    Public Strasse, Hausnummer, Postleitzahl, Ort As String
End Class
