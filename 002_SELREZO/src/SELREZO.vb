' Holds the fields of one record as integer field IDs mapped to string values, and reads and
' writes them as text lines made of a three-digit line length, a four-digit field ID and the
' value. read checks the first three bytes to choose between a UTF-8 path and a byte-wise path,
' and both paths split each line into ID and value and store it through setValue. write and
' writeSatz take values back out through getValue, size every line with getLengthAsString, and
' fill in a file-length line last, once the running total is known. The constructor must run first
' because every member uses the shared Hashtable.
Imports System.IO

Public Class SELREZO

    'ArrayList oder Hashtable für Elemente
    Dim myHashtable As Hashtable

    ''' <summary>
    ''' Returns the length prefix for a line and adds that length to the running total gesamt: 3
    ''' digits for the prefix itself plus 2 for the line break, so "80006310" (8 chars) gives 13 and
    ''' returns "013". Values from 100 up are returned without padding.
    ''' </summary>
    Private Function getLengthAsString(ByVal inhalt As String, ByRef gesamt As Long) As String
        Dim a As Integer
        a = inhalt.Length + 5
        gesamt = gesamt + a
        If a < 10 Then
            Return "00" & Trim(Str(a))
        ElseIf a < 100 Then
            Return "0" & Trim(Str(a))
        Else
            Return CType(a, String)
        End If
    End Function

    ''' <summary>
    ''' Left-pads a number with zeros to anzahlStellen digits, and Trim strips the space Str puts
    ''' before positive numbers. 245 with 5 places gives "00245", and a number that is already as
    ''' long or longer comes back unchanged.
    ''' </summary>
    Private Function getNumberAsString(ByVal zahl As Long, ByVal anzahlStellen As Long) As String
        Dim z As Long
        Dim get1 As String
        get1 = Trim(Str(zahl))
        For z = Len(get1) + 1 To anzahlStellen
            get1 = "0" & get1
        Next
        Return get1
    End Function

    ''' <summary>
    ''' Returns Nothing for an absent key, and a caller that concatenates the result then gets just
    ''' the field ID, because Nothing joins as an empty string.
    ''' </summary>
    Public Function getValue(ByVal myKey As Integer) As String
        'Wert vorhanden?
        If myHashtable.ContainsKey(myKey) Then
            Return CType(myHashtable.Item(myKey), String)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Adds or overwrites, so if a field ID repeats in the input only its last value is kept.
    ''' </summary>
    Public Sub setValue(ByVal myKey As Integer, ByVal myValue As String)
        myHashtable.Item(myKey) = myValue
    End Sub

    ''' <summary>
    ''' Removing an absent key leaves the table unchanged.
    ''' </summary>
    Public Sub RemoveValue(ByVal myKey As Integer)
        myHashtable.Remove(myKey)
    End Sub

    ''' <summary>
    ''' Replaces seven characters with seven others, one pair at a time, and convertFromTM applies
    ''' the same pairs in reverse. The two sets share no character, so the order of the replacements
    ''' does not change the result.
    ''' </summary>
    Private Function convert(ByVal inhalt As String) As String
        Dim get1 As String
        get1 = Replace(inhalt, Chr(223), Chr(225))
        get1 = Replace(get1, Chr(246), Chr(148))
        get1 = Replace(get1, Chr(214), Chr(153))
        get1 = Replace(get1, Chr(252), Chr(129))
        get1 = Replace(get1, Chr(220), Chr(154))
        get1 = Replace(get1, Chr(228), Chr(132))
        get1 = Replace(get1, Chr(196), Chr(142))
        Return get1
    End Function

    ''' <summary>
    ''' Inverse of convert, applied by readUTF8 to every non-blank line before it is split.
    ''' </summary>
    Private Function convertFromTM(ByVal inhalt As String) As String
        Dim get1 As String
        get1 = Replace(inhalt, Chr(225), Chr(223))
        get1 = Replace(get1, Chr(148), Chr(246))
        get1 = Replace(get1, Chr(153), Chr(214))
        get1 = Replace(get1, Chr(129), Chr(252))
        get1 = Replace(get1, Chr(154), Chr(220))
        get1 = Replace(get1, Chr(132), Chr(228))
        get1 = Replace(get1, Chr(142), Chr(196))
        Return get1
    End Function

    ''' <summary>
    ''' Compares the first three bytes with the UTF-8 byte order mark. Any mismatch, including end
    ''' of file where ReadByte gives -1, sends the file to readANSI. The test stream is closed
    ''' before the chosen reader opens the file again.
    ''' </summary>
    Public Sub read(ByVal fileName As String)
        Dim x As Integer
        Dim r As FileStream
        Dim bom As Boolean
        Dim BOMarray() As Integer

        BOMarray = New Integer(2) {239, 187, 191}
        bom = True

        r = File.OpenRead(fileName)
        For x = 0 To 2
            If r.ReadByte() <> BOMarray(x) Then
                bom = False
                Exit For
            End If
        Next
        r.Close()
        If bom = True Then
            readUTF8(fileName)
        Else
            readANSI(fileName)
        End If
    End Sub

    ''' <summary>
    ''' Reads line by line and skips blank lines. Mid is 1-based, so characters 4-7 are the field
    ''' ID, the rest is the value, and the leading length digits are not checked. For "01380006310"
    ''' the key is 8000 and the value "6310". A non-numeric ID makes CType throw, and the Finally
    ''' block still closes the reader.
    ''' </summary>
    Private Sub readUTF8(ByVal fileName As String)
        Dim fr As StreamReader
        Dim inh As String
        Dim key As String
        Dim value As String

        fr = New StreamReader(fileName)
        Try

        inh = fr.ReadLine
        Do While Not inh Is Nothing
            If inh.Trim.Length > 0 Then
                inh = convertFromTM(inh)
                key = Mid(inh, 4, 4)
                value = Mid(inh, 8)
                setValue(CType(key, Integer), value)
            End If
            inh = fr.ReadLine
        Loop
        Finally
        If Not fr Is Nothing Then
            fr.Close()
        End If
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the file byte by byte with Chr: LF is dropped, CR ends a line, and every other byte
    ''' is appended to bisher. Unlike readUTF8, this path applies no convertFromTM step.
    ''' </summary>
    Private Sub readANSI(ByVal fileName As String)
        Dim fr As FileStream
        Dim inh As Integer
        Dim aktzeichen As String
        Dim bisher As String
        Dim key As String
        Dim value As String
        fr = File.OpenRead(fileName)
        Try
        inh = fr.ReadByte
        Do Until inh = -1
            aktzeichen = Chr(inh)
            Select Case aktzeichen
                Case Chr(10) 'Zeilenende
                Case Chr(13) 'neue Zeile einlesen
                    ' bisher starts as Nothing and Trim turns that into an empty string, so a CR
                    ' at the very start of the file is skipped.
                    If Trim(bisher) <> "" Then
                    key = Mid(bisher, 4, 4)
                    value = Mid(bisher, 8)
                    setValue(CType(key, Integer), value)
                    End If
                    bisher = ""
                Case Else
                    bisher = bisher & Chr(inh)
            End Select
            inh = fr.ReadByte
        Loop
        'letzte Zeile nicht vergessen!
        If Len(bisher) >= 7 AndAlso IsNumeric(Mid(bisher, 4, 4)) Then
            ' A last line without a trailing CR is kept only when it has at least 7 characters and
            ' a numeric ID, so a short tail is dropped and does not throw.
            key = Mid(bisher, 4, 4)
            value = Mid(bisher, 8)
            setValue(CType(key, Integer), value)
        End If
        Finally
        If Not fr Is Nothing Then
            fr.Close()
        End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the header lines first in a fixed order with index 1 as a placeholder, then every
    ''' other stored field. The placeholder is replaced once gesamt covers all the other lines.
    ''' append defaults to True, so a second call adds another record to the same file.
    ''' </summary>
    Public Sub write(ByVal fileName As String, Optional ByVal append As Boolean = True)
        Dim gesamt As Long
        Dim dateilaenge As Long
        Dim arrList As ArrayList
        Dim tmpStr As String
        Dim i As Integer
        Dim fw As StreamWriter

        arrList = New ArrayList
        gesamt = 0
        tmpStr = CType(GDT_Konstanten.Satzart, Integer) & getValue(GDT_Konstanten.Satzart)
        arrList.Add(getLengthAsString(tmpStr, gesamt) & tmpStr)
        arrList.Add("Platzhalter")
        tmpStr = CType(GDT_Konstanten.EmpfaengerID, Integer) & getValue(GDT_Konstanten.EmpfaengerID)
        arrList.Add(getLengthAsString(tmpStr, gesamt) & tmpStr)
        tmpStr = CType(GDT_Konstanten.SenderID, Integer) & getValue(GDT_Konstanten.SenderID)
        arrList.Add(getLengthAsString(tmpStr, gesamt) & tmpStr)
        tmpStr = CType(GDT_Konstanten.Version, Integer) & "02.10"
        arrList.Add(getLengthAsString(tmpStr, gesamt) & tmpStr)

        'abarbeiten der Namenseinträge
        'sortieren ist sicher schöner, aber brauch ich nicht
        For Each tmpKey As Object In myHashtable.Keys
            ' These are already written in the header and are skipped here. The other fields
            ' follow the Hashtable order, which is unspecified.
            If tmpKey = GDT_Konstanten.EmpfaengerID Or tmpKey = GDT_Konstanten.SenderID Or tmpKey = GDT_Konstanten.Version Or tmpKey = GDT_Konstanten.Satzart Or tmpKey = GDT_Konstanten.Dateilaenge Then
            Else
                ' tmpKey is the boxed Integer that setValue stored, so getValue finds the same
                ' entry.
                tmpStr = tmpKey.ToString & getValue(tmpKey)
                arrList.Add(getLengthAsString(tmpStr, gesamt) & tmpStr)
            End If
        Next

        'Dateilänge berechnen und an die zweite Position
        dateilaenge = gesamt + 14  'incl. Dateilängenzeile
        'Achtung! 3050 lt. Version 1.0 incl. Zeilenumbrüche, 2.0 ohne?

        arrList(1) = "014" & CType(GDT_Konstanten.Dateilaenge, Integer) & getNumberAsString(dateilaenge, 5)

        ' arrList(1) now holds the length line, which is itself counted as 14 in the same way as
        ' getLengthAsString counts: "014", "8100" and five digits make 12 characters, plus the
        ' line break.
        If append Then
            fw = File.AppendText(fileName)
        Else
            fw = File.CreateText(fileName)
        End If
        For i = 0 To arrList.Count - 1
            fw.WriteLine(arrList(i))
        Next
        fw.Close()
    End Sub

    ''' <summary>
    ''' Writes a fixed set of twelve lines in a fixed order and does not walk the table. An absent
    ''' field still gets a line holding only its ID, so 3101 alone gives "0093101". record(1) stays
    ''' empty until the total is known, as in write.
    ''' </summary>
    Public Sub writeSatz(ByVal fileName As String, Optional ByVal append As Boolean = True)
        Dim i As Integer
        Dim gesamt As Long
        Dim dateilaenge As Long
        Dim record(11) As String
        Dim tmpStr As String
        Dim fw As StreamWriter

        gesamt = 0
        tmpStr = CType(GDT_Konstanten.Satzart, Integer) & getValue(GDT_Konstanten.Satzart)
        record(0) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.EmpfaengerID, Integer) & getValue(GDT_Konstanten.EmpfaengerID)
        record(2) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.SenderID, Integer) & getValue(GDT_Konstanten.SenderID)
        record(3) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.Version, Integer) & "02.10"
        record(4) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.PatientenNummer, Integer) & getValue(GDT_Konstanten.PatientenNummer)
        record(5) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.PatientenName, Integer) & getValue(GDT_Konstanten.PatientenName)
        record(6) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.PatientenVorname, Integer) & getValue(GDT_Konstanten.PatientenVorname)
        record(7) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.PatientenGebDat, Integer) & getValue(GDT_Konstanten.PatientenGebDat)
        record(8) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.BehandlungsDatum, Integer) & getValue(GDT_Konstanten.BehandlungsDatum)
        record(9) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.BehandlungsText, Integer) & getValue(GDT_Konstanten.BehandlungsText)
        record(10) = getLengthAsString(tmpStr, gesamt) & tmpStr
        tmpStr = CType(GDT_Konstanten.TestID, Integer) & getValue(GDT_Konstanten.TestID)
        record(11) = getLengthAsString(tmpStr, gesamt) & tmpStr

        'Dateilänge berechnen und an die zweite Position
        dateilaenge = gesamt + 14  'incl. Dateilängenzeile
        'Achtung! 3050 lt. Version 1.0 incl. Zeilenumbrüche, 2.0 ohne?

        record(1) = "014" & CType(GDT_Konstanten.Dateilaenge, Integer) & getNumberAsString(dateilaenge, 5)

        ' As in write, the length line adds 14: if the other lines sum to 120, dateilaenge is 134
        ' and record(1) is "014810000134".
        If append Then
            fw = File.AppendText(fileName)
        Else
            fw = File.CreateText(fileName)
        End If
        For i = 0 To UBound(record)
            fw.WriteLine(record(i))
        Next
        fw.Close()
    End Sub

    ''' <summary>
    ''' Returns one "ID: value" string per stored field in Hashtable order. An empty table gives an
    ''' array of length zero, since its upper bound is -1.
    ''' </summary>
    Public Function getAll() As String()
        Dim i As Integer
        Dim tmpKey As Object
        Dim alle() As String
        alle = New String(myHashtable.Count - 1) {}
        i = 0
        For Each tmpKey In myHashtable.Keys
            alle(i) = tmpKey.ToString & ": " & getValue(tmpKey)
            i = i + 1
        Next
        Return alle
    End Function

#Region "Konstanten"
    ''' <summary>
    ''' Field IDs. These are the integer keys of the table and the four digits written after each
    ''' line's length.
    ''' </summary>
    Public Enum GDT_Konstanten As Integer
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
        Untersuchungsdaten = 6310
        EmpfaengerID = 8315
        SenderID = 8316
        Version = 9218
        BehandlungsDatum = 6200
        BehandlungsText = 6228
        TestID = 8410
    End Enum
    Public Enum GDT_Satzarten As Integer
        StammdatenAnfordern = 6300
        StammdatenUebermitteln = 6301
        UntersuchungAnfordern = 6302
        UntersuchungUebermitteln = 6310
    End Enum
#End Region

    Public Sub New()
        myHashtable = New Hashtable
    End Sub

End Class
