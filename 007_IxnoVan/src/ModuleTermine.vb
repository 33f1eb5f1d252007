''' <summary>
''' Checks appointment conflicts and searches for free time slots for resources. isDateOverlapping
''' and isDateOverlapping2 expand a new appointment into the days it is valid on, and test each one
''' against non-series appointments that share a relevant resource. isDateOverlapping loads those
''' appointments from the database, while isDateOverlapping2 reads the shared collection
''' colAlleTermine_pub. istTerminVorhanden looks up an appointment by ID in the shared day, week and
''' month lists. searchDate moves a test appointment forward step by step: sucheFreienTermin pushes
''' it past blocking entries, optional core-time stepping moves it in 5-minute steps, and window
''' checks then either accept the slot, jump to the next day or end the search.
''' </summary>
Module ModuleTermine
    Private Const ZEITINTERVALL As Integer = 5

    Function isDateOverlapping(ByVal newDate As ClassTermin, Optional ByVal ForRessID As Integer = -1) As Boolean
        Dim termineVonHeuteliste As ClassTerminCollection
        Dim prüfRessourceID As Integer
        Dim ressListe As ArrayList
        Dim i As Integer

        Dim datenSerieList As ArrayList
        Dim that2FoardatePosition As DateTime

        ' Only appointments between the start date and the end date (dates only) are fetched, so
        ' those are the only candidates for conflict.
        termineVonHeuteliste = DBGetTermineZuDatumsintervall(newDate.getDatumVon.Date, newDate.getDatumBis.Date)
        ressListe = New ArrayList

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' PRIMARY PRÜFEN
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If newDate.isPrimary Then
            ' A primary appointment is checked on all of its own resources. A secondary one is
            ' checked on its first own resource plus every resource of its primary appointment, so
            ' it also conflicts wherever its primary would.
            For i = 0 To newDate.countRessourcen - 1
                ressListe.Add(newDate.itemRessource(i))
            Next
        Else
            'das ist eine sekundär Termin, daher muß primäre erste Ressource geprüft werden
            ressListe.Add(newDate.itemRessource(0))
            For i = 0 To newDate.countPrimaryRessourcen - 1
                ressListe.Add(newDate.itemPrimaryRessource(i))
            Next
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'den termin auf Serien erweitern und diese Einzeln prüfen
        datenSerieList = New ArrayList

        ' Collects each consecutive day, starting at the start date, on which the new appointment
        ' is valid, and stops at the first invalid day. If it is not valid on its start date, the
        ' list stays empty and the function returns False.
        that2FoardatePosition = newDate.getDatumVon.Date.AddDays(0)
        Do While newDate.isValidAt(that2FoardatePosition)
            datenSerieList.Add(that2FoardatePosition)
            that2FoardatePosition = that2FoardatePosition.AddDays(1)
        Loop

        For i = 0 To termineVonHeuteliste.Count - 1
            Dim addTermin As ClassTermin = termineVonHeuteliste.Item(i)

            'kein wiederholter Serientermin
            If Not addTermin.istSerie Then
                For n = 0 To datenSerieList.Count - 1
                    that2FoardatePosition = datenSerieList.Item(n)
                    If addTermin.isValidAt(that2FoardatePosition) And newDate.isOverlapping(addTermin, that2FoardatePosition) = True Then
                        For j = 0 To ressListe.Count - 1
                            prüfRessourceID = ressListe.Item(j)
                            If addTermin.isVorhanden(prüfRessourceID) = True Then
                                ' With ForRessID = -1, any shared resource counts as a conflict.
                                ' Otherwise, only a clash on that one resource does. For example,
                                ' ressListe {3, 7} with ForRessID 7 ignores a clash that only
                                ' involves resource 3.
                                If ForRessID <> -1 Then
                                    If ForRessID = prüfRessourceID Then Return True
                                Else
                                    Return True
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return False
    End Function


    Function isDateOverlapping2(ByVal newDate As ClassTermin, Optional ByVal ForRessID As Integer = -1) As Boolean
        Dim prüfRessourceID As Integer
        Dim ressListe As New ArrayList
        Dim i As Integer
        Dim datenSerieList As New ArrayList
        Dim that2FoardatePosition As DateTime

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' PRIMARY PRÜFEN
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If newDate.isPrimary Then
            For i = 0 To newDate.countRessourcen - 1
                ressListe.Add(newDate.itemRessource(i))
            Next
        Else
            'das ist eine sekundär Termin, daher muß primäre erste Ressource geprüft werden
            ressListe.Add(newDate.itemRessource(0))
            For i = 0 To newDate.countPrimaryRessourcen - 1
                ressListe.Add(newDate.itemPrimaryRessource(i))
            Next
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'den termin auf Serien erweitern und diese Einzeln prüfen

        that2FoardatePosition = newDate.getDatumVon.Date.AddDays(0)
        Do While newDate.isValidAt(that2FoardatePosition)
            datenSerieList.Add(that2FoardatePosition)
            that2FoardatePosition = that2FoardatePosition.AddDays(1)
        Loop

        ' Same check as isDateOverlapping, but it scans the in-memory colAlleTermine_pub instead
        ' of querying by date range, so the result depends on what that collection currently
        ' holds.
        For i = 0 To colAlleTermine_pub.Count - 1
            Dim addtermin As ClassTermin = colAlleTermine_pub.Item(i)

            'kein wiederholter Serientermin
            If Not addTermin.istSerie Then
                For n = 0 To datenSerieList.Count - 1
                    that2FoardatePosition = datenSerieList.Item(n)
                    If addTermin.isValidAt(that2FoardatePosition) And newDate.isOverlapping(addtermin, that2FoardatePosition) = True Then
                        For j = 0 To ressListe.Count - 1
                            prüfRessourceID = ressListe.Item(j)
                            If addTermin.isVorhanden(prüfRessourceID) = True Then
                                If ForRessID <> -1 Then
                                    If ForRessID = prüfRessourceID Then Return True
                                Else
                                    Return True
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return False
    End Function

    Function istTerminVorhanden(ByVal terminID As Integer) As ClassTermin
        Dim i, j As Integer
        ' Searches the day list first, then week slots 0–6, then month slots 0–30. It returns the
        ' first appointment with a matching ID, or Nothing. The week and month collections must
        ' have at least 7 and 31 entries.
        For i = 0 To alleTermineProTag.Count - 1
            Dim termin As ClassTermin = alleTermineProTag.Item(i)
            If termin.getID = terminID Then
                Return termin
            End If
        Next
        For j = 0 To 6
            For i = 0 To alleTermineProWoche.Item(j).Count - 1
                Dim termin As ClassTermin = alleTermineProWoche.Item(j).Item(i)
                If termin.getID = terminID Then
                    Return termin
                End If
            Next
        Next
        For j = 0 To 30
            For i = 0 To alleTermineProMonat.Item(j).Count - 1
                Dim termin As ClassTermin = alleTermineProMonat.Item(j).Item(i)
                If termin.getID = terminID Then
                    Return termin
                End If
            Next
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the start of the first free slot of aktIntervall minutes for myResID. The slot must
    ''' start at or after startTime and end by endTime on its own day, and must not end later than
    ''' endTime on endDate. If no such slot exists, it returns DateTime.MinValue.
    ''' </summary>
    Function searchDate(ByVal myResID As Integer, ByVal startDate As Date, ByVal endDate As Date, _
                        ByVal startTime As String, ByVal endTime As String, ByVal aktIntervall As Integer, ByVal withCore As Boolean) As DateTime

        Dim testTermin As New ClassTermin
        Dim found As Boolean = False
        Dim noBreak As Boolean = False
        Dim searchEnd As Boolean

        ' The first candidate is startDate at startTime. For example, "08:00" with aktIntervall 15
        ' gives 08:00–08:15 for resource myResID.
        testTermin.setDatumVon(Format(startDate, "dd.MM.yyyy") & " " & startTime)
        testTermin.setDatumBis(DateAdd(DateInterval.Minute, aktIntervall, testTermin.getDatumVon))
        testTermin.addRessource(myResID)

        Dim BlockTempTermineColl As ClassTerminCollection = DBGetTermineZuRessourceUndDatumsintervall(myResID, startDate, endDate, Nothing, False)
        Dim BlockTempTermineList As New ArrayList
        For i = 0 To BlockTempTermineColl.Count - 1
            BlockTempTermineList.Add(BlockTempTermineColl.Item(i))
        Next
        ' sucheFreienTermin stops at the first entry the candidate lies before, so it relies on
        ' the order produced by ClassTerminComparer.
        BlockTempTermineList.Sort(New ClassTerminComparer)

        Dim Sec_Diff As Long
        Dim SecondDiff As Long
        Dim DayEndDiff As Long

        searchEnd = False
        Dim shouldCoreOf As Boolean = False

        While Not searchEnd
            ' Each pass first pushes the candidate past the entries it overlaps, then validates
            ' it. This means a candidate moved to a new day is checked against the blocking list
            ' again.
            sucheFreienTermin(testTermin, BlockTempTermineList, aktIntervall)

            'WHEN CORE TIME ACTIVE
            noBreak = Mod_HintergrundOptik.IsCoretime(testTermin.getDatumVon.Date, Format(testTermin.getDatumVon, "HH:mm"), myResID)
            shouldCoreOf = False

            If withCore Then
                ' Sec_Diff is a Long and starts at 0, so this loop can run on the first pass. It
                ' moves the candidate forward in ZEITINTERVALL (5-minute) steps until its start
                ' falls in core time, or until its end passes endTime on endDate.
                While noBreak = False And Sec_Diff >= 0
                    testTermin.setDatumVon(DateAdd(DateInterval.Minute, ZEITINTERVALL, testTermin.getDatumVon))
                    testTermin.setDatumBis(DateAdd(DateInterval.Minute, aktIntervall, testTermin.getDatumVon))

                    'Second diff calc with every increment
                    Sec_Diff = DateDiff(DateInterval.Minute, testTermin.getDatumBis, DateTime.Parse(endDate.Date & " " & endTime))

                    'LOOP until Core Time Condition is false
                    noBreak = Mod_HintergrundOptik.IsCoretime(testTermin.getDatumVon.Date, Format(testTermin.getDatumVon, "HH:mm"), myResID)

                    ' If the candidate moved, the window checks are skipped for this pass. The
                    ' outer loop then runs sucheFreienTermin again at the new time before anything
                    ' is accepted.
                    shouldCoreOf = True '<- TRUE nach dem 1. Durchlauf
                End While
            End If

            'IF CORE TIME NOT ACTIVE
            If Not shouldCoreOf Then
                'Prüfe, ob der regulärer Termin innerhalb der erlaubten ZEIT ist
                SecondDiff = DateDiff(DateInterval.Minute, testTermin.getDatumVon, DateTime.Parse(testTermin.getDatumVon.Date & " " & startTime))
                DayEndDiff = DateDiff(DateInterval.Minute, testTermin.getDatumBis, DateTime.Parse(testTermin.getDatumBis.Date & " " & endTime))
                'Sec_Diff negativ: Suchzeitraum überschritten
                Sec_Diff = DateDiff(DateInterval.Minute, testTermin.getDatumBis, DateTime.Parse(endDate.Date & " " & endTime))

                ' SecondDiff <= 0 means the start is not before startTime. DayEndDiff >= 0 means
                ' the end is not after that day's endTime. Sec_Diff >= 0 means the search window
                ' has not been exceeded. For example, with endTime "18:00" and aktIntervall 15, a
                ' start at 17:50 gives DayEndDiff = -5, so the candidate moves to the next day.
                If SecondDiff <= 0 And DayEndDiff >= 0 And Sec_Diff >= 0 Then
                    'freier Termin gefunden
                    found = True
                    searchEnd = True
                Else
                    If Sec_Diff < 0 Then
                        'Suche beenden, kein freier Termin
                        found = False
                        searchEnd = True
                    Else
                        'get neues Upto
                        If SecondDiff > 0 Then
                            ' A candidate that starts before startTime is moved to startTime on
                            ' the same day. One that runs past the day's endTime restarts at
                            ' startTime on the following day.
                            testTermin.setDatumVon(DateTime.Parse(Format(testTermin.getDatumVon, "dd.MM.yyyy") & " " & startTime))
                        Else
                            testTermin.setDatumVon(DateAdd(DateInterval.Day, 1, DateTime.Parse(Format(testTermin.getDatumVon, "dd.MM.yyyy") & " " & startTime)))
                        End If
                        testTermin.setDatumBis(DateAdd(DateInterval.Minute, aktIntervall, testTermin.getDatumVon))
                    End If
                End If
            End If
        End While
        'find=true: Termin gefunden
        'found is false: Termin nicht gefunden und der besitzer ist in der bestimmten Period beschäftigt

        If found Then
            Return testTermin.getDatumVon
        End If
        Return DateTime.MinValue
    End Function

    ''' <summary>
    ''' Makes a single pass over the sorted list. Each entry the candidate overlaps moves its start
    ''' to that entry's end and keeps the length aktResIntervall. Because the candidate only moves
    ''' forward, it can then hit later entries in the list: if isOverlapping reports both clashes,
    ''' 08:10–08:25 against 08:00–08:30 and 08:20–09:00 ends up as 09:00–09:15.
    ''' </summary>
    Private Sub sucheFreienTermin(ByVal neuerTermin As ClassTermin, _
                               ByVal myList As ArrayList, ByVal aktResIntervall As Integer)
        For i = 0 To myList.Count - 1
            Dim TempTermin As ClassTermin = myList.Item(i)
            If TempTermin.istSerie Then
                ' A series entry only blocks on days findetStattAm accepts for the candidate's date.
                If DirectCast(TempTermin, ClassSerienTermin).findetStattAm(neuerTermin.getDatumVon.Date) Then
                    If neuerTermin.isOverlapping(TempTermin, neuerTermin.getDatumVon.Date) Then
                        neuerTermin.setDatumVon(TempTermin.getDatumBis)
                        neuerTermin.setDatumBis(DateAdd(DateInterval.Minute, aktResIntervall, neuerTermin.getDatumVon))
                    ElseIf neuerTermin.isBefore(TempTermin, neuerTermin.getDatumVon.Date) Then
                        Exit For
                    End If
                End If
            Else
                If neuerTermin.isOverlapping(TempTermin, neuerTermin.getDatumVon.Date) Then
                    'Anpassen auf den neuen Zeitraum
                    neuerTermin.setDatumVon(TempTermin.getDatumBis)
                    neuerTermin.setDatumBis(DateAdd(DateInterval.Minute, aktResIntervall, neuerTermin.getDatumVon))
                ElseIf neuerTermin.isBefore(TempTermin, neuerTermin.getDatumVon.Date) Then
                    Exit For
                End If
            End If
        Next
    End Sub


End Module
