' Rebuilds the calendar's day grids and their pre-rendered page bitmaps from the database. It can
' do this for a date range across every cached page, for the page currently shown, or for a single
' clicked grid. Each cached page index pairs an array of Class_Termin_Grid in
' BMP_KalGridZuBMPArrays with a bitmap in BMP_KalGrid. The refresh methods clone that bitmap,
' reload each selected grid's appointments through DBGetTermineZuRessourceUndDatum, sort them with
' ClassTerminComparer, draw the grid onto the clone and store copies back into both arrays. The
' thr_/Thr_ methods carry MethodImplOptions.Synchronized, so per form instance only one of them
' runs at a time; they set RefreshRunning while working and read cancel and close-after flags set
' elsewhere.
Imports System
Imports System.Xml.Serialization
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO.File
Imports System.Runtime.CompilerServices


Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm


    ''Zähl-Variable


    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub thr_RefreshAllGridsByDate(ByVal WaitText As String)

        ' Walks every cached page index and redraws the grids whose Datum lies between
        ' WorkerRefreshGridByDateInCurrentBMP_StartDate and _EndDate inclusive, republishing the
        ' page after each grid it draws.
        RefreshRunning = True
        ' The page set current at the start is remembered, so a page reaches the PictureBox only
        ' if BMP_Count_Akt_s still has this value when a grid finishes.
        Dim counter_Akt_Satz As Integer = BMP_Count_Akt_s
        Dim Erledigt As Boolean = True

        For counter = 0 To BMP_KalGridZuBMPArrays.Length - 1

            Dim TerminGridArray() As Class_Termin_Grid
            ' Assigning the array copies only its reference, so _TerminGrid below is the cached
            ' grid object itself and ClearAllTermine and the new Termine apply to the stored page
            ' directly.
            TerminGridArray = BMP_KalGridZuBMPArrays(counter)

            'bearbeite nur, wenn 'was drin' ist
            If TerminGridArray IsNot Nothing Then
                ' Erledigt becomes True on success and in the Catch alike, so the Do block runs
                ' exactly once per non-empty index and the exception is swallowed.
                Erledigt = True
                ' On an exception the rest of this index is skipped. Grids published before the
                ' failure stay stored.
                Do

                    Dim BMP As Bitmap = Nothing
                    Dim Grafik As Graphics = Nothing
                    Try

                        ' Drawing happens on a clone, so the stored page bitmap stays intact until
                        ' a finished copy replaces it; the clone is disposed in Finally.
                        BMP = CType(BMP_KalGrid(counter).Clone, Bitmap)



                        Grafik = Graphics.FromImage(BMP)
                        Dim _TerminGrid As Class_Termin_Grid

                        For counter2 = 0 To TerminGridArray.Length - 1
                            _TerminGrid = TerminGridArray(counter2)

                            ' With the cancel flag set, each remaining grid is skipped, but both
                            ' loops still run to their end and nothing more is published.
                            If WorkerRefreshGridByDateInCurrentBMP_Cancel = True Then
                            ElseIf _TerminGrid.Datum >= WorkerRefreshGridByDateInCurrentBMP_StartDate And _TerminGrid.Datum <= WorkerRefreshGridByDateInCurrentBMP_EndDate Then
                                ' The grid's appointments are cleared and replaced by a fresh list
                                ' built from the database, rather than merged with what the grid
                                ' held before.
                                _TerminGrid.ClearAllTermine(False)
                                Dim comparer As New ClassTerminComparer
                                Dim alTermine As New ArrayList

                                Dim _tc As ClassTerminCollection
                                _tc = DBGetTermineZuRessourceUndDatum(_TerminGrid.Tag, _TerminGrid.Datum, Nothing)
                                ' This instance only supplies the runtime type to compare against;
                                ' GetType Is matches ClassSerienTermin exactly, so an instance of
                                ' a subclass would take the plain branch and be added unchanged.
                                Dim _StPR As New ClassSerienTermin
                                For Each termin2 As ClassTermin In _tc

                                    'termin auf zwängen / einschränken
                                    If termin2.GetType Is _StPR.GetType Then
                                        _StPR = CType(termin2, ClassSerienTermin)
                                        ' Series entries for which findetStattAm returns False are
                                        ' left out of this day.
                                        If _StPR.findetStattAm(_TerminGrid.Datum) Then

                                            'so stellen da der neue termin der gleiche von..bis ist
                                            termin2.setDatumVon(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumVon.Hour, termin2.getDatumVon.Minute, termin2.getDatumVon.Second))
                                            ' Moves the series entry onto the grid's day while
                                            ' keeping its clock times: an entry from 09:30 to
                                            ' 10:15 on its first day becomes 09:30:00 to 10:15:00
                                            ' on the grid's day, with milliseconds dropped. The
                                            ' object returned by the query is changed itself.
                                            termin2.setDatumBis(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumBis.Hour, termin2.getDatumBis.Minute, termin2.getDatumBis.Second))
                                            alTermine.Add(termin2)
                                        End If

                                    Else
                                        alTermine.Add(termin2)
                                    End If
                                Next


                                'hintergrund abschalten, wenn feiertag
                                If Grid_FeiertageAnzeigen Then
                                    ' The holiday check sees the unsorted list. On a holiday the
                                    ' grid takes the Grid_HintergrundDeaktivieren setting rather
                                    ' than a fixed True; otherwise its previous flag value is left
                                    ' as it was.
                                    If DateIsFeiertag(_TerminGrid.Datum, _TerminGrid.Tag, alTermine) Then
                                        _TerminGrid.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                                    End If
                                End If
                                ' Sorting with ClassTerminComparer gives the order that
                                ' TerminGridNeedRefresh relies on when it compares stored and
                                ' fresh appointments position by position.
                                alTermine.Sort(comparer)

                                _TerminGrid.Termine = alTermine
                                _TerminGrid.Style = Grid_Style
                                ' All grids of this index draw onto the same Graphics. The clone
                                ' therefore accumulates each grid redrawn so far, and each publish
                                ' below stores the page as complete as it is at that moment.
                                _TerminGrid.Draw(Grafik, Panel_Kalender.BackColor, False)
                                TerminGridArray(counter2) = _TerminGrid

                                ' Publishing happens after every in-range grid, not once per page.
                                ' If the user switched from page set 2 to 3 during the refresh,
                                ' this index is no longer shown and is at most stored by the
                                ' ElseIf.
                                If BMP_Count_Akt = counter And BMP_Count_Akt_s = counter_Akt_Satz Then
                                    'aktueller Satz soll unbedingt aktualisiert werden
                                    SyncLock BMP_KalGridZuBMPArrays(counter)
                                        BMP_KalGridZuBMPArrays(counter) = TerminGridArray
                                    End SyncLock
                                    SyncLock BMP_KalGrid(counter)
                                        ' A separate clone is stored because BMP itself is
                                        ' disposed in Finally once the index is finished.
                                        BMP_KalGrid(counter) = BMP.Clone
                                    End SyncLock

                                    SyncLock PicBox_Kalender
                                        ' The UI thread gets its own clone because BeginInvoke
                                        ' runs the assignment later, possibly after BMP is
                                        ' disposed; the lock is released before that assignment
                                        ' executes.
                                        Dim img As Image = CType(BMP.Clone, Bitmap)
                                        Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                                    End SyncLock

                                ElseIf counter > 0 And counter < BMP_PicCount Then
                                    'alles vorher wird nicht eingeblendet
                                    SyncLock BMP_KalGridZuBMPArrays(counter)
                                        BMP_KalGridZuBMPArrays(counter) = TerminGridArray
                                    End SyncLock
                                    SyncLock BMP_KalGrid(counter)
                                        BMP_KalGrid(counter) = BMP.Clone
                                    End SyncLock

                                End If

                            End If

                        Next
                        Erledigt = True

                    Catch ex As Exception

                        Erledigt = True
                    Finally
                        ' Both objects are created anew for each index, so they are released here
                        ' even when drawing failed partway.
                        If Grafik IsNot Nothing Then Grafik.Dispose()
                        If BMP IsNot Nothing Then BMP.Dispose()
                    End Try

                Loop Until Erledigt = True

            End If

        Next
        RefreshRunning = False
        ' A close requested through WorkerRefreshAllGridsByDate_CloseAfter is carried out only
        ' here, after the whole pass and the flag reset.
        If WorkerRefreshAllGridsByDate_CloseAfter = True Then
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Same per-grid refresh as thr_RefreshAllGridsByDate, limited to the page index shown when the
    ''' call starts. Exceptions are not caught here, so they reach the caller before the flag reset,
    ''' disposal and close check run.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub thr_RefreshGridbyDateInCurrentBMP()
        RefreshRunning = True
        Dim BMP As Bitmap

        BMP = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
        Dim Grafik As Graphics
        Grafik = Graphics.FromImage(BMP)


        ' counter_Akt fixes the page index for the whole run; the live BMP_Count_Akt is compared
        ' with it later to decide whether the result is still on screen.
        Dim counter_Akt As Integer = BMP_Count_Akt
        Dim counter_Akt_Satz As Integer = BMP_Count_Akt_s


        Dim TerminGridArray() As Class_Termin_Grid


        ' Precondition: the current slot must hold a Class_Termin_Grid array; if it is Nothing,
        ' the cast yields Nothing and the Length access below throws.
        TerminGridArray = CType(BMP_KalGridZuBMPArrays(counter_Akt), Class_Termin_Grid())
        Dim _TerminGrid As Class_Termin_Grid


        For counter2 = 0 To TerminGridArray.Length - 1


            _TerminGrid = TerminGridArray(counter2)

            ' As in the all-pages refresh, cancelling skips each remaining grid without leaving
            ' the loop.
            If WorkerRefreshGridByDateInCurrentBMP_Cancel = True Then
            ElseIf _TerminGrid.Datum >= WorkerRefreshGridByDateInCurrentBMP_StartDate And _TerminGrid.Datum <= WorkerRefreshGridByDateInCurrentBMP_EndDate Then
                _TerminGrid.ClearAllTermine(False)
                Dim comparer As New ClassTerminComparer
                Dim alTermine As New ArrayList

                Dim _tc As ClassTerminCollection
                _tc = DBGetTermineZuRessourceUndDatum(_TerminGrid.Tag, _TerminGrid.Datum, Nothing)
                Dim _StPR As New ClassSerienTermin
                For Each termin2 As ClassTermin In _tc

                    'termin auf zwängen / einschränken
                    If termin2.GetType Is _StPR.GetType Then
                        _StPR = CType(termin2, ClassSerienTermin)
                        If _StPR.findetStattAm(_TerminGrid.Datum) Then

                            'so stellen da der neue termin der gleiche von..bis ist
                            termin2.setDatumVon(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumVon.Hour, termin2.getDatumVon.Minute, termin2.getDatumVon.Second))
                            termin2.setDatumBis(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumBis.Hour, termin2.getDatumBis.Minute, termin2.getDatumBis.Second))
                            alTermine.Add(termin2)
                        End If

                    Else
                        alTermine.Add(termin2)
                    End If
                Next



                'hintergrund abschalten, wenn feiertag
                If Grid_FeiertageAnzeigen Then
                    If DateIsFeiertag(_TerminGrid.Datum, _TerminGrid.Tag, alTermine) Then
                        _TerminGrid.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                    End If
                End If

                alTermine.Sort(comparer)




                _TerminGrid.Termine = alTermine
                _TerminGrid.Style = Grid_Style
                _TerminGrid.Draw(Grafik, Panel_Kalender.BackColor, False)
                TerminGridArray(counter2) = _TerminGrid

                ' If the user moved to another page or page set meanwhile, the result is not shown
                ' and is stored only when counter_Akt lies between 1 and BMP_PicCount - 1.
                If BMP_Count_Akt = counter_Akt And BMP_Count_Akt_s = counter_Akt_Satz Then
                    'aktueller Satz soll unbedingt aktualisiert werden
                    SyncLock BMP_KalGridZuBMPArrays(counter_Akt)
                        BMP_KalGridZuBMPArrays(counter_Akt) = TerminGridArray
                    End SyncLock
                    SyncLock BMP_KalGrid(counter_Akt)
                        BMP_KalGrid(counter_Akt) = CType(BMP.Clone, Bitmap)
                    End SyncLock

                    SyncLock PicBox_Kalender
                        Dim img As Image = CType(BMP.Clone, Bitmap)
                        Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                    End SyncLock

                ElseIf counter_Akt > 0 And counter_Akt < BMP_PicCount Then
                    'alles vorher wird nicht eingeblendet
                    SyncLock BMP_KalGridZuBMPArrays(counter_Akt)
                        BMP_KalGridZuBMPArrays(counter_Akt) = TerminGridArray
                    End SyncLock
                    SyncLock BMP_KalGrid(counter_Akt)
                        BMP_KalGrid(counter_Akt) = CType(BMP.Clone, Bitmap)
                    End SyncLock

                End If

            End If

        Next
        ' These run only on normal completion; the stored and shown images are independent clones,
        ' so disposing BMP leaves them intact.
        Grafik.Dispose()
        BMP.Dispose()
        RefreshRunning = False


        If WorkerRefreshGridByDateInCurrentBMP_CloseAfter = True Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Overload that keeps a Form_BitteWarten dialog open during the refresh. Its Finally disposes
    ''' the working bitmap and the dialog even when an exception propagates, while RefreshRunning is
    ''' reset only on the normal path inside Try.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub thr_RefreshGridbyDateInCurrentBMP(ByVal WaitTxt As String)

        Dim FormWarten As New Form_BitteWarten
        FormWarten.Show()

        RefreshRunning = True
        Dim BMP As Bitmap = Nothing
        Dim Grafik As Graphics = Nothing
        Try

        BMP = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)

        Grafik = Graphics.FromImage(BMP)

        Dim counter_Akt As Integer = BMP_Count_Akt
        Dim counter_Akt_Satz As Integer = BMP_Count_Akt_s


        Dim TerminGridArray() As Class_Termin_Grid
        TerminGridArray = CType(BMP_KalGridZuBMPArrays(counter_Akt), Class_Termin_Grid())
        Dim _TerminGrid As Class_Termin_Grid
        For counter2 = 0 To TerminGridArray.Length - 1

            _TerminGrid = TerminGridArray(counter2)

            If WorkerRefreshGridByDateInCurrentBMP_Cancel = True Then
            ElseIf _TerminGrid.Datum >= WorkerRefreshGridByDateInCurrentBMP_StartDate And _TerminGrid.Datum <= WorkerRefreshGridByDateInCurrentBMP_EndDate Then
                _TerminGrid.ClearAllTermine(False)
                Dim comparer As New ClassTerminComparer
                Dim alTermine As New ArrayList

                Dim _tc As ClassTerminCollection
                _tc = DBGetTermineZuRessourceUndDatum(_TerminGrid.Tag, _TerminGrid.Datum, Nothing)
                Dim _StPR As New ClassSerienTermin
                For Each termin2 As ClassTermin In _tc

                    'termin auf zwängen / einschränken
                    If termin2.GetType Is _StPR.GetType Then
                        _StPR = CType(termin2, ClassSerienTermin)
                        If _StPR.findetStattAm(_TerminGrid.Datum) Then

                            'so stellen da der neue termin der gleiche von..bis ist
                            termin2.setDatumVon(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumVon.Hour, termin2.getDatumVon.Minute, termin2.getDatumVon.Second))
                            termin2.setDatumBis(New Date(_TerminGrid.Datum.Year, _TerminGrid.Datum.Month, _TerminGrid.Datum.Day, termin2.getDatumBis.Hour, termin2.getDatumBis.Minute, termin2.getDatumBis.Second))
                            alTermine.Add(termin2)
                        End If

                    Else
                        alTermine.Add(termin2)
                    End If
                Next


                'hintergrund abschalten, wenn feiertag
                If Grid_FeiertageAnzeigen Then
                    If DateIsFeiertag(_TerminGrid.Datum, _TerminGrid.Tag, alTermine) Then
                        _TerminGrid.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                    End If
                End If


                alTermine.Sort(comparer)

                _TerminGrid.Termine = alTermine
                _TerminGrid.Style = Grid_Style
                _TerminGrid.Draw(Grafik, Panel_Kalender.BackColor, False)
                TerminGridArray(counter2) = _TerminGrid

                If BMP_Count_Akt = counter_Akt And BMP_Count_Akt_s = counter_Akt_Satz Then
                    'aktueller Satz soll unbedingt aktualisiert werden
                    SyncLock BMP_KalGridZuBMPArrays(counter_Akt)
                        BMP_KalGridZuBMPArrays(counter_Akt) = TerminGridArray
                    End SyncLock
                    SyncLock BMP_KalGrid(counter_Akt)
                        BMP_KalGrid(counter_Akt) = CType(BMP.Clone, Bitmap)
                    End SyncLock

                    SyncLock PicBox_Kalender
                        Dim img As Image = CType(BMP.Clone, Bitmap)
                        Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                    End SyncLock

                ElseIf counter_Akt > 0 And counter_Akt < BMP_PicCount Then
                    'alles vorher wird nicht eingeblendet
                    SyncLock BMP_KalGridZuBMPArrays(counter_Akt)
                        BMP_KalGridZuBMPArrays(counter_Akt) = TerminGridArray
                    End SyncLock
                    SyncLock BMP_KalGrid(counter_Akt)
                        BMP_KalGrid(counter_Akt) = CType(BMP.Clone, Bitmap)
                    End SyncLock

                End If

            End If

        Next
        RefreshRunning = False
        Finally
            If Grafik IsNot Nothing Then Grafik.Dispose()
            If BMP IsNot Nothing Then BMP.Dispose()
            ' Closing and disposing in Finally removes the wait dialog whether or not the refresh
            ' throws.
            FormWarten.Close()
            FormWarten.Dispose()
        End Try
        ' With no Catch above, this check is reached only when the Try block completed without an
        ' exception.
        If WorkerRefreshGridByDateInCurrentBMP_CloseAfter = True Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the page bitmaps through ZeichneGrids while holding three per-slot locks. Slot
    ''' counter starts counter * AnzahlTageAnzeigen days after bmp_Start_Datum, e.g. with 7 days per
    ''' page slot 2 starts 14 days after it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub Thr_RefreshBMPArrays()
        RefreshRunning = True
        ' An exception ends the loop silently and skips the close.
        Try
            ' The upper bound Length - 2 leaves the last slot of BMP_KalGrid out of the redraw.
            For counter = 0 To BMP_KalGrid.Length - 2

                ' BMP_X_NeedRefresh returns True on every path, so each slot in range is redrawn.
                If BMP_X_NeedRefresh(counter, False) Then
                    ' The locks are nested as BMP_KalGrid, BMP_KalUeb, BMP_KalUebDat; code that
                    ' takes the same locks in another order could deadlock against this loop.
                    SyncLock BMP_KalGrid(counter)
                        SyncLock BMP_KalUeb(counter)
                            SyncLock BMP_KalUebDat(counter)
                                ZeichneGrids(counter, False, bmp_Start_Datum.AddDays(counter * AnzahlTageAnzeigen))
                            End SyncLock
                        End SyncLock
                    End SyncLock

                End If

                ' Cancel is checked after each slot is drawn. Otherwise the displayed slot is
                ' shown as soon as it is finished, without waiting for the rest.
                If WorkerArrayListcancel = True Then
                    ' Assigning Length - 1 puts the loop variable past the Length - 2 bound, so
                    ' the For ends at Next and the flag reset and close check below still run.
                    counter = BMP_KalGrid.Length - 1
                ElseIf counter = BMP_Count_Akt And BMP_Count_Akt <> BMP_KalGrid.Length - 1 Then
                    'sobald das grid da ist auch einblenden
                    BMP_Show_Image()
                End If

            Next
            RefreshRunning = False

            If WorkerArrayListCloseAfter = True Then
                Me.Close()
            End If
        Catch ex As Exception
            ' Only the flag is reset here; slots drawn before the failure keep their new content.
            RefreshRunning = False
        End Try


    End Sub

    ''' <summary>
    ''' Redraws the current page via ZeichneGrids and shows it unless cancelled. Unlike
    ''' Thr_RefreshBMPArrays, the start date is offset by the page set BMP_Count_Akt_s rather than
    ''' the page index, e.g. set 3 with 7 days per page starts 21 days after bmp_Start_Datum.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub Thr_RefreshCurrentBMP()

        RefreshRunning = True
        If BMP_X_NeedRefresh(BMP_Count_Akt, True) Then
            ZeichneGrids(BMP_Count_Akt, False, bmp_Start_Datum.AddDays(BMP_Count_Akt_s * AnzahlTageAnzeigen))
        End If

        ' Cancel suppresses only the display step; the page has already been redrawn, and the flag
        ' reset and close-after check still follow.
        If WorkerCurrentBMPcancel = True Then
        Else
            BMP_Show_Image()
        End If
        RefreshRunning = False
        If WorkerCurrentBMPCloseAfter = True Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Decides whether a grid's stored appointments still match the database. A grid dated today
    ''' always needs a refresh; otherwise the freshly sorted list is compared by count and then by
    ''' getID position by position. E.g. stored IDs 5, 7, 9 against fresh 5, 8, 9 differ at position
    ''' 1 and give True. Unlike the date-range refresh, series entries are not filtered by
    ''' findetStattAm here.
    ''' </summary>
    Public Function TerminGridNeedRefresh(ByVal TerminGrid As Class_Termin_Grid) As Boolean
        Dim NeedRefresh As Boolean = False

        Dim comparer As New ClassTerminComparer
        Dim alTermine As New ArrayList

        Dim _tc As ClassTerminCollection
        _tc = DBGetTermineZuRessourceUndDatum(TerminGrid.Tag, TerminGrid.Datum, Nothing)

        For Each termin2 As ClassTermin In _tc
            alTermine.Add(termin2)

        Next

        alTermine.Sort(comparer)




        Dim _Termin As ClassTermin
        Dim _Termin2 As ClassTermin
        ' Comparing short date strings ignores any time of day in TerminGrid.Datum.
        If TerminGrid.Datum.ToShortDateString = Date.Today.ToShortDateString Then
            NeedRefresh = True
        ElseIf alTermine.Count = TerminGrid.Termine.Count Then
            For i = 0 To alTermine.Count - 1
                _Termin = CType(alTermine(i), ClassTermin)
                _Termin2 = CType(TerminGrid.Termine(i), ClassTermin)
                If _Termin.getID <> _Termin2.getID Then
                    NeedRefresh = True
                    ' Setting i to the last index ends the loop after this pass, so the first
                    ' mismatch decides.
                    i = alTermine.Count - 1
                End If
            Next
        Else
            NeedRefresh = True
        End If


        Return NeedRefresh
    End Function


    ''' <summary>
    ''' Reloads the appointments of the grid matching ClickedGrid's Ressource and Datum and redraws
    ''' it onto a copy of the image currently shown. It then replaces the current page's grid array,
    ''' its bitmap and the shown image. Unlike the date-range refresh, series entries are not
    ''' filtered or moved to the day and no holiday check is made.
    ''' </summary>
    Public Sub RefreshClickedGrid()

        Dim BMP As Bitmap
        ' The base is the image PicBox_Kalender shows right now, not BMP_KalGrid(BMP_Count_Akt);
        ' New Bitmap copies it, so drawing leaves the displayed image unchanged until the swap
        ' below.
        BMP = New Bitmap(PicBox_Kalender.Image)
        Dim Grafik As Graphics
        Grafik = Graphics.FromImage(BMP)


        Dim Fertig As Boolean


        Dim TerminGridArray() As Class_Termin_Grid
        Dim OldTerminGridArray() As Class_Termin_Grid
        OldTerminGridArray = CType(BMP_KalGridZuBMPArrays(BMP_Count_Akt), Class_Termin_Grid())
        ' ReDim takes the upper bound, so Length - 1 gives the new array the same number of
        ' elements as the cached one.
        ReDim TerminGridArray(OldTerminGridArray.Length - 1)

        For counter = 0 To TerminGridArray.Length - 1
            TerminGridArray(counter) = New Class_Termin_Grid
        Next

        For counter = 0 To TerminGridArray.Length - 1
            ' Each element is replaced by its CloneMeTo copy, so the redraw works on copies and
            ' the cached array is replaced as a whole at the end.
            TerminGridArray(counter) = OldTerminGridArray(counter).CloneMeTo()
        Next

        Fertig = True

        For counter = 0 To TerminGridArray.Length - 1
            ' An exception skips only the current grid.
            Do
                Try
                    Dim _TerminGrid2 As Class_Termin_Grid
                    ' A second copy is taken per grid; only a matching grid's redrawn copy, cloned
                    ' once more, is written back into the array.
                    _TerminGrid2 = TerminGridArray(counter).CloneMeTo()

                    ' The grid is selected by Ressource and Datum, while the query below uses
                    ' ClickedGrid.Tag as the resource key.
                    If _TerminGrid2.Ressource = ClickedGrid.Ressource And _TerminGrid2.Datum = ClickedGrid.Datum Then

                        _TerminGrid2.ClearAllTermine(False)
                        Dim comparer As New ClassTerminComparer
                        Dim alTermine As New ArrayList

                        Dim _tc As ClassTerminCollection
                        _tc = DBGetTermineZuRessourceUndDatum(ClickedGrid.Tag, _TerminGrid2.Datum, Nothing)
                        For Each termin2 As ClassTermin In _tc
                            alTermine.Add(termin2)
                        Next

                        alTermine.Sort(comparer)

                        _TerminGrid2.Termine = alTermine
                        _TerminGrid2.Style = Grid_Style
                        _TerminGrid2.Draw(Grafik, Panel_Kalender.BackColor, False)

                        SyncLock TerminGridArray(counter)
                            TerminGridArray(counter) = _TerminGrid2.CloneMeTo()
                        End SyncLock

                    End If

                    ' Fertig is True on both paths, so the Do block runs once per grid.
                    Fertig = True
                Catch ex As Exception
                    Fertig = True
                End Try
            Loop Until Fertig = True

        Next

        ' The copied array replaces the cached page in one assignment, after every grid has been
        ' processed.
        SyncLock BMP_KalGridZuBMPArrays(BMP_Count_Akt)
            BMP_KalGridZuBMPArrays(BMP_Count_Akt) = TerminGridArray
        End SyncLock

        SyncLock BMP_KalGrid(BMP_Count_Akt)
            BMP_KalGrid(BMP_Count_Akt) = CType(BMP.Clone, Bitmap)
        End SyncLock

        SyncLock PicBox_Kalender
            ' Unlike the thr_ methods this assigns the control directly rather than through
            ' BeginInvoke, so it has to run on the thread that owns PicBox_Kalender, as WinForms
            ' requires.
            PicBox_Kalender.Image = CType(BMP.Clone, Bitmap)
        End SyncLock

        ' Only this working copy and its Graphics are disposed; the stored and shown images are
        ' separate clones.
        Grafik.Dispose()
        BMP.Dispose()

    End Sub

    ''' <summary>
    ''' Same redraw as RefreshClickedGrid, applied to the grid matching oldClickedGrid's Ressource
    ''' and Datum, with appointments loaded by oldClickedGrid.Tag.
    ''' </summary>
    Public Sub RefreshOldClickedGrid()

        Dim BMP As Bitmap
        BMP = New Bitmap(PicBox_Kalender.Image)
        Dim Grafik As Graphics
        Grafik = Graphics.FromImage(BMP)


        Dim Fertig As Boolean = True

        Dim TerminGridArray() As Class_Termin_Grid
        Dim OldTerminGridArray() As Class_Termin_Grid
        OldTerminGridArray = CType(BMP_KalGridZuBMPArrays(BMP_Count_Akt), Class_Termin_Grid())
        ReDim TerminGridArray(OldTerminGridArray.Length - 1)

        For counter = 0 To TerminGridArray.Length - 1
            TerminGridArray(counter) = New Class_Termin_Grid
        Next

        For counter = 0 To TerminGridArray.Length - 1
            TerminGridArray(counter) = OldTerminGridArray(counter).CloneMeTo()
        Next

        For counter = 0 To TerminGridArray.Length - 1
            Do
                Try
                    Dim _TerminGrid2 As Class_Termin_Grid
                    ' No second copy here: _TerminGrid2 is the element of the copied array itself,
                    ' so the write-back below reassigns the same object.
                    _TerminGrid2 = TerminGridArray(counter)

                    If _TerminGrid2.Ressource = oldClickedGrid.Ressource And _TerminGrid2.Datum = oldClickedGrid.Datum Then

                        _TerminGrid2.ClearAllTermine(False)
                        Dim comparer As New ClassTerminComparer
                        Dim alTermine As New ArrayList

                        Dim _tc As ClassTerminCollection
                        _tc = DBGetTermineZuRessourceUndDatum(oldClickedGrid.Tag, _TerminGrid2.Datum, Nothing)
                        For Each termin2 As ClassTermin In _tc
                            alTermine.Add(termin2)
                        Next

                        alTermine.Sort(comparer)

                        _TerminGrid2.Termine = alTermine
                        _TerminGrid2.Style = Grid_Style
                        _TerminGrid2.Draw(Grafik, Panel_Kalender.BackColor, False)
                        TerminGridArray(counter) = _TerminGrid2

                    End If

                    Fertig = True
                Catch ex As Exception
                    Fertig = True
                End Try
            Loop Until Fertig = True

        Next

        SyncLock BMP_KalGridZuBMPArrays(BMP_Count_Akt)
            BMP_KalGridZuBMPArrays(BMP_Count_Akt) = TerminGridArray
        End SyncLock

        SyncLock BMP_KalGrid(BMP_Count_Akt)
            BMP_KalGrid(BMP_Count_Akt) = CType(BMP.Clone, Bitmap)
        End SyncLock

        SyncLock PicBox_Kalender
            PicBox_Kalender.Image = CType(BMP.Clone, Bitmap)
        End SyncLock

        Grafik.Dispose()
        BMP.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True on every path, as NeedRefresh starts True and the Nothing check only sets it to
    ''' True again; neither argument changes the result. Declared without As, the result is returned
    ''' as Object.
    ''' </summary>
    Public Function BMP_X_NeedRefresh(ByVal counter As Integer, ByVal CurrentBMP As Boolean)
        Dim NeedRefresh As Boolean = True
        If BMP_KalGridZuBMPArrays(counter) Is Nothing Then
            NeedRefresh = True
        End If

        Return NeedRefresh
    End Function


End Class
