' Builds and maintains the form's paged bitmap calendar, in which each page covers
' AnzahlTageAnzeigen days for every selected resource. Three parallel image arrays (BMP_KalGrid,
' BMP_KalUeb, BMP_KalUebDat) and the grid-object array BMP_KalGridZuBMPArrays share one page
' index; BMP_Count_Akt picks the page on screen and BMP_Count_Akt_s picks the selected page.
' SettingsChangeBegin greys the display, reallocates the arrays and raises the worker cancel
' flags, and SettingsChangeEnd reloads grid settings and clears them, so the two are used as a
' pair. Refresh work runs on background threads started by the Start methods, which refuse to
' start while RefreshRunning is set. Page indexes queued in Stack are consumed one per call by
' thr_RefreshGridsByIndex, which redraws that page and marshals the result to the PictureBox
' through BeginInvoke.
Option Explicit On

Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm
    'BMP_Kalender

    'Common:

    'Picturebox_Größe
    'Daten für Kalendergrids(Termine):
    'Daten für Kalendergrids(Standalone):

    '"Funktionsvariablen":

    Public Sub BMP_Set_Settings()
        ' One grid per day per selected resource, so 7 days with 2 resources gives 14 grids.
        BMP_GridCount = AnzahlTageAnzeigen * GetSelectedRessourcen().Count
        ' With zero grids this becomes ReDim x(-1), which leaves an empty array.
        ReDim KalGridjeArray(BMP_GridCount - 1)
        If BMP_GridCount > 0 Then
            If TStripMenuItem_OptimaleBreite.Checked Then
                ' Splits the panel width, less 20 pixels, evenly and rounds down. A 1020-pixel
                ' panel with 10 grids gives Int(1000/10) = 100 pixels per grid.
                BMP_GridBreite = CInt(Int((Panel_Kalender.Width - 20) / BMP_GridCount))
            Else
                BMP_GridBreite = CInt(Int(TStripComboBox_Breite.Text))
            End If
        Else
            ' This placeholder only applies when there are no grids. BMP_Breite then still comes
            ' out as 0 * 50 = 0.
            BMP_GridBreite = 50
        End If
        ' Keeps a 50-pixel floor for both the computed and the typed width. With 30 grids on a
        ' 1020-pixel panel, Int(1000/30) = 33 is raised to 50, and the bitmap then grows wider
        ' than the panel.
        If BMP_GridBreite < 50 Then
            BMP_GridBreite = 50
        End If
        ' The total bitmap width is the grid count times the clamped grid width, so the
        ' shared-width picture boxes below line up grid for grid.
        BMP_Breite = BMP_GridCount * BMP_GridBreite
        ' The height comes from the panel when optimal height is checked, otherwise from the text
        ' box, and falls back to 300 when the box is empty.
        If TStripMenuItem_OptimaleHoehe.Checked Then
            BMP_Hoehe = Panel_Kalender.Height
        ElseIf ToolStripTextBox_Hoehe.Text.Length > 0 Then
            BMP_Hoehe = CInt(Int(ToolStripTextBox_Hoehe.Text))
        Else
            BMP_Hoehe = 300
        End If
        ' All three panels are scrolled back to the origin so the resized picture boxes, placed at
        ' (0,0), start out aligned with each other.
        Panel_Kalender.AutoScrollPosition = New Point(0, 0)
        Panel_Ueberschrift.AutoScrollPosition = New Point(0, 0)
        Panel_Ueb_datum.AutoScrollPosition = New Point(0, 0)
        ' Each PictureBox is locked while it is resized and cleared, matching the locks the
        ' display and refresh code take on the same boxes.
        SyncLock PicBox_Kalender
            PicBox_Kalender.Image = Nothing
            PicBox_Kalender.Height = BMP_Hoehe
            PicBox_Kalender.Width = BMP_Breite
            PicBox_Kalender.Location = New Point(0, 0)
        End SyncLock
        SyncLock PicBox_Ueb_Datum
            PicBox_Ueb_Datum.Image = Nothing
            PicBox_Ueb_Datum.Width = BMP_Breite
            PicBox_Ueb_Datum.Location = New Point(0, 0)
        End SyncLock
        SyncLock PicBox_Ueberschrift
            PicBox_Ueberschrift.Image = Nothing
            PicBox_Ueberschrift.Width = BMP_Breite
            PicBox_Ueberschrift.Location = New Point(0, 0)
        End SyncLock
    End Sub
    Private Sub BMP_Vorbereiten()
        ' Chooses the date of page 0. A 1-day view starts today, a 31-day view starts on the first
        ' of the current month, and any other length starts on the most recent Monday.
        Select Case AnzahlTageAnzeigen
            Case 1
                bmp_Start_Datum = Date.Now
            Case 31
                ' Walks back day by day until it reaches day 1 of the month. On the 15th, i = 14
                ' lands on the 1st. Setting i to 31 ends the loop at the first hit.
                For i As Integer = 0 To 31
                    If Date.Now.AddDays(i * -1).Day = 1 Then
                        bmp_Start_Datum = Date.Now.AddDays(i * -1)
                        i = 31
                    End If
                Next
            Case Else
                bmp_Start_Datum = Date.Now ' on a Monday the week starts today
                If Date.Now.DayOfWeek <> DayOfWeek.Monday Then
                    ' Walks back at most six days to find Monday. On a Thursday, j = 3 matches,
                    ' and setting j to 6 stops the search.
                    For j As Integer = 0 To 6
                        If Date.Now.AddDays(j * -1).DayOfWeek = DayOfWeek.Monday Then
                            bmp_Start_Datum = Date.Now.AddDays(j * -1)
                            j = 6
                        End If
                    Next
                End If
        End Select
        For k As Integer = 0 To BMP_KalGrid.Length - 1
        Next
        ' Both the shown index and the selected index go back to page 0 before the current page is
        ' rebuilt.
        BMP_Count_Akt = 0
        BMP_Count_Akt_s = 0
        ' Called directly rather than through StartRefreshCurrentBMP, so it runs on the caller's
        ' thread and is not blocked by RefreshRunning.
        Thr_RefreshCurrentBMP()
    End Sub
    ''' <summary>
    ''' Gibt den Speicher der BMP_Kal.. Variablen frei.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BMP_Dispose()
        ' Disposes the three images at each index, assuming BMP_KalUeb and BMP_KalUebDat are at
        ' least as long as BMP_KalGrid.
        For i As Integer = 0 To BMP_KalGrid.Length - 1
            BMP_KalGrid(i).Dispose()
            BMP_KalUeb(i).Dispose()
            BMP_KalUebDat(i).Dispose()
        Next
    End Sub
    Private Sub BMP_NeueArrayPos()
        'Erklärung Funktion:
        'AKt_s enthält den aktuellen/auszuwählenden Index des BMP(s)
        'der sichtbare Bereich dieses Bildes wird aber durch BMP_Count_Akt bestimmt
        'Beide verhalten sich gleich, bis auf den Fall, dass mann auf einen Bildpunkt klickt,
        'der nicht im aktuellen Index liegt. Hierbei wird die Richtungsvariable ScrollToRight
        'benötigt um entsprechend SCROLL_To_Right Or SCROLL_RIGHT aufzurufen

        'Datengrundlage anpassen
        'Falls das ausgewählte Datum außerhalb der Datenbasis liegt=>bmp_Start_Datum
        'entsprechend nach (nicht)unten verschieben
        If (BMP_Count_Akt_s > BMP_PicCount - 1) Or (BMP_Count_Akt_s < 0) Then
            'Neue Datenbasis erschaffen
            BMP_Count_Akt = BMP_PicCount
            ' An out-of-range selection is drawn into slot BMP_PicCount. That slot is the extra
            ' entry left over because the arrays are dimensioned to BMP_PicCount, giving
            ' BMP_PicCount + 1 elements. Its date is page 0's date plus Akt_s pages, so with 7
            ' days and Akt_s = -1 it starts 7 days before bmp_Start_Datum.
            ZeichneGrids(BMP_Count_Akt, False, bmp_Start_Datum.AddDays(BMP_Count_Akt_s * AnzahlTageAnzeigen))

            ' Only one step past the last cached page grows the cache. Any other out-of-range
            ' index keeps reusing the extra slot.
            If (BMP_Count_Akt_s = BMP_PicCount) Then
                'Eine Seite weiter als die aktuellste
                'Erweiterung der Arrays um eine Stelle
                BMP_PicCount += 1
                ' ReDim Preserve keeps the existing entries and adds one new slot at the end. The
                ' page just drawn into the old extra slot then becomes a regular cached page.
                ReDim Preserve BMP_KalGrid(BMP_PicCount)           'Erweiterung der Arrays
                ReDim Preserve BMP_KalUeb(BMP_PicCount)
                ReDim Preserve BMP_KalUebDat(BMP_PicCount)
                ReDim Preserve BMP_KalGridZuBMPArrays(BMP_PicCount)
                ' Arrays hold references, so after this assignment both slots point to the same
                ' Bitmap and grid-array objects until the new extra slot is redrawn.
                BMP_KalGrid(BMP_PicCount) = BMP_KalGrid(BMP_PicCount - 1) 'Kopie des letzten Eintrags(muss korregiert werden)
                BMP_KalUeb(BMP_PicCount) = BMP_KalUeb(BMP_PicCount - 1)
                BMP_KalUebDat(BMP_PicCount) = BMP_KalUebDat(BMP_PicCount - 1)
                BMP_KalGridZuBMPArrays(BMP_PicCount) = BMP_KalGridZuBMPArrays(BMP_PicCount - 1)
            End If
        Else
            BMP_Count_Akt = BMP_Count_Akt_s
        End If
        'Datum im Monatskalender setzen:
        Me.MonthCalendar1.SelectionStart = bmp_Start_Datum.AddDays(BMP_Count_Akt_s * AnzahlTageAnzeigen)
        Me.MonthCalendar1.SelectionEnd = bmp_Start_Datum.AddDays((BMP_Count_Akt_s + 1) * (AnzahlTageAnzeigen)).AddDays(-1)
    End Sub
    Private Sub BMP_Show_Image()
        SyncLock PicBox_Kalender
            ' The PictureBox gets a clone, so background threads can replace or draw on the array
            ' entry without touching the image being shown.
            Me.PicBox_Kalender.Image = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Image)
        End SyncLock

        SyncLock PicBox_Ueb_Datum
            Me.PicBox_Ueb_Datum.Image = CType(Me.BMP_KalUebDat(BMP_Count_Akt).Clone, Image)
        End SyncLock

        SyncLock PicBox_Ueberschrift
            Me.PicBox_Ueberschrift.Image = CType(Me.BMP_KalUeb(BMP_Count_Akt).Clone, Image)
        End SyncLock

    End Sub
    Public Sub SettingsChangeBegin()
        'Deaktivierung der Picturebox
        'Änerung der Einstellungen
        'Anpassung der Daten
        'Neuzeichnung 
        Me.btn_anwenden.Enabled = True

        'Sicherheitshalber alle Tooltripbuttons und Panels deaktivieren:
        Me.ToolStripButton_zurueck.Enabled = False
        ' Navigation and the panels stay disabled until SettingsChangeEnd turns them back on.
        Me.ToolStripButton_Weiter.Enabled = False
        Me.Panel_Kalender.Enabled = False
        Me.Panel_Ueb_datum.Enabled = False
        Me.Panel_Ueberschrift.Enabled = False

        ' Each of the red, green and blue outputs becomes 0.33*(R+G+B), and alpha is halved. A
        ' pure red pixel (255,0,0) becomes a grey of about 84 at half opacity.
        Dim myColorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
          {New Single() _
                {0.33, 0.33, 0.33, 0, 0}, _
           New Single() _
                {0.33, 0.33, 0.33, 0, 0}, _
           New Single() _
                {0.33, 0.33, 0.33, 0, 0}, _
           New Single() {0, 0, 0, 0.5, 0}, _
           New Single() {0, 0, 0, 0, 1}})

        'Kalender:
        Me.Panel_Kalender.AutoScrollPosition = New Point(0, 0)

        SyncLock PicBox_Kalender
            If Not Me.PicBox_Kalender.Image Is Nothing Then
                ' The clone serves as the source because the Graphics object below draws onto the
                ' PictureBox's own image, which is cleared first.
                Dim img As Image = CType(PicBox_Kalender.Image.Clone(), Image)
                'backcolor festlegen
                Dim graph As Graphics = Graphics.FromImage(PicBox_Kalender.Image)
                Dim imgAttr As ImageAttributes = New ImageAttributes()

                imgAttr.SetColorMatrix(myColorMatrix)
                graph.Clear(Color.White)
                ' The panel was just scrolled to (0,0), so the negated scroll offsets put the logo
                ' at the top-left corner, sized to the visible panel, under the faded grid.
                graph.DrawImage(Image.FromFile(Application.StartupPath & ("/PPlogo.jpg")), Me.Panel_Kalender.AutoScrollPosition.X * -1, Me.Panel_Kalender.AutoScrollPosition.Y * -1, Me.Panel_Kalender.Width, Me.Panel_Kalender.Height)

                ' Draws the saved copy through the colour matrix. The half alpha lets the white
                ' background and the logo show through.
                graph.DrawImage(img, PicBox_Kalender.ClientRectangle, 0, 0, PicBox_Kalender.Width, PicBox_Kalender.Height, GraphicsUnit.Pixel, imgAttr)
                graph.Dispose()
                ' The image was changed in place, so Refresh is needed to repaint the box with it.
                PicBox_Kalender.Refresh()
            Else : PicBox_Kalender.Image = Nothing
            End If
        End SyncLock
        'Ueb_datum:
        SyncLock PicBox_Ueb_Datum
            If Me.PicBox_Ueb_Datum.Image IsNot Nothing Then
                Dim img As Image = CType(PicBox_Ueb_Datum.Image.Clone(), Image)
                ' Same greying as the calendar image, but over plain white with no logo.
                Dim graph As Graphics = Graphics.FromImage(PicBox_Ueb_Datum.Image)
                Dim imgAttr As ImageAttributes = New ImageAttributes()
                imgAttr.SetColorMatrix(myColorMatrix)
                graph.Clear(Color.White)
                graph.DrawImage(img, PicBox_Ueb_Datum.ClientRectangle, 0, 0, PicBox_Ueb_Datum.Width, PicBox_Ueb_Datum.Height, GraphicsUnit.Pixel, imgAttr)
                graph.Dispose()
                PicBox_Ueb_Datum.Refresh()
            Else : PicBox_Ueb_Datum.Image = Nothing
            End If
        End SyncLock

        'Ueberschrift:
        SyncLock PicBox_Ueberschrift
            If Me.PicBox_Ueberschrift.Image IsNot Nothing Then
                Dim img As Image = CType(PicBox_Ueberschrift.Image.Clone, Image)
                ' The heading strip is faded the same way as the date strip.
                Dim graph As Graphics = Graphics.FromImage(PicBox_Ueberschrift.Image)
                Dim imgAttr As ImageAttributes = New ImageAttributes()
                imgAttr.SetColorMatrix(myColorMatrix)
                graph.Clear(Color.White)
                graph.DrawImage(img, PicBox_Ueberschrift.ClientRectangle, 0, 0, PicBox_Ueberschrift.Width, PicBox_Ueberschrift.Height, GraphicsUnit.Pixel, imgAttr)
                graph.Dispose()

                PicBox_Ueberschrift.Refresh()
            Else : PicBox_Ueberschrift.Image = Nothing
            End If
        End SyncLock

        ' Timer_BackgroundBMP stays off in both this method and SettingsChangeEnd, so only other
        ' code turns it back on.
        TimerAkt.Enabled = False
        Timer_BackgroundBMP.Enabled = False 'Anzeige des Hintergrundbildes soll im aktuellen Index eingestellt werden
        ' GetPicCache sets how many pages are cached. Because of the ReDim bounds, each array then
        ' holds one more element than that count.
        BMP_PicCount = GetPicCache()
        ReDim BMP_KalGrid(BMP_PicCount)        'Termine-Bilder
        ReDim BMP_KalUeb(BMP_PicCount)         'Datum-Bilder
        ReDim BMP_KalUebDat(BMP_PicCount)      'Tagesüberschrift
        ReDim BMP_KalGridZuBMPArrays(BMP_PicCount)
        ' Fills the fresh arrays. The old images are dropped here without going through
        ' BMP_Dispose.
        BMP_Arrays_inizialize()

        'alle Threads stoppen
        WorkerCurrentBMPcancel = True
        WorkerArrayListcancel = True
        WorkerRefreshAllGrids_cancel = True
        WorkerRefreshGridByDateInCurrentBMP_Cancel = True


    End Sub
    Public Sub SettingsChangeEnd()
        ' Grid settings are reloaded for the current day count and the view name shown in the
        ' combo box before the UI is unlocked again.
        Me.LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)
        btn_anwenden.Enabled = False

        ToolStripButton_zurueck.Enabled = True
        ToolStripButton_Weiter.Enabled = True
        Me.Panel_Kalender.Enabled = True
        Me.Panel_Ueb_datum.Enabled = True
        Me.Panel_Ueberschrift.Enabled = True
        TimerAkt.Enabled = True
        Timer_BackgroundBMP.Enabled = False 'Anzeige des Hintergrundbildes soll im aktuellen Index eingestellt werden

        ' Clearing the cancel flags lets new worker threads run. Threads that already ended on the
        ' flags are not restarted here.
        WorkerCurrentBMPcancel = False
        WorkerArrayListcancel = False
        WorkerRefreshAllGrids_cancel = False
        WorkerRefreshGridByDateInCurrentBMP_Cancel = False

        WorkerArrayListrunning = False
    End Sub
    ''' <summary>
    ''' Each Start method creates a new background thread, which does not keep the process alive,
    ''' and does nothing while a refresh is marked as running.
    ''' </summary>
    Public Sub StartRefreshGridbyDateInCurrentBMP()
        If Not RefreshRunning Then
            WorkerRefreshGridByDateInCurrentBMP = New Thread(AddressOf thr_RefreshGridbyDateInCurrentBMP)
            WorkerRefreshGridByDateInCurrentBMP.IsBackground = True
            WorkerRefreshGridByDateInCurrentBMP.Start()
        End If
    End Sub
    Public Sub StartRefreshAllGridsByDate()
        If Not RefreshRunning Then
            WorkerRefreshAllGridsByDate = New Thread(AddressOf thr_RefreshAllGridsByDate)
            WorkerRefreshAllGridsByDate.IsBackground = True
            WorkerRefreshAllGridsByDate.Start()
        End If
    End Sub
    Public Sub StartRefreshAllGrids()
        If Not RefreshRunning Then
            WorkerRefreshAllGrids = New Thread(AddressOf thr_RefreshAllGrids)
            WorkerRefreshAllGrids.IsBackground = True
            WorkerRefreshAllGrids.Start()
        End If
    End Sub
    Public Sub StartRefreshBMPArrays()
        ' Also requires the array-list cancel flag to be clear, so calls made between
        ' SettingsChangeBegin and SettingsChangeEnd are ignored.
        If Not RefreshRunning And Not WorkerArrayListcancel Then
            WorkerArrayList = New Thread(AddressOf Thr_RefreshBMPArrays)
            WorkerArrayList.IsBackground = True
            WorkerArrayList.Start()
        End If
    End Sub
    Public Sub StartRefreshCurrentBMP()
        If Not RefreshRunning Then
            WorkerCurrentBMP = New Thread(AddressOf Thr_RefreshCurrentBMP)
            WorkerCurrentBMP.IsBackground = True
            WorkerCurrentBMP.Start()
        End If
    End Sub
    Public Sub StartScrollToNextBMP(ByVal ToRight As Boolean)
        ' The direction is stored even when a scroll thread is already running and no new one is
        ' started.
        BMP_ScrollToRight = ToRight

        If Not WorkerScrollToNextBMP_running Then
            WorkerScrollToNextBMP = New Thread(AddressOf thr_ScrollToNextPicture)
            WorkerScrollToNextBMP.IsBackground = True
            WorkerScrollToNextBMP.Start()
        End If
    End Sub

    <STAThread()> _
    Public Sub StartRefreshGridsFromStack()
        ' Does nothing until startup has finished.
        If ModuleGlobal.StartFinished Then
            ' On slow machines the queued refresh runs on the calling thread, otherwise on a
            ' background thread.
            If ModuleGlobal.IsSlowMachine Then
                thr_RefreshGridsByIndex()
            Else
                WorkerRefreshByIndex = New Thread(AddressOf thr_RefreshGridsByIndex)
                WorkerRefreshByIndex.IsBackground = True
                WorkerRefreshByIndex.Start()
            End If
            ' Forces two full collections after the refresh has been started or, on slow machines,
            ' finished.
            GC.Collect()
            GC.Collect()
        End If

    End Sub
    Private Function Stack_getNextIndex() As Integer

        Try

            SyncLock Stack
                ' A VB Collection is 1-based, so Item(1) is the oldest entry. Despite its name,
                ' Stack therefore works first-in, first-out. When it is empty, the exception is
                ' caught and -1 is returned.
                Stack_getNextIndex = CType(Stack.Item(1), System.Int32)
                Stack.Remove(1)
                ' Leaving the function from inside SyncLock still releases the lock.
                Exit Function

            End SyncLock
        Catch ex As Exception
            Stack_getNextIndex = -1
        End Try

    End Function
    Private Sub Stack_setNextIndex(ByVal Index As Integer)
        SyncLock Stack
            Call Stack.Add(Index)
        End SyncLock
    End Sub
    Private Function Stack_Count() As Integer
        ' Reads the count without taking the lock that Add and Remove use.
        Stack_Count = Stack.Count

    End Function
    Private Sub Stack_RemoveAll()
        SyncLock Stack
            ' Replaces the collection instead of clearing it. Threads that lock Stack afterwards
            ' lock the new object.
            Stack = New Collection
        End SyncLock
    End Sub
    ''' <summary>
    ''' Synchronized makes calls to this method on the same form run one after another. Each call
    ''' takes exactly one queued index.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Public Sub thr_RefreshGridsByIndex()
        Try
            Dim Index As Integer = Stack_getNextIndex()
            RefreshRunning = True
            ' The patient list is cleared unless a patient was just clicked. PatientJustClicked is
            ' reset at the end of the method.
            If PatientenverwaltungAktiv And Not PatientJustClicked Then Pat_LV_ClearItems()
            If Index <> -1 Then
                Try
                    Dim kal_GridArr() As Class_Termin_Grid
                    Dim TmpTermin As Class_Termin_Grid
                    Try
                        ' If the entry cannot be cast to a grid array, kal_GridArr stays Nothing
                        ' and nothing is drawn for this index.
                        kal_GridArr = CType(BMP_KalGridZuBMPArrays(Index), Class_Termin_Grid())
                    Catch ex As Exception

                    End Try

                    If Not kal_GridArr Is Nothing Then
                        ' Drawing goes to a clone of the page bitmap, so the cached bitmap is
                        ' replaced only after each grid has been drawn.
                        Dim b As Bitmap = CType(Me.BMP_KalGrid(Index).Clone, Bitmap)
                        Dim img_graphic As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b)
                        For i As Integer = 0 To kal_GridArr.Length - 1

                            TmpTermin = CType(kal_GridArr(i), Class_Termin_Grid)
                            Dim Comparer As IComparer
                            Comparer = New ClassTerminComparer()
                            Dim Termine As New ArrayList
                            If TmpTermin.RessourceID = 1 Then
                                Console.WriteLine("")
                            End If
                            Dim dc = ModuleGlobal.GetTerminezuRessourceUndDatum(TmpTermin)
                            Dim SerienTermin As New ClassSerienTermin

                            For Each Termin As ClassTermin In dc
                                'Prüfe termin ist SerienTermin
                                If Termin.GetType Is SerienTermin.GetType Then
                                    SerienTermin = CType(Termin, ClassSerienTermin)
                                    'Prüfe achh rje anzeigen
                                    If SerienTermin.findetStattAm(TmpTermin.Datum) Then
                                        ' Moves a recurring appointment onto the grid's date and
                                        ' keeps its time of day. A 09:00–09:30 series entry
                                        ' becomes 09:00–09:30 on that date. These calls change the
                                        ' object returned by GetTerminezuRessourceUndDatum itself.
                                        Termin.setDatumVon(New Date(TmpTermin.Datum.Year, TmpTermin.Datum.Month, TmpTermin.Datum.Day, Termin.getDatumVon.Hour, Termin.getDatumVon.Minute, Termin.getDatumVon.Second))
                                        With Termin
                                            .setDatumBis(New Date(TmpTermin.Datum.Year, TmpTermin.Datum.Month, TmpTermin.Datum.Day, Termin.getDatumBis.Hour, Termin.getDatumBis.Minute, Termin.getDatumBis.Second))
                                            Termine.Add(Termin)
                                        End With
                                    End If
                                Else : Termine.Add(Termin)
                                End If
                            Next

                            If Grid_FeiertageAnzeigen Then

                                ' When holidays are shown and the date counts as a holiday for the
                                ' grid's resource, the grid takes the global background-disable
                                ' setting.
                                If DateIsFeiertag(TmpTermin.Datum, CType(TmpTermin.Tag, ClassRessource), Termine) Then
                                    TmpTermin.HintergrundDeaktivieren = ModuleGlobal.Grid_HintergrundDeaktivieren
                                End If

                            End If
                            Termine.Sort(Comparer)

                            Dim tmpArr As ArrayList = TmpTermin.GetAllTermine()
                            If tmpArr Is Nothing Then tmpArr = New ArrayList()
                            ' The grid's previous appointments are cleared and replaced by the
                            ' freshly loaded and sorted list before it draws itself onto the
                            ' shared clone.
                            TmpTermin.ClearAllTermine(False)
                            TmpTermin.Termine = Termine
                            TmpTermin.Style = Grid_Style
                            TmpTermin.Draw(img_graphic, Me.Panel_Kalender.BackColor, False)
                            kal_GridArr(i) = TmpTermin
                            ' Results are published only while this page is still the one on
                            ' screen. Then the cache is updated after every grid, so the display
                            ' fills in grid by grid.
                            If Me.BMP_Count_Akt = Index Then
                                SyncLock BMP_KalGridZuBMPArrays(Index)
                                    BMP_KalGridZuBMPArrays(Index) = kal_GridArr
                                End SyncLock
                                SyncLock BMP_KalGrid(Index)
                                    BMP_KalGrid(Index) = CType(b.Clone, Bitmap)
                                End SyncLock
                                SyncLock PicBox_Kalender
                                    Dim img As Image = CType(b.Clone, Image)
                                    ' The PictureBox is assigned on the UI thread through
                                    ' BeginInvoke, using its own clone so later drawing on b does
                                    ' not reach the shown image.
                                    Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                                End SyncLock
                            ElseIf Index <> Me.BMP_Count_Akt Then
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try
            End If
            ' Reached even when drawing failed, because the inner exceptions are caught. This ends
            ' the wait panel and clears RefreshRunning, which lets the Start methods launch
            ' threads again.
            WaitPanel_Ende()
            RefreshRunning = False
            PatientJustClicked = False
            ModuleGlobal.ForceChange = False
        Catch ex As Exception
            ' If the outer block fails, only RefreshRunning is reset. The wait panel and the other
            ' flags keep their values.
            RefreshRunning = False
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 when both lists have the same length and the entries at each position agree in all
    ''' seven compared fields. Any difference in order, length or a field, or any exception such as
    ''' a Nothing list, returns -1.
    ''' </summary>
    Private Function CompareTerminList(ByVal Termine1 As ArrayList, ByVal Termine2 As ArrayList) As Integer
        CompareTerminList = 0
        Try
            If Termine1.Count = Termine2.Count Then
                Dim t1, t2 As ClassTermin
                For i As Integer = 0 To Termine1.Count - 1
                    t1 = CType(Termine1.Item(i), ClassTermin)
                    t2 = CType(Termine2.Item(i), ClassTermin)
                    If t1.getText = "Test" Then

                    End If
                    ' The VB And operator evaluates every getter, even after an earlier field has
                    ' already differed.
                    If t1.getDatumBis = t2.getDatumBis And _
                       t1.getDatumVon = t2.getDatumVon And _
                       t1.getEintragKartei = t2.getEintragKartei And _
                       t1.getErledigt = t2.getErledigt And _
                       t1.getFarbe = t2.getFarbe And _
                       t1.getID = t2.getID And _
                       t1.getText = t2.getText Then
                    Else
                        Return -1
                    End If
                Next
            Else
                Return -1
            End If


        Catch ex As Exception
            Return -1
        End Try

    End Function
End Class
