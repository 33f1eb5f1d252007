''' <summary>
''' Patient record with name parts, sex, birth date, address, patient number and phone behind
''' get/set pairs, plus public fields for the online account and contact. The getters for title,
''' salutation, name suffix and last name turn Nothing into "", while the other getters return what
''' was stored. getTermintext builds a multi-line appointment text from these values and uses
''' istLeer to skip patients without a full name.
''' </summary>
Public Class ClassPPPatient
    Private myTitel As String
    Private myAnrede As String
    Private myVorname As String
    Private myNamenszusatz As String
    Private myNachname As String

    ''' <summary>
    ''' The values start at 1, so a new patient's field holds 0, which is no member, until
    ''' setGeschlecht is called.
    ''' </summary>
    Public Enum Geschlecht
        maennlich = 1
        weiblich = 2
        unbekannt = 3
    End Enum
    Private myGeschlecht As Geschlecht
    Private myGeburtsdatum As Date
    Private myStrasse As String
    Private myHausnummer As String
    Private myPlz As String
    Private myOrt As String
    Private myPatientenNummer As String
    Private myTel As String
    Private PatIdAIS As Integer
    ' -1 until the online sync has uploaded the patient as a web user (Form_WebApp.OnlineSync).
    Public OnlineID As Integer = -1
    Public Online As Boolean
    Public OnlineTransfer As Boolean
    Public Email As String
    Public BDat

    Private myPrivat As String
    Public Function setPrivat(value As String)
        Me.myPrivat = value
    End Function

    Public Function getPrivat() As String
        Return Me.myPrivat
    End Function

    ''' <summary>
    ''' Both checks end in "", so Nothing becomes "" and callers can concatenate without a null
    ''' test.
    ''' </summary>
    Public Function getAnrede() As String
        If Me.myAnrede Is Nothing Then
            Return ""
        End If
        If Me.myAnrede = "" Then
            Return ""
        End If
        Return Me.myAnrede
    End Function

    Public Sub setAnrede(ByVal neuerWert As String)
        Me.myAnrede = neuerWert
    End Sub

    Public Function getTitel() As String
        If Me.myTitel Is Nothing Then
            Return ""
        End If
        If Me.myTitel = "" Then
            Return ""
        End If
        Return Me.myTitel
    End Function

    Public Sub setTitel(ByVal neuerWert As String)
        Me.myTitel = neuerWert
    End Sub


    ''' <summary>
    ''' Unlike the name getters around it, this returns Nothing unchanged when no first name was
    ''' set.
    ''' </summary>
    Public Function getVorname() As String
        Return Me.myVorname
    End Function

    Public Sub setVorname(ByVal neuerWert As String)
        Me.myVorname = neuerWert
    End Sub

    Public Function getNamenszusatz() As String
        If Me.myNamenszusatz Is Nothing Then
            Return ""
        End If
        If Me.myNamenszusatz = "" Then
            Return ""
        End If
        Return Me.myNamenszusatz
    End Function

    Public Sub setNamenszusatz(ByVal neuerWert As String)
        Me.myNamenszusatz = neuerWert
    End Sub

    Public Function getNachname() As String
        If Me.myNachname Is Nothing Then
            Return ""
        End If
        If Me.myNachname = "" Then
            Return ""
        End If
        Return Me.myNachname
    End Function

    Public Sub setNachname(ByVal neuerWert As String)
        Me.myNachname = neuerWert
    End Sub

    Public Function getGeschlecht() As Geschlecht
        Return Me.myGeschlecht
    End Function
    Public Function getTel() As String
        Return Me.myTel
    End Function
    Public Sub setTel(ByVal neuerWert As String)
        Me.myTel = neuerWert
    End Sub

    Public Sub setGeschlecht(ByVal neuerWert As Geschlecht)
        Me.myGeschlecht = neuerWert
    End Sub

    Public Function getGeburtsdatum() As Date
        Return Me.myGeburtsdatum
    End Function

    Public Sub setGeburtsdatum(ByVal neuerWert As Date)
        Me.myGeburtsdatum = neuerWert
    End Sub

    Public Function getStrasse() As String
        Return Me.myStrasse
    End Function

    Public Sub setStrasse(ByVal neuerWert As String)
        Me.myStrasse = neuerWert
    End Sub

    Public Function getHausnummer() As String
        Return Me.myHausnummer
    End Function

    Public Sub setHausnummer(ByVal neuerWert As String)
        Me.myHausnummer = neuerWert
    End Sub

    Public Function getPlz() As String
        Return Me.myPlz
    End Function

    Public Sub setPlz(ByVal neuerWert As String)
        Me.myPlz = neuerWert
    End Sub

    Public Function getOrt() As String
        Return Me.myOrt
    End Function

    Public Sub setOrt(ByVal neuerWert As String)
        Me.myOrt = neuerWert
    End Sub

    Public Function getPatientennummer() As String
        Return Me.myPatientenNummer
    End Function

    Public Sub setPatientennummer(ByVal neuerWert As String)
        Me.myPatientenNummer = neuerWert
    End Sub

    ''' <summary>
    ''' The patient counts as empty unless both first and last name are set. And evaluates both
    ''' calls, and a Nothing first name compares equal to "", so it counts as missing. Example: a
    ''' first name with last name "" gives True.
    ''' </summary>
    Public Function istLeer() As Boolean
        If getVorname() <> "" And getNachname() <> "" Then Return False
        Return True
    End Function
    Public Function getTermintext() As String
        ' Default text puts the last name first and includes the birth date and patient number,
        ' with the number not in brackets.
        Return getTermintext(False, True, True, False)
    End Function

    Public Function getTermintext(ByVal VornameZuerst As Boolean, ByVal mitGeb As Boolean, ByVal mitPatNr As Boolean, ByVal ruecksprungfaehig As Boolean)
        Dim termintext As String = ""
        ' The brackets wrap the patient number, so asking for them switches the number on.
        If ruecksprungfaehig = True Then mitPatNr = True
        ' An empty patient yields "" whatever the flags are.
        If Not Me.istLeer() Then
            If VornameZuerst = True Then
                termintext = Me.getVorname() + " " + Me.getNachname() + vbNewLine
            Else
                termintext = Me.getNachname() & ", " & Me.getVorname() + vbNewLine
            End If
            ' Trim drops the leading space when there is no title, and also the name line's own
            ' newline. So "Nachname, Vorname" plus vbNewLine becomes "Nachname, Vorname", and the
            ' birth date follows on the same line.
            termintext = (Me.getTitel() + " " + termintext).Trim
            ' CStr formats the date in the current culture; an unset birth date prints Date's
            ' default value.
            If mitGeb = True Then termintext += " geb.: " + CStr(Me.getGeburtsdatum) + " "
            If mitPatNr Then
                termintext += "Pat.Nr.:"
                ' With brackets this part reads "Pat.Nr.:[number]", without them "Pat.Nr.:
                ' number".
                If ruecksprungfaehig Then
                    termintext += "["
                Else
                    termintext += " "
                End If
                termintext += Me.getPatientennummer()
                If ruecksprungfaehig Then
                    termintext += "]"
                End If
            End If
            ' One closing newline is added only when something followed the name; otherwise the
            ' result ends without one because of the Trim above.
            If mitGeb Or mitPatNr Then termintext += vbNewLine
        End If
        Return termintext
    End Function
End Class
