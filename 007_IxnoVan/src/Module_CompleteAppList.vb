''' <summary>
''' Module to collect all appointments into collection colAlleTermine_pub (list all appointments)
''' Collection is collected in thread
''' And searched/queried within threads by ComplAppList_SearchWithText() in  IxnoVan Module and PraxisVitalUnified
''' </summary>
Friend Module Module_CompleteAppList


    Public colAlleTermine_pub As New ClassTerminCollection

    Public dComplAppList_StartDatum As Date
    Public dComplAppList_EndeDatum As Date
    Dim iAlleTermine As Integer

    Public wGetTermine As Threading.Thread
    Public WithEvents timerGetTermine As New Timer

    Public PrefetchForm As New FormComplAppList_Status

    Dim iCountTermine As Integer = 0
    Dim ThreadCount As Integer = 0

    Private complAppListRenew_Running As Boolean = False
    Public LastChangeId As Integer

    ''' <summary>
    ''' Exact start date of the complete appointment list.
    ''' Is used to access subscript of appointments > index = GetIndexFromDay(today) = today.subtract(ml_StartDate).days
    ''' </summary>
    Public ml_StartDate As DateTime

    Public ml_Termine(10000) As ClassTerminCollection


    Public Function ml_GetIndexFromDay(ThisDate As DateTime) As Integer

        ' Whole days from ml_StartDate to ThisDate, used as the index into ml_Termine. Example:
        ' ml_StartDate on the 1st at 00:00 and ThisDate on the 3rd gives 2. Dates before
        ' ml_StartDate give negative values.
        ml_GetIndexFromDay = DateDiff(DateInterval.Day, ml_StartDate, ThisDate)
    End Function


    Public Sub ml_InitTerminList()
        ' ml_Termine(10000) has 10001 slots (0 to 10000). Each one gets an empty collection so an
        ' indexed day never holds Nothing.
        For i = 0 To ml_Termine.Length - 1
            ml_Termine(i) = New ClassTerminCollection
        Next
    End Sub


    Public Sub StartCompleteAppList_RenewBackround(StartDatum As DateTime, Tage As Integer, Optional ShowForm As Boolean = False)
        ' Only one renew runs at a time. The flag is set here and cleared at the end of
        ' thrRenewAppointments.
        If complAppListRenew_Running = False Then
            PrefetchForm = New FormComplAppList_Status
            If ShowForm Then
                PrefetchForm.Show()
            End If

            Dim ths As New System.Threading.ParameterizedThreadStart(AddressOf thrRenewAppointments)
            wGetTermine = New System.Threading.Thread(ths)
            ' A background thread does not keep the process alive when the application closes.
            wGetTermine.Priority = Threading.ThreadPriority.Lowest
            wGetTermine.IsBackground = True
            ' thrRenewAppointments reads these values by position: 0 = StartDatum, 1 = Tage, 2 =
            ' ShowForm.
            wGetTermine.Start(New Object() {StartDatum, Tage, ShowForm})

            complAppListRenew_Running = True
        End If
    End Sub

    Public Sub thrRenewAppointments(ByVal Parameter As Object)

        Dim StartDatum As DateTime
        Dim Tage As Integer
        Dim ShowForm As Boolean

        StartDatum = Parameter(0) ' First Parameter
        Tage = Parameter(1)
        ShowForm = Parameter(2)

        Dim RessListe As ClassRessourceCollection = DBGetAlleRessourcen()
        Dim tempSId As String = ""
        Dim TerminListe_JungeVersion As New ClassTerminCollection
        Dim alteTermineListe As New ClassTerminCollection
        Dim TempTList As ClassTerminCollection

        If ShowForm Then
            PrefetchForm.StatusLabelValue = "Aktualisiere Termine... "
            'Remember: GetTermine... is threadsave
        End If

        iCountTermine = 0

        Dim ladeChangeId As Integer = DBGlobTermList_GetLastChangeIndex() ' 1st: Get last changeindex BEFORE loading all termine from db.  Thus no termine are missed at load time.

        For Each Uebler As ClassRessource In RessListe
            ' Loads each resource's appointments from StartDatum to StartDatum plus Tage days.
            TempTList = DBGetTermineZuRessourceUndDatumsintervall(Uebler.getID, StartDatum, StartDatum.AddDays(Tage), Nothing, False)
            iCountTermine += 1

            For Each einTermin As ClassTermin In TempTList
                'UI should not be involved in every datarow used: redo in Form.Refresh Method

                If ShowForm Then
                    ' iCountTermine counts resources, not appointments. Example: 3 of 12 resources
                    ' done gives 3 * 100 / 12 = 25. A resource with no appointments does not move
                    ' the bar.
                    PrefetchForm.Invoke(Sub() PrefetchForm.ProgressbarValue = iCountTermine * 100 / RessListe.Count)
                End If


                SyncLock alteTermineListe
                    alteTermineListe.Add(einTermin)
                End SyncLock

                Try

                Catch ex As Exception

                End Try

            Next
        Next

        SyncLock colAlleTermine_pub
            ' The list is built locally and taken over only when complete, into the same object,
            ' so every SyncLock on colAlleTermine_pub guards the one list. LastChangeId goes back
            ' to the index read before the load, so ComplAppList_AddChanges applies again the
            ' changes made during the load, which the new list may lack.
            colAlleTermine_pub.Clear()
            For Each einTermin As ClassTermin In alteTermineListe
                DirectCast(colAlleTermine_pub, IList).Add(einTermin)
            Next
            LastChangeId = ladeChangeId
        End SyncLock

        If ShowForm Then
            ' The status form belongs to the UI thread: under Mono, closing it from this thread hangs the UI.
            PrefetchForm.Invoke(Sub() PrefetchForm.Close())
            PrefetchForm.Dispose()
        End If

        complAppListRenew_Running = False
        AlleTermineGeladen = True ' Modified to indicate if month thread is already started 
        ' Set only after the new list is taken over, so ComplAppList_AddChanges does not apply
        ' changes before the full list is in place.
        StartFinished = True


    End Sub

    ''' <summary>
    ''' After each appointment open/close in global appointment list the appointment is renewed in the complete appointment list
    ''' </summary>
    Function ComplAppList_AddChanges() As Boolean
        Dim iTermId As Integer

        ComplAppList_AddChanges = True
        Try
            If GlobaleTerminListe And StartFinished Then
                ' 1st: Get new LastChangeId = MAX(Id)
                Dim NewChangeId As Integer = DBGlobTermList_GetLastChangeIndex()

                ' -9999 marks a failed read of the change index. LastChangeId stays unchanged, so
                ' the same changes are fetched again on the next call.
                If NewChangeId = -9999 Then
                    ComplAppList_AddChanges = False
                    Exit Function
                End If

                ' Under the list's lock, so a renew cannot take over its list and reset LastChangeId
                ' while these changes are applied.
                SyncLock colAlleTermine_pub
                For Each Datarow As ClassTermin In DBGlobTermList_GetTermineFromLastIndex(LastChangeId)
                    iTermId = Datarow.getID
                    ' The old copy is removed first, so a changed appointment replaces its entry
                    ' instead of being added twice. Rows marked "<deleted>" are only removed.
                    ComplAppList_DelAppointment(Datarow)
                    If Datarow.getText <> "<deleted>" Then
                        ComplAppList_AddAppointment(Datarow)
                    End If

                Next

                ' Advanced only after every change since the old index has been applied.
                LastChangeId = NewChangeId
                End SyncLock
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' ComplAppList_SearchWithText searches colAlleTermine_pub = Global Termin Collection and returns the hits sorted by date
    ''' </summary>
    Public Function ComplAppList_SearchWithText(Pattern As String, Optional AbDatum As DateTime = Nothing) As ClassTerminCollection

        Dim AlleTermine As New ClassTerminCollection
        Dim searchString As String = ""
        Dim einTermin As ClassTermin

        SyncLock colAlleTermine_pub
        For Each Termin As ClassTermin In colAlleTermine_pub
            searchString = Termin.getText.ToUpper + " " + Termin.Pat_NR_AIS.ToUpper + " " + Termin.PatName_text.ToUpper

            If searchString.Contains(Pattern.ToUpper) Then
                ' Without AbDatum no date filter applies. With it, only appointments starting
                ' after midnight of that day are kept. An appointment at exactly 00:00 is
                ' excluded.
                If AbDatum <> Nothing Then
                    If Termin.getDatumVon > New DateTime(AbDatum.Year, AbDatum.Month, AbDatum.Day, 0, 0, 0) Then
                        AlleTermine.Add(Termin)
                    End If
                Else
                    AlleTermine.Add(Termin)
                End If
            End If
        Next
        End SyncLock

        ' Sortieren


        For i = 0 To AlleTermine.Count - 1
            ' Ascending by start time. Items are swapped only when strictly later, so equal start
            ' times keep the order they were found in.
            For j = 0 To AlleTermine.Count - 2 - i
                If AlleTermine.Item(j).getDatumVon > AlleTermine.Item(j + 1).getDatumVon Then
                    einTermin = AlleTermine.Item(j)
                    AlleTermine.Item(j) = AlleTermine.Item(j + 1)
                    AlleTermine.Item(j + 1) = einTermin
                End If
            Next
        Next

        ComplAppList_SearchWithText = AlleTermine


    End Function


    Sub ComplAppList_AddAppointment(Termin As ClassTermin)
        Try
            SyncLock colAlleTermine_pub
                colAlleTermine_pub.Add(Termin)
            End SyncLock
        Catch ex As Exception
            MessageBox.Show("Fehler: ComplAppList_AddAppointment()" + vbNewLine + vbNewLine + "Der Fehlercode wurde NICHT in die Zwischenablage kopiert. ")
        End Try

    End Sub

    Sub ComplAppList_DelAppointment(Termin As ClassTermin)
        Dim AktuellerTermin As ClassTermin
        Try
            Try
                ' Iterates backwards so Remove(i) does not shift items still to be visited. Only
                ' the first match from the end is removed.
                SyncLock colAlleTermine_pub
                For i = colAlleTermine_pub.Count - 1 To 0 Step -1
                    AktuellerTermin = colAlleTermine_pub.Item(i)
                    If Termin.getID = AktuellerTermin.getID Then
                        colAlleTermine_pub.Remove(i)
                        Exit Sub
                    End If
                Next
                End SyncLock
            Catch ex As Exception
                MessageBox.Show("Fehler ComplAppList_DelAppointment" + vbNewLine + ex.Message)
            End Try
        Catch ex2 As Exception
            MessageBox.Show("Fehler: ComplAppList_DelAppointment()" + vbNewLine + vbNewLine + "Ich hab den Text NICHT in die Zwischenablage kopiert. ")
        End Try

    End Sub

    Sub ComplAppList_DelDay(Day As Date)
        SyncLock colAlleTermine_pub
        With colAlleTermine_pub
            For i = .Count - 1 To 0 Step -1
                Dim curTermin As ClassTermin = colAlleTermine_pub.Item(i)
                ' Compares short date strings, so the time of day is ignored.
                If curTermin.getDatumVon.ToShortDateString = Day.ToShortDateString Then
                    colAlleTermine_pub.Remove(i)
                End If
            Next
        End With
        End SyncLock
    End Sub

    ''' <summary>
    ''' Adds without removing anything. Calling ComplAppList_DelDay for the same day first keeps the
    ''' day free of duplicates.
    ''' </summary>
    Sub ComplAppList_AddDay(Day As Date)
        Dim RessListe As ClassRessourceCollection = DBGetAlleRessourcen()
        For Each Uebler As ClassRessource In RessListe
            Dim TempTermin As ClassTerminCollection = DBGetTermineZuRessourceUndDatum(Uebler, Day, Nothing)
            For Each einTermin As ClassTermin In TempTermin
                SyncLock colAlleTermine_pub
                    colAlleTermine_pub.Add(einTermin)
                End SyncLock
            Next
        Next
    End Sub

End Module
