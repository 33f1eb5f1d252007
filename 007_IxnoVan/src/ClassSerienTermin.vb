''' <summary>
''' Models a recurring appointment on top of ClassTermin by adding a pattern, a step width, a
''' weekday bit mask, a day of month and an end rule: no end, a count of occurrences, or the date
''' part of DatumBis. findetStattAm first asks the base isValidAt, then hands the day to one check
''' routine per pattern. Each routine walks forward from DatumVon one candidate at a time until it
''' hits the target day, meets the end rule or passes the target. The yearly pattern reads the step
''' width as a month number. isAfter, isBefore and isOverlapping compare only times of day, using
''' findetStattAm for single references.
''' </summary>
Public Class ClassSerienTermin
    Inherits ClassTermin

    ''' <summary>
    ''' Interval in days, weeks or months depending on the pattern; checkYearly instead reads it as
    ''' the month (1 to 12) the series falls in.
    ''' </summary>
    Private propSchrittweite As Integer
    ''' <summary>
    ''' Kept as 0 or 1: both setters collapse any input to these two values, and getNurAnArbeitstage
    ''' treats any positive value as true.
    ''' </summary>
    Private propNurArbeitstage As Integer
    ''' <summary>
    ''' Bit mask of ORed wochentage flags; zero means no weekday is selected.
    ''' </summary>
    Private propWochentage As Integer
    ''' <summary>
    ''' Day of month that monthly and yearly targets must match exactly.
    ''' </summary>
    Private propTagDesMonats As Integer
    Private propMuster As musterwerte
    Private propEnde As endewerte
    ''' <summary>
    ''' Number of candidates walked before giving up, consulted only when the end rule is anzahl.
    ''' </summary>
    Private propAnzahl As Integer

    Enum musterwerte
        taeglich = 0
        woechentlich = 1
        monatlich = 2
        jaehrlich = 3
    End Enum

    ''' <summary>
    ''' Powers of two so days can be ORed together, e.g. Monday, Wednesday and Friday give 1 + 4 +
    ''' 16 = 21.
    ''' </summary>
    Enum wochentage
        montag = 1
        dienstag = 2
        mittwoch = 4
        donnerstag = 8
        freitag = 16
        samstag = 32
        sonntag = 64
    End Enum

    ''' <summary>
    ''' kein never stops the walk, anzahl stops after propAnzahl candidates, and datum stops once a
    ''' candidate lies after the date part of DatumBis.
    ''' </summary>
    Enum endewerte
        kein = 0
        anzahl = 1
        datum = 2
    End Enum

    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Copies times, status, colour, text and both resource lists from a single appointment; the
    ''' recurrence fields keep their zero defaults (daily, no end, step width 0) until the caller
    ''' sets them.
    ''' </summary>
    Public Sub New(ByVal oldTermin As ClassTermin)
        setDatumVon(oldTermin.getDatumVon())
        setDatumBis(oldTermin.getDatumBis())
        setErledigt(oldTermin.getErledigt())
        setFarbe(oldTermin.getFarbe())
        setText(oldTermin.getText())
        For i = 0 To oldTermin.countRessourcen - 1
            Me.addRessource(oldTermin.itemRessource(i))
        Next
        For i = 0 To oldTermin.countPrimaryRessourcen - 1
            Me.addPrimaryRessource(oldTermin.itemPrimaryRessource(i))
        Next
    End Sub


    ''' <summary>
    ''' Lets isAfter and isBefore tell series from single appointments without a type check.
    ''' </summary>
    Public Overrides Function istSerie() As Boolean
        Return True
    End Function

    Public Function getAnzahl() As Integer
        Return propAnzahl
    End Function

    Public Sub setAnzahl(ByVal newValue As Integer)
        propAnzahl = newValue
    End Sub

    Public Function getEnde() As ClassSerienTermin.endewerte
        Return propEnde
    End Function

    Public Sub setEnde(ByVal newValue As ClassSerienTermin.endewerte)
        propEnde = newValue
    End Sub

    Public Function getMuster() As ClassSerienTermin.musterwerte
        Return propMuster
    End Function

    Public Sub setMuster(ByVal newValue As ClassSerienTermin.musterwerte)
        propMuster = newValue
    End Sub

    Public Function getSchrittweite() As Integer
        Return propSchrittweite
    End Function

    Public Sub setSchrittweite(ByVal newValue As Integer)
        propSchrittweite = newValue
    End Sub

    Public Function getArbeitstage() As Integer
        Return propNurArbeitstage
    End Function

    ''' <summary>
    ''' Any positive value becomes 1; zero or a negative value becomes 0.
    ''' </summary>
    Public Sub setArbeitstage(ByVal newValue As Integer)
        If newValue > 0 Then
            propNurArbeitstage = 1
        Else
            propNurArbeitstage = 0
        End If
    End Sub

    Public Function getNurAnArbeitstage() As Boolean
        Return propNurArbeitstage > 0
    End Function

    Public Sub setNurAnArbeitstage(ByVal newValue As Boolean)
        If newValue Then
            propNurArbeitstage = 1
        Else
            propNurArbeitstage = 0
        End If
    End Sub

    Public Sub setWochentage(ByVal newValue As Integer)
        propWochentage = newValue
    End Sub

    Public Function getWochentage() As Integer
        Return propWochentage
    End Function

    Public Sub setTagDesMonats(ByVal newValue As Integer)
        propTagDesMonats = newValue
    End Sub

    Public Function getTagDesMonats() As Integer
        Return propTagDesMonats
    End Function

    ''' <summary>
    ''' True when the flag's bit is present in the mask, whatever other bits are set.
    ''' </summary>
    Private Function istTagGesetzt(ByVal value As wochentage) As Boolean
        If (propWochentage And value) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' ORs the flag in without clearing others, so setting a day twice changes nothing;
    ''' loescheWochentage resets the mask.
    ''' </summary>
    Private Sub setzeTag(ByVal value As wochentage)
        propWochentage = propWochentage Or value
    End Sub

    Public Sub setzeMontag()
        setzeTag(wochentage.montag)
    End Sub

    Public Sub setzeDienstag()
        setzeTag(wochentage.dienstag)
    End Sub

    Public Sub setzeMittwoch()
        setzeTag(wochentage.mittwoch)
    End Sub

    Public Sub setzeDonnerstag()
        setzeTag(wochentage.donnerstag)
    End Sub

    Public Sub setzeFreitag()
        setzeTag(wochentage.freitag)
    End Sub

    Public Sub setzeSamstag()
        setzeTag(wochentage.samstag)
    End Sub

    Public Sub setzeSonntag()
        setzeTag(wochentage.sonntag)
    End Sub

    Public Function istMontag() As Boolean
        Return istTagGesetzt(wochentage.montag)
    End Function

    Public Function istDienstag() As Boolean
        Return istTagGesetzt(wochentage.dienstag)
    End Function

    Public Function istMittwoch() As Boolean
        Return istTagGesetzt(wochentage.mittwoch)
    End Function

    Public Function istDonnerstag() As Boolean
        Return istTagGesetzt(wochentage.donnerstag)
    End Function

    Public Function istFreitag() As Boolean
        Return istTagGesetzt(wochentage.freitag)
    End Function

    Public Function istSamstag() As Boolean
        Return istTagGesetzt(wochentage.samstag)
    End Function

    Public Function istSonntag() As Boolean
        Return istTagGesetzt(wochentage.sonntag)
    End Function

    Public Sub loescheWochentage()
        propWochentage = 0
    End Sub

    ''' <summary>
    ''' Anything the base isValidAt rejects is never a series day; a pattern value outside the enum
    ''' also yields False.
    ''' </summary>
    Public Function findetStattAm(ByVal zeitpunkt As Date) As Boolean
        If Not MyBase.isValidAt(zeitpunkt) Then
            Return False
        End If

        Select Case getMuster()
            Case musterwerte.taeglich
                Return checkDaily(zeitpunkt)
            Case musterwerte.woechentlich
                Return checkWeekly(zeitpunkt)
            Case musterwerte.monatlich
                Return checkMonthly(zeitpunkt)
            Case musterwerte.jaehrlich
                Return checkYearly(zeitpunkt)
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Steps from the date of DatumVon by the step width in days, comparing dates as dd.MM.yyyy
    ''' strings so the time of day is ignored. With step 2, count 3 and DatumVon on the 1st, the
    ''' candidates are the 1st, 3rd and 5th; a target on the 7th returns False when the third miss
    ''' reaches the count.
    ''' </summary>
    Private Function checkDaily(ByVal zeitpunkt As Date) As Boolean
        Dim AnzahlSchritte As Integer = 0
        Dim vari As Date

        ' Only the target day is filtered; the stepping below still lands on and counts Saturdays
        ' and Sundays.
        If Me.getNurAnArbeitstage() Then
            If zeitpunkt.DayOfWeek = DayOfWeek.Saturday Or zeitpunkt.DayOfWeek = DayOfWeek.Sunday Then
                Return False
            End If
        End If

        vari = Me.getDatumVon.Date

        Do
            If Format(vari, "dd.MM.yyyy") = Format(zeitpunkt, "dd.MM.yyyy") Then
                Return True
            End If

            ' The counter rises after a miss, so a target can still match on the candidate that
            ' uses up the count.
            Select Case getEnde()
                Case ClassSerienTermin.endewerte.anzahl
                    AnzahlSchritte += 1
                    If AnzahlSchritte >= getAnzahl() Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.datum
                    ' DateDiff turns negative once the candidate lies after the day of DatumBis.
                    If DateDiff(DateInterval.Day, vari, getDatumBis.Date) < 0 Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.kein
            End Select

            ' Advances only while the candidate is not after the target; once it has passed, no
            ' later candidate can match.
            If DateDiff(DateInterval.Day, vari, zeitpunkt.Date) >= 0 Then
                vari = vari.AddDays(getSchrittweite())
            Else
                Exit Do
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Returns False at once when the target's weekday is not in the mask. This also guarantees
    ''' that the mask is not empty, so the inner search below always reaches a flagged day.
    ''' </summary>
    Private Function checkWeekly(ByVal zeitpunkt As Date) As Boolean
        ' Iterationszaehler fuer pruefe-Ende
        ' check initial day
        Dim AnzahlSchritte As Integer = 0
        Dim vari As Date

        Select Case zeitpunkt.DayOfWeek
            Case DayOfWeek.Monday
                If Not istMontag() Then
                    Return False
                End If
            Case DayOfWeek.Tuesday
                If Not istDienstag() Then
                    Return False
                End If
            Case DayOfWeek.Wednesday
                If Not istMittwoch() Then
                    Return False
                End If
            Case DayOfWeek.Thursday
                If Not istDonnerstag() Then
                    Return False
                End If
            Case DayOfWeek.Friday
                If Not istFreitag() Then
                    Return False
                End If
            Case DayOfWeek.Saturday
                If Not istSamstag() Then
                    Return False
                End If
            Case DayOfWeek.Sunday
                If Not istSonntag() Then
                    Return False
                End If
        End Select

        ' The start date is the first candidate and is counted even when its weekday is not
        ' flagged.
        vari = getDatumVon.Date

        Do
            ' initial day reached
            If Format(vari, "dd.MM.yyyy") = Format(zeitpunkt, "dd.MM.yyyy") Then
                Return True
            End If

            AnzahlSchritte += 1

            Select Case getEnde()
                Case ClassSerienTermin.endewerte.anzahl
                    If AnzahlSchritte >= getAnzahl() Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.datum
                    If DateDiff(DateInterval.Day, vari, getDatumBis.Date) < 0 Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.kein
            End Select

            ' Moves to the next flagged weekday after the current candidate; a target before the
            ' candidate returns False.
            If DateDiff(DateInterval.Day, vari, zeitpunkt.Date) >= 0 Then
                Do
                    vari = vari.AddDays(1)
                    Select Case vari.DayOfWeek
                        Case DayOfWeek.Monday
                            ' Entering a new week adds step width minus one extra weeks. With step
                            ' 2 and Monday plus Wednesday flagged, a Wednesday candidate moves to
                            ' the Monday twelve days later, skipping a whole week; with step 1
                            ' nothing is added.
                            vari = vari.AddDays((getSchrittweite() - 1) * 7)
                            If istMontag() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Tuesday
                            If istDienstag() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Wednesday
                            If istMittwoch() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Thursday
                            If istDonnerstag() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Friday
                            If istFreitag() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Saturday
                            If istSamstag() Then
                                Exit Do
                            End If
                        Case DayOfWeek.Sunday
                            If istSonntag() Then
                                Exit Do
                            End If
                    End Select
                Loop
            Else
                Return False
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' The first candidate is TagDesMonats in DatumVon's month, or in the following month when
    ''' DatumVon is already past that day.
    ''' </summary>
    Private Function checkMonthly(ByVal zeitpunkt As Date) As Boolean

        Dim AnzahlSchritte As Integer = 0
        Dim vari As Date

        If getTagDesMonats() <> zeitpunkt.Day Then
            Return False
        End If

        If getDatumVon.Day <= getTagDesMonats() Then
            ' New Date raises ArgumentOutOfRangeException when the month lacks the day, e.g. day
            ' 31 with DatumVon in April.
            vari = New Date(getDatumVon.Year, getDatumVon.Month, getTagDesMonats())
        Else
            ' Building from day 1 keeps AddMonths clear of month-end clamping.
            Dim folgemonat As Date = New Date(getDatumVon.Year, getDatumVon.Month, 1).AddMonths(1)
            vari = New Date(folgemonat.Year, folgemonat.Month, getTagDesMonats())
        End If

        Do
            ' initial day reached
            If Format(vari, "dd.MM.yyyy") = Format(zeitpunkt, "dd.MM.yyyy") Then
                Return True
            End If

            AnzahlSchritte += 1

            Select Case getEnde()
                Case ClassSerienTermin.endewerte.anzahl
                    If AnzahlSchritte >= getAnzahl() Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.datum
                    If DateDiff(DateInterval.Day, vari, getDatumBis.Date) < 0 Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.kein
            End Select

            If DateDiff(DateInterval.Day, vari, zeitpunkt.Date) >= 0 Then
                ' Jumps step width months from the first of the candidate's month and clamps the
                ' day to the month's length: day 31 monthly from 31 January gives 28 February in a
                ' non-leap year, then 31 March. Clamped candidates never match, since the target
                ' day equals TagDesMonats, but they still count.
                Dim monatsanfang As Date = New Date(vari.Year, vari.Month, 1).AddMonths(getSchrittweite())
                vari = monatsanfang.AddDays(Math.Min(getTagDesMonats(), Date.DaysInMonth(monatsanfang.Year, monatsanfang.Month)) - 1)
            Else
                Exit Do
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' A series on 24 December needs TagDesMonats 24 and step width 12, and its candidates are that
    ''' date once a year.
    ''' </summary>
    Private Function checkYearly(ByVal zeitpunkt As Date) As Boolean
        Dim AnzahlSchritte As Integer = 0
        Dim vari As Date

        If getTagDesMonats() <> zeitpunkt.Day Then
            Return False
        End If

        If getSchrittweite() <> zeitpunkt.Month Then
            Return False
        End If

        ' Uses this year's date if it is on or after the start day, otherwise next year's;
        ' DatumVon on 1 June with 15 March as the date starts at 15 March of the following year.
        If DateDiff(DateInterval.Day, Me.getDatumVon.Date, New Date(Me.getDatumVon.Year, getSchrittweite(), getTagDesMonats()).Date) >= 0 Then
            vari = New Date(getDatumVon.Year, getSchrittweite(), getTagDesMonats())
        Else
            vari = New Date(getDatumVon.Year + 1, getSchrittweite(), getTagDesMonats())
        End If


        Do
            ' initial day reached
            If Format(vari, "dd.MM.yyyy") = Format(zeitpunkt, "dd.MM.yyyy") Then
                Return True
            End If

            AnzahlSchritte += 1

            Select Case getEnde()
                Case ClassSerienTermin.endewerte.anzahl
                    If AnzahlSchritte >= getAnzahl() Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.datum
                    If DateDiff(DateInterval.Day, vari, getDatumBis.Date) < 0 Then
                        Return False
                    End If
                Case ClassSerienTermin.endewerte.kein
            End Select

            If DateDiff(DateInterval.Day, vari, zeitpunkt.Date) >= 0 Then
                ' AddYears from 29 February lands on 28 February in a non-leap year, and later
                ' candidates then never match day 29.
                vari = vari.AddYears(1)
            Else
                Exit Do
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Builds rows of four strings: the pattern with its start, the end time or duration with the
    ''' end rule, one line of text, and resource names. Each CrLf-separated text line becomes its
    ''' own row, and only the first row carries the other columns.
    ''' </summary>
    Public Overrides Function getEintragListe(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As System.Collections.ArrayList
        Dim RessourceMemo As ClassRessource
        Dim PrimaryRessourceMemo As ClassRessource
        Dim Buffer As String
        Dim Eintrag(3) As String
        Dim EintragList As New ArrayList()
        Dim i As Integer

        Select Case getMuster()
            Case musterwerte.taeglich
                Eintrag(0) = i18n("Daily")
            Case musterwerte.woechentlich
                Eintrag(0) = i18n("Weekly")
            Case musterwerte.monatlich
                Eintrag(0) = i18n("Monthly")
            Case musterwerte.jaehrlich
                Eintrag(0) = i18n("Yearly")
        End Select

        Eintrag(0) += i18n(" from ") & Format(getDatumVon(), "dd.MM.yyyy HH:mm")
        If alsDauer Then
            ' Only times of day are compared, so the series end date held in DatumBis has no
            ' effect: 09:00 to 10:30 gives 90.
            Eintrag(1) = DateDiff(DateInterval.Minute, TimeValue(getDatumVon()), TimeValue(getDatumBis())) & i18n(" min.")
        Else
            Eintrag(1) = Format(getDatumBis(), "HH:mm")
        End If

        ' nurUhrzeit leaves out the end rule text.
        If Not nurUhrzeit Then
            Select Case getEnde()
                Case ClassSerienTermin.endewerte.anzahl
                    Eintrag(1) += " " & i18n("%0-Times", getAnzahl())
                Case ClassSerienTermin.endewerte.datum
                    Eintrag(1) += i18n(" till ") & Format(getDatumBis(), "dd.MM.yyyy")
                Case ClassSerienTermin.endewerte.kein
                    Eintrag(1) += " " & i18n("No Enddate")
            End Select
        End If

        Buffer = getText()
        Eintrag(3) = ""
        ' The first resource decides the layout: if it is primary, all resources are listed;
        ' otherwise the primary resources are listed, followed by its name in brackets.
        RessourceMemo = ModuleRessourcen.getRessourceZuID(itemRessource(0))

        If RessourceMemo.isPrimary() Then
            For i = 0 To countRessourcen() - 1
                RessourceMemo = ModuleRessourcen.getRessourceZuID(itemRessource(i))
                Eintrag(3) += RessourceMemo.getName() & ", "
            Next
            ' Drops the trailing ", "; with an empty list the length would be negative and
            ' Substring would raise an exception.
            Eintrag(3) = Eintrag(3).Substring(0, Eintrag(3).Length - 2)
        Else
            For i = 0 To countPrimaryRessourcen() - 1
                PrimaryRessourceMemo = ModuleRessourcen.getRessourceZuID(itemPrimaryRessource(i))
                Eintrag(3) += PrimaryRessourceMemo.getName() & ", "
            Next
            Eintrag(3) = Eintrag(3).Substring(0, Eintrag(3).Length - 2)
            Eintrag(3) += " (" & RessourceMemo.getName() & ")"
        End If


        While Buffer.IndexOf(vbCrLf) >= 0
            Eintrag(2) = Buffer.Substring(0, Buffer.IndexOf(vbCrLf))
            ' Clone is needed because the same array is reused; without it every row would show
            ' the last line's values.
            EintragList.Add(Eintrag.Clone())
            ' Continuation rows leave these columns blank.
            Eintrag(0) = ""
            Eintrag(1) = ""
            ' Skips both characters of CrLf.
            Buffer = Buffer.Substring(Buffer.IndexOf(vbCrLf) + 2)
            Eintrag(3) = ""
        End While
        Eintrag(2) = Buffer

        ' The final row is the array itself, which is not changed after this.
        EintragList.Add(Eintrag)
        Return EintragList
    End Function

    ''' <summary>
    ''' For a series reference only times of day are compared; a single reference must also fall on
    ''' a series day, checked on its end date. A start exactly at the reference's end counts as
    ''' after: reference ending 10:00 and series starting 10:00 give 0.
    ''' </summary>
    Public Overrides Function isAfter(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie() Then
            If DateDiff(DateInterval.Minute, TimeValue(Referenztermin.getDatumBis()), TimeValue(getDatumVon())) >= 0 Then
                Return True
            Else
                Return False
            End If
        Else
            If findetStattAm(Referenztermin.getDatumBis().Date) Then
                If DateDiff(DateInterval.Minute, TimeValue(Referenztermin.getDatumBis()), TimeValue(getDatumVon())) >= 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Mirrors isAfter: this series' end time must not be later than the reference's start time,
    ''' and single references are checked on their start date.
    ''' </summary>
    Public Overrides Function isBefore(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie() Then
            If DateDiff(DateInterval.Minute, TimeValue(getDatumBis()), TimeValue(Referenztermin.getDatumVon())) >= 0 Then
                Return True
            Else
                Return False
            End If
        Else
            If findetStattAm(Referenztermin.getDatumVon().Date) Then
                If DateDiff(DateInterval.Minute, TimeValue(getDatumBis()), TimeValue(Referenztermin.getDatumVon())) >= 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Overlaps only when it is neither wholly after nor wholly before the reference. A single
    ''' reference on days this series does not occur on never overlaps.
    ''' </summary>
    Public Overrides Function isOverlapping(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        ' A single appointment spanning several days is tested on both its start date and its end
        ' date.
        If Not Referenztermin.istSerie() AndAlso Not findetStattAm(Referenztermin.getDatumVon().Date) AndAlso Not findetStattAm(Referenztermin.getDatumBis().Date) Then
            Return False
        End If

        If isAfter(Referenztermin, Referenzdatum) Then
            Return False
        End If

        ' A series from 09:00 to 10:00 against a single reference from 10:00 to 11:00 on a series
        ' day: isAfter gets -120 and fails, isBefore gets 0 and succeeds, so there is no overlap.
        If isBefore(Referenztermin, Referenzdatum) Then
            Return False
        End If

        Return True
    End Function
End Class
