''' <summary>
''' Builds a fixed list of 65 named German holidays and observance days for one year, returned as a
''' TypeFeiertag array with one entry in each slot from 0 to 64. Fixed-date days are made by parsing
''' "dd.MM." plus the year. Sunday-based days come from private helpers that walk the calendar day
''' by day until they reach a Sunday. Easter-based days are offsets from an Easter Sunday computed
''' in place with Gauss's Easter formula. Slots 0 to 6 all hang off GetViertenAdvent, so every one
''' of those dates moves with the fourth Advent Sunday.
''' </summary>
Module Mod_FeiertageBerechnen

    ''' <summary>
    ''' Each slot index holds the same named day in every year. 1 May appears twice (slots 11 and
    ''' 21) and 24 June twice (slots 52 and 60), each time under a different name. Every CDate or
    ''' Convert.ToDateTime call parses a "day.month.year" string, so the current culture must read
    ''' dates in that order.
    ''' </summary>
    Public Function GetAlleFeiertage(ByVal JahrA As Long) As TypeFeiertag()
        ' Alle Feiertage berechnet:
        Dim A1 As Long
        Dim A2 As Long
        Dim A3 As Long
        Dim A4 As Long
        Dim A5 As Long

        ' The upper bound 64 gives 65 slots, matching the last index written below, so adding a
        ' day means raising this bound.
        Dim alleFeiertage(64) As TypeFeiertag


        alleFeiertage(0).NameA = "4. Advent"
        alleFeiertage(0).DatumA = GetViertenAdvent(JahrA)

        alleFeiertage(1).NameA = "3. Advent"
        ' AddDays(-7) and the DateAdd calls with DateInterval.Day all shift by whole days. For
        ' 2024, the fourth Advent is 22.12., the third 15.12., the second 8.12., the first 1.12.,
        ' Totensonntag 24.11. and Volkstrauertag 17.11.
        alleFeiertage(1).DatumA = GetViertenAdvent(JahrA).AddDays(-7)

        alleFeiertage(2).NameA = "2. Advent"
        alleFeiertage(2).DatumA = DateAdd(DateInterval.Day, -14, GetViertenAdvent(JahrA))

        alleFeiertage(3).NameA = "1. Advent"
        alleFeiertage(3).DatumA = DateAdd(DateInterval.Day, -21, GetViertenAdvent(JahrA))

        alleFeiertage(4).NameA = "Totensonntag"
        alleFeiertage(4).DatumA = DateAdd(DateInterval.Day, -28, GetViertenAdvent(JahrA))

        alleFeiertage(5).NameA = "Volkstrauertag"
        alleFeiertage(5).DatumA = DateAdd(DateInterval.Day, -35, GetViertenAdvent(JahrA))

        alleFeiertage(6).NameA = "Buß- und Bettag"
        ' First Advent is a Sunday, so 11 days earlier is the Wednesday before Totensonntag. For
        ' 2024, 1.12. minus 11 gives 20.11. This step reads slot 3, so slot 3 must be filled
        ' first.
        alleFeiertage(6).DatumA = DateAdd(DateInterval.Day, -11, alleFeiertage(3).DatumA)

        alleFeiertage(7).NameA = "Muttertag"
        alleFeiertage(7).DatumA = GetMuttertag(JahrA)

        alleFeiertage(8).NameA = "Erntedankfest"
        alleFeiertage(8).DatumA = GetErntedankfest(JahrA)

        alleFeiertage(9).NameA = "Neujahr"
        alleFeiertage(9).DatumA = Convert.ToDateTime("01.01." & JahrA)

        alleFeiertage(10).NameA = "Heiligen drei Könige"
        alleFeiertage(10).DatumA = CDate("06.01." & CStr(JahrA))

        alleFeiertage(11).NameA = "Maifeiertag"
        alleFeiertage(11).DatumA = CDate("01.05." & CStr(JahrA))

        alleFeiertage(12).NameA = "Tag der Deutschen Einheit"
        alleFeiertage(12).DatumA = CDate("03.10." & CStr(JahrA))

        alleFeiertage(13).NameA = "Heiligabend"
        alleFeiertage(13).DatumA = CDate("24.12." & CStr(JahrA))

        alleFeiertage(14).NameA = "1. Weihnachtstag"
        alleFeiertage(14).DatumA = CDate("25.12." & CStr(JahrA))

        alleFeiertage(15).NameA = "2. Weihnachtstag"
        alleFeiertage(15).DatumA = CDate("26.12." & CStr(JahrA))

        alleFeiertage(16).NameA = "Silvester"
        alleFeiertage(16).DatumA = CDate("31.12." & CStr(JahrA))


        ' Reformationstag:
        alleFeiertage(17).NameA = "Reformationstag"
        alleFeiertage(17).DatumA = CDate("31.10." & CStr(JahrA))

        ' Allerheiligen:
        alleFeiertage(18).NameA = "Allerheiligen"
        alleFeiertage(18).DatumA = CDate("01.11." & CStr(JahrA))

        ' Maria Himmelfahrt:
        alleFeiertage(19).NameA = "Maria Himmelfahrt"
        alleFeiertage(19).DatumA = CDate("15.08." & CStr(JahrA))

        ' Valentinstag:
        alleFeiertage(20).NameA = "Valentinstag"
        alleFeiertage(20).DatumA = CDate("14.02." & CStr(JahrA))

        ' Maifeiertag:
        alleFeiertage(21).NameA = "Tag der Arbeit"
        alleFeiertage(21).DatumA = CDate("01.05." & CStr(JahrA))

        ' Friedensfest
        alleFeiertage(22).NameA = "Friedensfest"
        alleFeiertage(22).DatumA = CDate("08.08." & CStr(JahrA))

        ' Nikolaus
        alleFeiertage(23).NameA = "Nikolaus"
        alleFeiertage(23).DatumA = CDate("06.12." & CStr(JahrA))

        ' Berechnungen für bewegliche Feiertage + -Tage
        A1 = JahrA Mod 19
        A2 = JahrA Mod 4
        A3 = JahrA Mod 7

        ' With k = JahrA \ 100, A4 here holds the lunar correction (8k+13)\25 minus 2. The next
        ' steps turn it into the month constant M.
        A4 = (8 * (JahrA \ 100) + 13) \ 25 - 2

        Dim MeinVal As Long

        ' A4a is k - k\4 - 2. Its -2 cancels the -2 in A4, giving M = (15 + k - k\4 - (8k+13)\25)
        ' mod 30, while A5 becomes (4 + k - k\4) mod 7.
        Dim A4a As Long = JahrA \ 100 - JahrA \ 400 - 2

        A4 = (15 + A4a - A4) Mod 30

        A5 = (6 + A4a) Mod 7

        ' MeinVal is the number of days from 22 March to the Paschal full moon, from 0 to 29. For
        ' 2024, A1 = 10, k = 20 and M = 24, so (24 + 190) mod 30 = 4.
        MeinVal = (A4 + 19 * A1) Mod 30

        ' These two corrections keep Easter from passing 25 April: 29 becomes 28, and 28 becomes
        ' 27 when the lunar-cycle remainder is above 10. Because the weekday term is then computed
        ' from the lowered value, the final date changes only where it would otherwise fall on 26
        ' or 25 April, moving it to 19 or 18 April.
        If MeinVal = 29 Then
            MeinVal = 28
        ElseIf MeinVal = 28 AndAlso (JahrA Mod 19) > 10 Then
            MeinVal = 27
        End If

        ' A2 is reused as the number of days from the full-moon date to the following Sunday, from
        ' 0 to 6. For 2024, (0 + 4 + 24 + 5) mod 7 = 5.
        A2 = (2 * A2 + 4 * A3 + 6 * MeinVal + A5) Mod 7

        Dim DatumOstern As Date


        ' 21 March plus MeinVal + A2 + 1 equals 22 March plus both terms. For 2024 that is 21.03.
        ' + 10 = 31.03.2024, a Sunday.
        DatumOstern = Convert.ToDateTime("21.03." & JahrA)
        DatumOstern = DatumOstern.AddDays(MeinVal + A2 + 1)

        'Zweitertag                             :1
        'Karfreitag                             :2
        'Christi Himmelfahrt                    :39
        'Pfingstmontag                          :50
        'Pfingtsonntag                          :49
        'Aschermittwoch                         :46
        'Rosenmontag                            :48
        'Fronleichnam                           :60
        'Herz-Jesu Freitag                      :68
        'Fastnacht                              :47
        'Weiberfastnacht                        :52

        alleFeiertage(24).NameA = "Ostersonntag"
        alleFeiertage(24).DatumA = DatumOstern

        alleFeiertage(25).NameA = "Ostermontag"
        ' Every Easter-dependent day is a signed day offset from DatumOstern, using the "d"
        ' interval. For 2024, Pfingstsonntag (+49) is 19.05. and Aschermittwoch (-46) is 14.02.
        alleFeiertage(25).DatumA = DateAdd("d", 1, DatumOstern)

        alleFeiertage(26).NameA = "Karfreitag"
        alleFeiertage(26).DatumA = DateAdd("d", -2, DatumOstern)

        alleFeiertage(27).NameA = "Pfingstsonntag"
        alleFeiertage(27).DatumA = DateAdd("d", 49, DatumOstern)

        alleFeiertage(28).NameA = "Pfingstmontag"
        alleFeiertage(28).DatumA = DateAdd("d", 50, DatumOstern)

        alleFeiertage(29).NameA = "Christi Himmelfahrt"
        alleFeiertage(29).DatumA = DateAdd("d", 39, DatumOstern)

        alleFeiertage(30).NameA = "Aschermittwoch"
        alleFeiertage(30).DatumA = DateAdd("d", -46, DatumOstern)

        alleFeiertage(31).NameA = "Fronleichnam"
        alleFeiertage(31).DatumA = DateAdd("d", 60, DatumOstern)

        alleFeiertage(32).NameA = "Herz-Jesu-Freitag"
        alleFeiertage(32).DatumA = DateAdd("d", 68, DatumOstern)

        alleFeiertage(33).NameA = "Rosenmontag"
        alleFeiertage(33).DatumA = DateAdd("d", -48, DatumOstern)



        alleFeiertage(34).NameA = "Eisheiligen: Mamertus"
        alleFeiertage(34).DatumA = CDate("11.05." & CStr(JahrA))

        alleFeiertage(35).NameA = "Eisheiligen: Pankratius"
        alleFeiertage(35).DatumA = CDate("12.05." & CStr(JahrA))

        alleFeiertage(36).NameA = "Eisheiligen: Servatius"
        alleFeiertage(36).DatumA = CDate("13.05." & CStr(JahrA))

        alleFeiertage(37).NameA = "Eisheiligen: Bonifatius"
        alleFeiertage(37).DatumA = CDate("14.05." & CStr(JahrA))

        alleFeiertage(38).NameA = "Eisheiligen: kalte Sophie"
        alleFeiertage(38).DatumA = CDate("15.05." & CStr(JahrA))

        alleFeiertage(39).NameA = "Weiber Fastnacht"
        alleFeiertage(39).DatumA = DateAdd("d", -52, DatumOstern)

        alleFeiertage(40).NameA = "Fastnacht"
        alleFeiertage(40).DatumA = DateAdd("d", -47, DatumOstern)


        ' Sommer und Winterzeiten (automatisch und festgelegt):

        alleFeiertage(41).NameA = "Beginn der Sommerzeit"
        ' Daylight-saving start and end come from helper loops rather than fixed dates, because
        ' both fall on the last Sunday of their month.
        alleFeiertage(41).DatumA = GetBeginnSommerzeit(JahrA)

        alleFeiertage(42).NameA = "Beginn der Winterzeit"
        alleFeiertage(42).DatumA = GetBeginnWinterzeit(JahrA)


        ' Sonstiges:
        alleFeiertage(43).NameA = "Winteranfang"
        ' Season starts use the same fixed calendar day every year, with no astronomical
        ' computation.
        alleFeiertage(43).DatumA = CDate("21.12." & CStr(JahrA))

        alleFeiertage(44).NameA = "Frühlingsanfang"
        alleFeiertage(44).DatumA = CDate("20.03." & CStr(JahrA))


        ' Sommeranfang

        alleFeiertage(45).NameA = "Sommeranfang"
        alleFeiertage(45).DatumA = CDate("21.06." & CStr(JahrA))

        '  Herbstanfang
        alleFeiertage(46).NameA = "Herbstanfang"
        alleFeiertage(46).DatumA = CDate("22.09." & CStr(JahrA))

        '  Tag des Gedenkens an die Opfer des Nationalsozialismus
        alleFeiertage(47).NameA = "Tag des Gedenkens an die Opfer des Nationalsozialismus"
        alleFeiertage(47).DatumA = CDate("27.01." & CStr(JahrA))

        '  Unbefleckte Empfängnis Mariens
        alleFeiertage(48).NameA = "Unbefleckte Empfängnis Mariens"
        alleFeiertage(48).DatumA = CDate("08.12." & CStr(JahrA))


        '  Darstellung des Herrn
        alleFeiertage(49).NameA = "Darstellung des Herrn"
        alleFeiertage(49).DatumA = CDate("02.02." & CStr(JahrA))

        ' 19.03. Gedenktag des Pflegepatrons der Kirchen in ehemaligen Preußen, des Hl. Josef
        '  Joseftag
        alleFeiertage(50).NameA = "Joseftag"
        alleFeiertage(50).DatumA = CDate("19.03." & CStr(JahrA))


        '  Verkündigung des Herrn
        alleFeiertage(51).NameA = "Verkündigung des Herrn"
        alleFeiertage(51).DatumA = CDate("25.03." & CStr(JahrA))

        '  Geburt Johannes des Täufers
        alleFeiertage(52).NameA = "Geburt Johannes des Täufers"
        alleFeiertage(52).DatumA = CDate("24.06." & CStr(JahrA))

        '  Fest der Apostel Petrus und Paulus
        alleFeiertage(53).NameA = "Fest der Apostel Petrus und Paulus"
        alleFeiertage(53).DatumA = CDate("29.06." & CStr(JahrA))

        '  Mariä Heimsuchung
        alleFeiertage(54).NameA = "Mariä Heimsuchung"
        alleFeiertage(54).DatumA = CDate("02.07." & CStr(JahrA))

        '  Verklärung des Herrn
        alleFeiertage(55).NameA = "Verklärung des Herrn"
        alleFeiertage(55).DatumA = CDate("06.08." & CStr(JahrA))

        '  Kreuzerhöhung
        alleFeiertage(56).NameA = "Kreuzerhöhung"
        alleFeiertage(56).DatumA = CDate("14.09." & CStr(JahrA))

        '  Fest der Erzengel Michael Gabriel und Raphael
        alleFeiertage(57).NameA = "Fest der Erzengel Michael Gabriel und Raphael"
        alleFeiertage(57).DatumA = CDate("29.09." & CStr(JahrA))

        '  Allerseelen
        alleFeiertage(58).NameA = "Allerseelen"
        ' A one-digit day such as "2.11." parses the same as "02.11.".
        alleFeiertage(58).DatumA = CDate("2.11." & CStr(JahrA))

        ' Weißer Sonntag
        alleFeiertage(59).NameA = "Weißer Sonntag"
        ' Weißer Sonntag is the Sunday after Easter, seven days on.
        alleFeiertage(59).DatumA = DateAdd("d", 7, DatumOstern)


        '24.06.
        '  Johannistag
        alleFeiertage(60).NameA = "Johannistag"
        alleFeiertage(60).DatumA = CDate("24.06." & CStr(JahrA))

        '  Siebenschläfertag
        alleFeiertage(61).NameA = "Siebenschläfertag"
        alleFeiertage(61).DatumA = CDate("27.06." & CStr(JahrA))

        ' Gründonnerstag
        alleFeiertage(62).NameA = "Gründonnerstag"
        alleFeiertage(62).DatumA = DateAdd("d", -3, DatumOstern)

        ' Karsamstag
        alleFeiertage(63).NameA = "Karsamstag"
        alleFeiertage(63).DatumA = DateAdd("d", -1, DatumOstern)

        ' Aus gegebenem Anlass Europatag
        alleFeiertage(64).NameA = "Europatag"
        alleFeiertage(64).DatumA = CDate("05.05." & CStr(JahrA))


        ' Assigning to the function name sets the return value, here the whole 65-slot array.
        GetAlleFeiertage = alleFeiertage

    End Function


    ''' <summary>
    ''' Counts down from 31 March and returns the first Sunday it meets, which is the month's last
    ''' Sunday. A Sunday always falls between the 25th and 31st, so the Tag &lt; 20 bound is never
    ''' reached. For 2024, 31.03. is a Sunday and is returned at once.
    ''' </summary>
    Private Function GetBeginnSommerzeit(ByVal JahrA As Long) As DateTime
        ' letzter Sonntag im März (zwischen 25. und 31.3. ):
        Dim Tag As Long

        Tag = 31
        Do
            If (Convert.ToDateTime(Tag & ".3" & "." & JahrA)).DayOfWeek = DayOfWeek.Sunday Then
                GetBeginnSommerzeit = Convert.ToDateTime(Tag & ".3" & "." & JahrA)
                Exit Do
            End If
            Tag -= 1

        Loop Until Tag < 20

    End Function

    ''' <summary>
    ''' Uses the same countdown as the March helper, over October. For 2024, 31.10. is a Thursday,
    ''' so the loop steps down to 27.10.
    ''' </summary>
    Private Function GetBeginnWinterzeit(ByVal JahrA As Long) As DateTime
        ' letzter Sonntag im Oktober (zwischen 25. +31.10.)
        Dim Tag As Long

        Tag = 31

        Do
            If (Convert.ToDateTime(Tag & ".10" & "." & JahrA)).DayOfWeek = DayOfWeek.Sunday Then
                GetBeginnWinterzeit = Convert.ToDateTime(Tag & ".10" & "." & JahrA)
                Exit Do
            End If
            Tag -= 1

        Loop Until Tag < 20

    End Function

    ''' <summary>
    ''' Counts up from 1 October and returns the first Sunday. One always lies within days 1 to 7,
    ''' well inside the bound of 16. For 2024, 1.10. is a Tuesday, giving 6.10.
    ''' </summary>
    Private Function GetErntedankfest(ByVal JahrA As Long) As DateTime
        ' erster Sonntag im Oktober
        Dim Tag As Long

        Tag = 1
        Do
            If (Convert.ToDateTime(Tag & ".10" & "." & JahrA)).DayOfWeek = DayOfWeek.Sunday Then
                GetErntedankfest = Convert.ToDateTime(Tag & ".10" & "." & JahrA)
                Exit Do
            End If
            Tag += 1
        Loop Until Tag > 16
    End Function

    ''' <summary>
    ''' Wurde records that the first May Sunday has passed, so the second Sunday found is returned.
    ''' For 2024, 5.05. sets the flag and 12.05. is returned.
    ''' </summary>
    Private Function GetMuttertag(ByVal JahrA As Long) As Date
        ' zweiter Sonntag im Mai (von 8.-14. Mai)
        Dim Tag As Long
        Dim Wurde As Boolean = False

        For Tag = 1 To 31
            If Convert.ToDateTime(Tag & ".5" & "." & JahrA).DayOfWeek = DayOfWeek.Sunday Then
                If Wurde = True Then
                    GetMuttertag = Convert.ToDateTime(Tag & ".5" & "." & JahrA)
                    Exit For
                Else
                    Wurde = True
                End If
            End If
        Next
    End Function


    ''' <summary>
    ''' Walks back from 24 December to the nearest Sunday on or before it, which the Advent slots
    ''' treat as the fourth Advent. If 24.12. is itself a Sunday, it is returned.
    ''' </summary>
    Private Function GetViertenAdvent(ByVal JahrA As Long) As DateTime
        ' letzter Sonntag am oder vor dem 24. Dezember
        Dim Tag As Long

        Tag = 24
        Do
            If (Convert.ToDateTime(Tag & ".12" & "." & JahrA)).DayOfWeek = DayOfWeek.Sunday Then
                GetViertenAdvent = Convert.ToDateTime(Tag & ".12" & "." & JahrA)
                Exit Do
            End If
            Tag -= 1
        Loop Until Tag < 1

    End Function


    Private Sub ding()

        Dim feiertage As TypeFeiertag()
        feiertage = FormKalenderV2.GetErlaubteFeiertageFromJahr(2013)

    End Sub

End Module
