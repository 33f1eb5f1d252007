Public Class SELREZO
    Private flagANSI As Boolean = False
    Private myHashtable As New Hashtable
    Public Const Datumsformat As String = "ddMMyyyy"
    Public Enum GDT_Satzarten
        UntersuchungUebermitteln = 6310
        UntersuchungAnfordern = 6302
        StammdatenUebermitteln = 6301
        StammdatenAnfordern = 6300
    End Enum
    Public Enum GDT_Zeichensatz
        Bit7 = 1
        IBMStandard = 2
        ISO8859_1 = 3
    End Enum
    Public Enum GDT_Versichertenart
        Mitglied = 1
        Familienversicherter = 3
        Rentner = 5
    End Enum
    Public Enum GDT_Geschlecht
        weiblich = 1
        maennlich = 2
    End Enum
    Public Enum GDT_Konstanten
        PatientenNummer = 3000
        PatientenNamenszusatz = 3100
        PatientenName = 3101
        PatientenVorname = 3102
        PatientenGebDat = 3103
        PatientenTitel = 3104
        PatientenVersichertennummer = 3105
        PatientenPlzWohnort = 3106
        PatientenStrasseHausNr = 3107
        PatientenVersichertenart = 3108
        PatientenGeschlecht = 3110
        PatientenGroesse = 3622
        PatientenGewicht = 3623
        PatientenSprache = 3628
        Satzart = 8000
        Dateilaenge = 8100
        Zeichensatz = 9206
        Untersuchungsdaten = 6310
        Untersuchungsdaten_IXXconcept_Art = 6330
        Untersuchungsdaten_IXXconcept_Text = 6331
        Untersuchungsdaten_IXXconcept_Art2 = 8402
        EmpfaengerID = 8315
        SenderID = 8316
        Version = 9218
        BehandlungsDatum = 6200
        BehandlungsText = 6228
        TestID = 8410
    End Enum


    Private Function getLengthAsString(ByVal inhalt As String, ByRef gesamt As Long) As String
        Dim groesse As Integer = inhalt.Length + 5
        gesamt = gesamt + groesse
        If groesse < 10 Then Return "00" & Trim(Str(groesse))
        If groesse < 100 Then Return "0" & Trim(Str(groesse))
        Return groesse
    End Function

    Private Function getNumberAsString(ByVal zahl As Long, ByVal anzahlStellen As Long) As String
        Dim tmp As String = Trim(Str(zahl))

        Dim i As Long
        For i = Len(tmp) + 1 To anzahlStellen
            tmp = "0" & tmp
        Next i
        Return tmp
    End Function

    Public Function getValue(ByVal myKey As Integer) As String
        If myHashtable.ContainsKey(myKey) Then
            Return myHashtable(myKey)
        Else
            Return Nothing
        End If
    End Function

    Public Sub setValue(ByVal myKey As Integer, ByVal myValue As String)
        myHashtable(myKey) = myValue
    End Sub

    Public Sub RemoveValue(ByVal myKey As Integer)
        myHashtable.Remove(myKey)
    End Sub

    Private Function convertToTM(ByVal inhalt As String) As String
        Dim myString As String
        myString = Replace(inhalt, Chr(223), Chr(225))
        myString = Replace(myString, Chr(246), Chr(148))
        myString = Replace(myString, Chr(214), Chr(153))
        myString = Replace(myString, Chr(252), Chr(129))
        myString = Replace(myString, Chr(220), Chr(154))
        myString = Replace(myString, Chr(228), Chr(132))
        myString = Replace(myString, Chr(196), Chr(142))
        Return myString
    End Function

    Private Function convertFromTM(ByVal inhalt As String) As String
        Dim myString As String
        myString = Replace(inhalt, Chr(225), Chr(223))
        myString = Replace(myString, Chr(148), Chr(246))
        myString = Replace(myString, Chr(153), Chr(214))
        myString = Replace(myString, Chr(129), Chr(252))
        myString = Replace(myString, Chr(154), Chr(220))
        myString = Replace(myString, Chr(132), Chr(228))
        myString = Replace(myString, Chr(142), Chr(196))

        Return myString
    End Function

    Public Sub read(ByVal fileName As String)
        Dim i As Integer
        Dim s As IO.FileStream
        Dim found As Boolean = True
        Dim header(2) As Integer
        header(0) = 239
        header(1) = 187
        header(2) = 191
        s = IO.File.OpenRead(fileName)

        For i = 0 To 2
            If s.ReadByte() <> header(i) Then
                found = False
                Exit For
            End If
        Next i
        s.Close()

        If found Then
            readUTF8(fileName)
            flagANSI = False
        Else
            readANSI(fileName)
            flagANSI = True
        End If

    End Sub

    Private Sub readUTF8(ByVal fileName As String)
        Dim id As String
        Dim value As String
        Dim s As IO.StreamReader
        Dim lineText As String

        s = New IO.StreamReader(fileName)
        Try
        lineText = s.ReadLine
        While Not lineText Is Nothing
            If lineText.Trim.Length > 0 Then
                lineText = convertFromTM(lineText)
                id = Mid(lineText, 4, 4)
                value = Mid(lineText, 8)
                setValue(id, value)
            End If
            lineText = s.ReadLine
        End While
        Finally
        If Not s Is Nothing Then
            s.Close()
        End If
        End Try
    End Sub

    Private Sub readANSI(ByVal fileName As String)
        Dim id As String
        Dim value As String
        Dim s As IO.FileStream
        s = IO.File.OpenRead(fileName)

        Dim zeilenText As String = ""
        Dim mychar As Integer
        Try
        mychar = s.ReadByte
        While mychar <> -1
            If Chr(mychar) = vbLf Then
                'Do nothing here
            ElseIf Chr(mychar) = vbCr Then
                If zeilenText.Trim.Length > 0 Then
                    zeilenText = convertFromTM(zeilenText)
                    id = Mid(zeilenText, 4, 4)
                    value = Mid(zeilenText, 8)
                    setValue(id, value)
                    zeilenText = ""
                End If
            Else
                zeilenText &= Chr(mychar)
            End If
            mychar = s.ReadByte
        End While
        Finally
        If Not s Is Nothing Then
            s.Close()
        End If
        End Try

    End Sub

    Public Sub write(ByVal fileName As String, Optional ByVal append As Boolean = True)
        Dim a As New ArrayList
        Dim inhalt As String
        Dim totalLaenge As Long = 0
        Dim i As Integer
        Dim key As Object
        Dim s As System.IO.StreamWriter
        Dim f As System.IO.FileStream

        inhalt = GDT_Konstanten.Satzart & getValue(GDT_Konstanten.Satzart)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        a.Add("Platzhalter")
        inhalt = GDT_Konstanten.EmpfaengerID & getValue(GDT_Konstanten.EmpfaengerID)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.SenderID & getValue(GDT_Konstanten.SenderID)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.Version & "02.10"
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        For Each key In myHashtable.Keys
            If key = GDT_Konstanten.EmpfaengerID Or key = GDT_Konstanten.SenderID Or key = GDT_Konstanten.Version Or key = GDT_Konstanten.Satzart Or key = GDT_Konstanten.Dateilaenge Then
                'Do nothing
            Else
                inhalt = key.ToString & getValue(key)
                a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
            End If
        Next

        totalLaenge = totalLaenge + 14
        a(1) = "014" & GDT_Konstanten.Dateilaenge & getNumberAsString(totalLaenge, 5)

        If flagANSI Then
            'wenn Ansi
            If append Then
                f = IO.File.Open(fileName, IO.FileMode.Append)
            Else
                f = IO.File.OpenWrite(fileName)
            End If

            For i = 0 To a.Count - 1
                For j As Integer = 0 To a(i).Length - 1
                    f.WriteByte(Asc(a(i).Chars(j)))
                Next
                f.WriteByte(13) 'Carriage Return -> Beginn neue Zeile
                f.WriteByte(10) 'Zeilen-Vorschub -> Ende der Zeile
            Next
            f.Close()
        Else
            'wenn Text ohne AnsiZeichen
            If append Then
                s = IO.File.AppendText(fileName)
            Else
                s = IO.File.CreateText(fileName)
            End If
            ' GDT lines end in CR LF on every system, as in the ANSI branch.
            s.NewLine = vbCrLf


            For i = 0 To a.Count - 1
                s.WriteLine(a(i))
            Next
            s.Close()
        End If

    End Sub

    Public Sub writeSatz(ByVal fileName As String, Optional ByVal append As Boolean = True)
        Dim a As New ArrayList
        Dim inhalt As String
        Dim totalLaenge As Long = 0
        Dim i As Integer
        Dim s As System.IO.StreamWriter
        Dim f As System.IO.FileStream

        inhalt = GDT_Konstanten.Satzart & getValue(GDT_Konstanten.Satzart)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        a.Add("Platzhalter für die Satzlänge")
        inhalt = GDT_Konstanten.EmpfaengerID & getValue(GDT_Konstanten.EmpfaengerID)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.SenderID & getValue(GDT_Konstanten.SenderID)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.Version & "02.10"
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)

        'Patientendaten
        inhalt = GDT_Konstanten.PatientenNummer & getValue(GDT_Konstanten.PatientenNummer)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.PatientenName & getValue(GDT_Konstanten.PatientenName)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.PatientenVorname & getValue(GDT_Konstanten.PatientenVorname)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.PatientenGebDat & getValue(GDT_Konstanten.PatientenGebDat)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.BehandlungsDatum & getValue(GDT_Konstanten.BehandlungsDatum)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.BehandlungsText & getValue(GDT_Konstanten.BehandlungsText)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.TestID & getValue(GDT_Konstanten.TestID)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.Untersuchungsdaten_IXXconcept_Art2 & getValue(GDT_Konstanten.Untersuchungsdaten_IXXconcept_Art2)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.Untersuchungsdaten_IXXconcept_Art & getValue(GDT_Konstanten.Untersuchungsdaten_IXXconcept_Art)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)
        inhalt = GDT_Konstanten.Untersuchungsdaten_IXXconcept_Text & getValue(GDT_Konstanten.Untersuchungsdaten_IXXconcept_Text)
        a.Add(getLengthAsString(inhalt, totalLaenge) & inhalt)

        totalLaenge = totalLaenge + 14
        a(1) = "014" & GDT_Konstanten.Dateilaenge & getNumberAsString(totalLaenge, 5)

        If flagANSI Then
            'wenn Ansi
            If append Then
                f = IO.File.Open(fileName, IO.FileMode.Append)
            Else
                f = IO.File.Create(fileName)
            End If

            For i = 0 To a.Count - 1
                For j As Integer = 0 To a(i).Length - 1
                    f.WriteByte(Asc(a(i).Chars(j)))
                Next
                f.WriteByte(13) 'Carriage Return -> Beginn neue Zeile
                f.WriteByte(10) 'Zeilen-Vorschub -> Ende der Zeile
            Next
            f.Close()
        Else
            'wenn Text ohne AnsiZeichen
            If append Then
                s = IO.File.AppendText(fileName)
            Else
                s = IO.File.CreateText(fileName)
            End If
            ' GDT lines end in CR LF on every system, as in the ANSI branch.
            s.NewLine = vbCrLf


            For i = 0 To a.Count - 1
                s.WriteLine(a(i))
            Next
            s.Close()
        End If
    End Sub


    Public Function getAll() As String()
        Dim i As Integer
        Dim key As Object
        Dim returnArray As String() = Nothing

        ReDim returnArray(myHashtable.Count - 1)
        i = 0
        For Each key In myHashtable.Keys
            returnArray(i) = key.ToString & ": " & getValue(key)
            i = i + 1
        Next

        Return returnArray
    End Function
End Class
