Imports Qios.DevSuite.Components.Ribbon
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports Qios.DevSuite.Components


Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm


#Region "Worker 1 - refreshGridByDateInCurrentBMP"
#End Region

#Region "Worker 2 - RefreshAllGrids"
#End Region


#Region "Thread 3 - ScrollToNextPicture"

    'Thread zum scrollen mit Animation.
    <MethodImpl(MethodImplOptions.Synchronized)> Private Sub thr_ScrollToNextPicture()
        ' Both flags stay True until the frames or the fallback display have finished, and are
        ' reset together near the end of the method.
        WorkerScrollToNextBMP_running = True
        Me.RefreshRunning = True
        ' The step buttons stay disabled for the whole scroll and are re-enabled only as the very
        ' last step, after the optional Close.
        SyncLock (Me.ToolStripButton_Weiter)
            ToolStripButton_Weiter.Enabled = False
        End SyncLock
        SyncLock (Me.ToolStripButton_zurueck)
            ToolStripButton_zurueck.Enabled = False
        End SyncLock

        ' Without the Animation menu option no bitmap is copied and the target is shown at once
        ' through BMP_Show_Image.
        If AnimationToolStripMenuItem.Checked Then

            Try
                ' The six source pictures are locked in a fixed order, the three To pictures and
                ' then the three From pictures, for the whole animation. Other code that holds
                ' more than one of them should take them in the same order, or two threads can
                ' deadlock.
                SyncLock BMP_Scroll_To
                SyncLock BMP_Scroll_U_To
                SyncLock BMP_Scroll_UD_To
                SyncLock BMP_Scroll_From
                SyncLock BMP_Scroll_U_From
                SyncLock BMP_Scroll_UD_From

                    ' The frames are built from copies, so they come from a snapshot taken under
                    ' the locks. The three pairs are the calendar body, the heading and the
                    ' heading date row, and each pair is animated the same way.
                    Dim Scroll_To_RD, Scroll_To_U_RD, Scroll_To_UD_RD, Scroll_From_RD, Scroll_From_U_RD, Scroll_From_UD_RD As Bitmap

                    'Normal
                    Scroll_To_RD = New Bitmap(BMP_Scroll_To) 'von
                    Scroll_To_U_RD = New Bitmap(BMP_Scroll_U_To) 'von
                    Scroll_To_UD_RD = New Bitmap(BMP_Scroll_UD_To) 'von

                    Scroll_From_RD = New Bitmap(BMP_Scroll_From) 'nach
                    Scroll_From_U_RD = New Bitmap(BMP_Scroll_U_From) 'nach
                    Scroll_From_UD_RD = New Bitmap(BMP_Scroll_UD_From) 'nach
                    'Invertiert
                    If BMP_ScrollToRight = False Then
                        ' For a left scroll the copies are rebuilt with From and To swapped, so
                        ' both directions can use the same rectangle formulas. The first copies
                        ' are disposed before they are replaced.
                        Scroll_To_RD.Dispose() : Scroll_To_U_RD.Dispose() : Scroll_To_UD_RD.Dispose()
                        Scroll_From_RD.Dispose() : Scroll_From_U_RD.Dispose() : Scroll_From_UD_RD.Dispose()
                        Scroll_To_RD = New Bitmap(BMP_Scroll_From) 'von
                        Scroll_To_U_RD = New Bitmap(BMP_Scroll_U_From) 'von
                        Scroll_To_UD_RD = New Bitmap(BMP_Scroll_UD_From) 'von

                        Scroll_From_RD = New Bitmap(BMP_Scroll_To) 'nach
                        Scroll_From_U_RD = New Bitmap(BMP_Scroll_U_To) 'nach
                        Scroll_From_UD_RD = New Bitmap(BMP_Scroll_UD_To) 'nach
                    End If
                    ' The frame bitmaps match the size and pixel format of the To copies, which
                    ' may be the swapped ones. They are drawn into in place on every segment and
                    ' handed to the picture boxes, so the Finally block below leaves them alive.
                    Dim BMP_Kal_Cur_G As Bitmap = New Bitmap(Scroll_To_RD.Width, Scroll_To_RD.Height, Scroll_To_RD.PixelFormat) 'kalendar
                    Dim BMP_Kal_Cur_U_G As Bitmap = New Bitmap(Scroll_To_U_RD.Width, Scroll_To_U_RD.Height, Scroll_To_U_RD.PixelFormat) 'Kalender Überschrift
                    Dim BMP_Kal_Cur_UD_G As Bitmap = New Bitmap(Scroll_To_UD_RD.Width, Scroll_To_UD_RD.Height, Scroll_To_UD_RD.PixelFormat) 'Kalender Überschrift datum
                    Dim Segmente As Integer = 5
                    ' SegPixel is the width of one slide step. VB's / operator yields a Double,
                    ' and storing it in an Integer rounds to the nearest value, with ties going to
                    ' even: a width of 800 gives 160, 803 gives 161 (from 160.6) and 802 gives 160
                    ' (from 160.4).
                    Dim SegPixel As Integer = Scroll_To_RD.Width / Segmente
                    Dim SegPixelHoehe As Integer = Scroll_To_RD.Height

                    Dim graph_Kalender As Graphics = Graphics.FromImage(BMP_Kal_Cur_G)
                    Dim graph_Kalender_U As Graphics = Graphics.FromImage(BMP_Kal_Cur_U_G)
                    Dim graph_Kalender_UD As Graphics = Graphics.FromImage(BMP_Kal_Cur_UD_G)
                    Try

                    ' Frame b shows the To picture's leftmost b*SegPixel columns at the right
                    ' edge, and the From picture shifted left by b*SegPixel in the rest. The old
                    ' page slides out to the left while the new one enters from the right. With
                    ' width 800 and SegPixel 160, b=1 puts To columns 0-159 at x 640-799 and From
                    ' columns 160-799 at x 0-639. Because b only runs from 0 to 4, the last frame
                    ' still shows 160 columns of From.
                    If BMP_ScrollToRight = True Then
                        For b As Integer = 0 To Segmente - 1 'Schleife durchläuft die segmente und erstellt dementsprechend das Bild
                            ' Once the cancel flag is set, the remaining segments are skipped, but
                            ' BMP_Show_Image after the loop still runs.
                            If WorkerScrollToNextBMP_cancel = False Then

                                'kal
                                Dim cutbeschitten_inv_Kal As RectangleF = New RectangleF(0, 0, SegPixel * b, SegPixelHoehe)
                                ' DrawImage with a destination and a source rectangle copies the
                                ' source part into the destination part of the frame. Both
                                ' rectangles in each call have the same size, so nothing is
                                ' stretched.
                                Dim cutscrollinside_geschnitten_Kal As RectangleF = New RectangleF(BMP_Kal_Cur_G.Width - b * SegPixel, 0, SegPixel * b, SegPixelHoehe)
                                Dim cutscrolloutside_geschnitten_inv_Kal As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_G.Width - b * SegPixel, SegPixelHoehe)
                                Dim cutaktuell_inv_geschnitten_Kal As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_G.Width - b * SegPixel, SegPixelHoehe)
                                graph_Kalender.DrawImage(Scroll_To_RD, cutscrollinside_geschnitten_Kal, cutbeschitten_inv_Kal, GraphicsUnit.Pixel)
                                graph_Kalender.DrawImage(Scroll_From_RD, cutaktuell_inv_geschnitten_Kal, cutscrolloutside_geschnitten_inv_Kal, GraphicsUnit.Pixel)
                                'Kal_u
                                Dim cutbeschitten_inv_Kal_U As RectangleF = New RectangleF(0, 0, SegPixel * b, Scroll_To_U_RD.Height)
                                ' SegPixel comes from the body width and is reused for the heading
                                ' and date rows, so all three strips move by the same number of
                                ' pixels per frame.
                                Dim cutscrollinside_geschnitten_Kal_U As RectangleF = New RectangleF(BMP_Kal_Cur_U_G.Width - b * SegPixel, 0, SegPixel * b, BMP_Kal_Cur_U_G.Height)
                                Dim cutscrolloutside_geschnitten_inv_Kal_U As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_U_G.Width - b * SegPixel, BMP_Kal_Cur_U_G.Height)
                                Dim cutaktuell_inv_geschnitten_Kal_U As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_U_G.Width - b * SegPixel, BMP_Kal_Cur_U_G.Height)
                                graph_Kalender_U.DrawImage(Scroll_To_U_RD, cutscrollinside_geschnitten_Kal_U, cutbeschitten_inv_Kal_U, GraphicsUnit.Pixel)
                                graph_Kalender_U.DrawImage(Scroll_From_U_RD, cutaktuell_inv_geschnitten_Kal_U, cutscrolloutside_geschnitten_inv_Kal_U, GraphicsUnit.Pixel)
                                'Kal_ud
                                Dim cutbeschitten_inv_Kal_UD As RectangleF = New RectangleF(0, 0, SegPixel * b, Scroll_To_UD_RD.Height)
                                Dim cutscrollinside_geschnitten_Kal_UD As RectangleF = New RectangleF(BMP_Kal_Cur_UD_G.Width - b * SegPixel, 0, SegPixel * b, BMP_Kal_Cur_UD_G.Height)
                                Dim cutscrolloutside_geschnitten_inv_Kal_UD As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_UD_G.Width - b * SegPixel, BMP_Kal_Cur_UD_G.Height)
                                Dim cutaktuell_inv_geschnitten_Kal_UD As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_UD_G.Width - b * SegPixel, BMP_Kal_Cur_UD_G.Height)
                                graph_Kalender_UD.DrawImage(Scroll_To_UD_RD, cutscrollinside_geschnitten_Kal_UD, cutbeschitten_inv_Kal_UD, GraphicsUnit.Pixel)
                                graph_Kalender_UD.DrawImage(Scroll_From_UD_RD, cutaktuell_inv_geschnitten_Kal_UD, cutscrolloutside_geschnitten_inv_Kal_UD, GraphicsUnit.Pixel)
                                'neu bild darstellen
                                SyncLock PicBox_Kalender
                                    ' The same frame bitmap object is assigned on every segment.
                                    ' No delay is inserted between frames, so the animation speed
                                    ' depends only on how fast the frames are drawn.
                                    PicBox_Kalender.Image = BMP_Kal_Cur_G
                                End SyncLock
                                SyncLock PicBox_Ueberschrift
                                    PicBox_Ueberschrift.Image = BMP_Kal_Cur_U_G
                                End SyncLock
                                SyncLock PicBox_Ueb_Datum
                                    PicBox_Ueb_Datum.Image = BMP_Kal_Cur_UD_G
                                End SyncLock
                            End If
                        Next 'Segment durchläufte
                        ' The right-scroll frames never reach b = Segmente, so this call produces
                        ' the final image of the right scroll.
                        BMP_Show_Image()
                    Else 'linksscroll
                        ' With the swapped copies, counting b down from 5 reverses the motion. At
                        ' b=5 the frame is the whole original From picture, the page being left.
                        ' At b=0 it is the whole original To picture, which entered from the left
                        ' edge showing its right-hand columns first. Unlike the right scroll, this
                        ' loop includes both end frames.
                        For b As Integer = Segmente To 0 Step -1
                            If WorkerScrollToNextBMP_cancel = False Then
                                'kal
                                Dim cutbeschitten_inv_Kal As RectangleF = New RectangleF(0, 0, SegPixel * b, SegPixelHoehe)
                                Dim cutscrollinside_geschnitten_Kal As RectangleF = New RectangleF(BMP_Kal_Cur_G.Width - b * SegPixel, 0, SegPixel * b, SegPixelHoehe)
                                Dim cutscrolloutside_geschnitten_inv_Kal As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_G.Width - b * SegPixel, SegPixelHoehe)
                                Dim cutaktuell_inv_geschnitten_Kal As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_G.Width - b * SegPixel, SegPixelHoehe)
                                graph_Kalender.DrawImage(Scroll_To_RD, cutscrollinside_geschnitten_Kal, cutbeschitten_inv_Kal, GraphicsUnit.Pixel)
                                graph_Kalender.DrawImage(Scroll_From_RD, cutaktuell_inv_geschnitten_Kal, cutscrolloutside_geschnitten_inv_Kal, GraphicsUnit.Pixel)
                                'Kal_u
                                Dim cutbeschitten_inv_Kal_U As RectangleF = New RectangleF(0, 0, SegPixel * b, Scroll_To_U_RD.Height)
                                Dim cutscrollinside_geschnitten_Kal_U As RectangleF = New RectangleF(BMP_Kal_Cur_U_G.Width - b * SegPixel, 0, SegPixel * b, BMP_Kal_Cur_U_G.Height)
                                Dim cutscrolloutside_geschnitten_inv_Kal_U As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_U_G.Width - b * SegPixel, BMP_Kal_Cur_U_G.Height)
                                Dim cutaktuell_inv_geschnitten_Kal_U As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_U_G.Width - b * SegPixel, BMP_Kal_Cur_U_G.Height)
                                graph_Kalender_U.DrawImage(Scroll_To_U_RD, cutscrollinside_geschnitten_Kal_U, cutbeschitten_inv_Kal_U, GraphicsUnit.Pixel)
                                graph_Kalender_U.DrawImage(Scroll_From_U_RD, cutaktuell_inv_geschnitten_Kal_U, cutscrolloutside_geschnitten_inv_Kal_U, GraphicsUnit.Pixel)
                                'Kal_ud
                                Dim cutbeschitten_inv_Kal_UD As RectangleF = New RectangleF(0, 0, SegPixel * b, Scroll_To_UD_RD.Height)
                                Dim cutscrollinside_geschnitten_Kal_UD As RectangleF = New RectangleF(BMP_Kal_Cur_UD_G.Width - b * SegPixel, 0, SegPixel * b, BMP_Kal_Cur_UD_G.Height)
                                Dim cutscrolloutside_geschnitten_inv_Kal_UD As RectangleF = New RectangleF(b * SegPixel, 0, BMP_Kal_Cur_UD_G.Width - b * SegPixel, BMP_Kal_Cur_UD_G.Height)
                                Dim cutaktuell_inv_geschnitten_Kal_UD As RectangleF = New RectangleF(0, 0, BMP_Kal_Cur_UD_G.Width - b * SegPixel, BMP_Kal_Cur_UD_G.Height)
                                graph_Kalender_UD.DrawImage(Scroll_To_UD_RD, cutscrollinside_geschnitten_Kal_UD, cutbeschitten_inv_Kal_UD, GraphicsUnit.Pixel)
                                graph_Kalender_UD.DrawImage(Scroll_From_UD_RD, cutaktuell_inv_geschnitten_Kal_UD, cutscrolloutside_geschnitten_inv_Kal_UD, GraphicsUnit.Pixel)

                                'neu bild darstellen
                                SyncLock PicBox_Kalender
                                    PicBox_Kalender.Image = BMP_Kal_Cur_G
                                End SyncLock
                                SyncLock PicBox_Ueberschrift
                                    PicBox_Ueberschrift.Image = BMP_Kal_Cur_U_G
                                End SyncLock
                                SyncLock PicBox_Ueb_Datum
                                    PicBox_Ueb_Datum.Image = BMP_Kal_Cur_UD_G
                                End SyncLock
                            End If
                        Next 'Segment durchläufte

                        ' The call is made even though the b=0 frame already shows the whole
                        ' target, so both directions finish through the same display call.
                        BMP_Show_Image()
                    End If 'if ScrollToRight = True()
                    Finally
                        ' This runs on success, on cancel and on exception. It releases the
                        ' Graphics objects and the six working copies, while the frame bitmaps
                        ' stay with the picture boxes.
                        graph_Kalender.Dispose()
                        graph_Kalender_U.Dispose()
                        graph_Kalender_UD.Dispose()
                        Scroll_To_RD.Dispose() : Scroll_To_U_RD.Dispose() : Scroll_To_UD_RD.Dispose()
                        Scroll_From_RD.Dispose() : Scroll_From_U_RD.Dispose() : Scroll_From_UD_RD.Dispose()
                    End Try
                End SyncLock
                End SyncLock
                End SyncLock
                End SyncLock
                End SyncLock
                End SyncLock
            Catch ex As Exception
                'fehler bei der animation, das bild wird ohne animation angezeigt
                Try
                    ' Any failure while locking, copying or drawing, including one inside
                    ' BMP_Show_Image at the end of a loop, leads to one more attempt to show the
                    ' target without animation. Only if that also fails is error #0101 shown,
                    ' which points the user to switching the animation off.
                    BMP_Show_Image()
                Catch exx As Exception
                    MessageBox.Show("Fehler #0101" + vbCrLf + "Die derzeitige Anzeige konnte nicht aktualisiert werden. Dieses Problem kann an einem langesamen Netzwerk oder einem langsamen Rechner auftauchen!" + vbCrLf + vbCrLf + "Sollte dieses Problem häufiger auftreten, deaktivieren Sie unter dem Menüpunkt ANSICHT den Eintrag ANIMATION")
                End Try

            End Try 'BMP_Scroll_To
        Else
            BMP_Show_Image()
        End If 'Animation
        WorkerScrollToNextBMP_running = False
        Me.RefreshRunning = False

        'Schließen?
        If WorkerScrollToNextBMP_CloseAfter = True Then
            ' Me.Close is called after the flags are cleared but before the step buttons are
            ' re-enabled, and the lines after it still execute once it returns.
            Me.Close()
        End If

        SyncLock (Me.ToolStripButton_Weiter)
            ToolStripButton_Weiter.Enabled = True
        End SyncLock
        SyncLock (Me.ToolStripButton_zurueck)
            ToolStripButton_zurueck.Enabled = True
        End SyncLock
    End Sub
#End Region


#Region "Thread 2 - Refresh_All_Grids()"
    ''' <summary>
    ''' Redraws every page whose grids report that they need a refresh, working on clones. The grid
    ''' array is copied with CloneMeTo and the page bitmap with Clone, the clones are updated and
    ''' drawn, and then the stored entries are replaced by them. The shown image changes only
    ''' through separate copies handed to PicBox_Kalender.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)> Public Sub thr_RefreshAllGrids()
        Me.RefreshRunning = True
        'buttons deaktivieren
        Me.AktualisierenToolStripMenuItem1.Enabled = False
        Dim CanContinueOuter As Boolean = True
        Dim CanContinueInner As Boolean = True
        Try
            'Schleife reicht minus1 wegen überschriften
            For I As Integer = 0 To BMP_KalGridZuBMPArrays.Length - 2
                If BMP_KalGridZuBMPArrays(I) IsNot Nothing AndAlso BMP_KalGrid(I) IsNot Nothing Then

                    Do
                        Try
                            ' PicBox_Kalender and the page bitmap are held for the whole page, in
                            ' that order. The later lock on PicBox_Kalender for the display step
                            ' re-enters a lock this thread already owns, since SyncLock is
                            ' reentrant for the same thread.
                            SyncLock PicBox_Kalender
                                SyncLock BMP_KalGrid(I)
                                    Dim GridsArr() As Class_Termin_Grid = CType(BMP_KalGridZuBMPArrays(I), Class_Termin_Grid())
                                    Dim GridsNewArr(GridsArr.Length - 1) As Class_Termin_Grid

                                    For w As Integer = 0 To GridsNewArr.Length - 1
                                        GridsNewArr(w) = New Class_Termin_Grid
                                    Next

                                    ' GridsNewArr receives one CloneMeTo copy per grid, so the
                                    ' grids stored in BMP_KalGridZuBMPArrays(I) are not touched
                                    ' until the array is swapped in.
                                    For w As Integer = 0 To GridsNewArr.Length - 1
                                        GridsNewArr(w) = GridsArr(w).CloneMeTo
                                    Next

                                    ' All grids of the page are drawn onto this clone through
                                    ' m_graphics. The Finally block below disposes both the clone
                                    ' and m_graphics, so only further clones of the bitmap are
                                    ' stored or displayed.
                                    Dim bmp_new As Bitmap = CType(BMP_KalGrid(I).Clone, Bitmap)
                                    Dim m_graphics As Graphics = Graphics.FromImage(bmp_new)
                                    Try
                                    SyncLock bmp_new
                                        SyncLock m_graphics
                                            SyncLock GridsNewArr
                                                For n As Integer = 0 To GridsNewArr.Length - 1
                                                    Dim tmp As Class_Termin_Grid = GridsNewArr(n)
                                                    ' An exception shows a message and the next grid
                                                    ' follows.
                                                    Do
                                                        Try
                                                            ' After a cancel, the loops still run to the end,
                                                            ' but no further grid on this page or on later pages
                                                            ' is reloaded or drawn.
                                                            If Me.WorkerRefreshAllGrids_cancel = False Then
                                                                ' Only grids for which TerminGridNeedRefresh returns
                                                                ' True are reloaded and redrawn. The others keep
                                                                ' their cloned appointments, and their pixels stay
                                                                ' as they were in the page bitmap.
                                                                If TerminGridNeedRefresh(tmp) = True Then
                                                                    tmp.ClearAllTermine(False)

                                                                    'neu hinzufügen
                                                                    Dim tcom As New ClassTerminComparer
                                                                    Dim ArrayTermine As New ArrayList
                                                                    ' Appointments are read per grid by the grid's Tag
                                                                    ' and Datum. A series appointment is kept only if
                                                                    ' findetStattAm accepts the grid's day. Its start
                                                                    ' and end are then moved onto that day with hours,
                                                                    ' minutes and seconds kept, so a series entry from
                                                                    ' 09:30 to 10:15 is drawn from 09:30 to 10:15 on the
                                                                    ' grid's date.
                                                                    Dim termine As ClassTerminCollection = DBGetTermineZuRessourceUndDatum(tmp.Tag, tmp.Datum, Nothing)

                                                                    Dim st As New ClassSerienTermin
                                                                    For Each x As ClassTermin In termine
                                                                        ' Is compares exact runtime types, so only objects
                                                                        ' of exactly ClassSerienTermin go through findetStattAm;
                                                                        ' a subclass of it is added unchanged like a single
                                                                        ' appointment.
                                                                        If x.GetType Is st.GetType Then
                                                                            st = x
                                                                            If st.findetStattAm(tmp.Datum) Then
                                                                                'diesen Termin anzeigen , auf den Tag beziehen
                                                                                x.setDatumVon(New DateTime(tmp.Datum.Year, tmp.Datum.Month, tmp.Datum.Day, x.getDatumVon.Hour, x.getDatumVon.Minute, x.getDatumVon.Second))
                                                                                x.setDatumBis(New DateTime(tmp.Datum.Year, tmp.Datum.Month, tmp.Datum.Day, x.getDatumBis.Hour, x.getDatumBis.Minute, x.getDatumBis.Second))
                                                                                ArrayTermine.Add(x)
                                                                            End If
                                                                        Else
                                                                            ArrayTermine.Add(x)
                                                                        End If
                                                                    Next
                                                                    ' The holiday check runs after the list is built and
                                                                    ' before sorting, and DateIsFeiertag receives
                                                                    ' ArrayTermine. When it returns True, the grid takes
                                                                    ' Grid_HintergrundDeaktivieren; otherwise the value
                                                                    ' from the clone stays.
                                                                    If Grid_FeiertageAnzeigen = True Then
                                                                        If DateIsFeiertag(tmp.Datum, tmp.Tag, ArrayTermine) = True Then
                                                                            tmp.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                                                                        End If
                                                                    End If
                                                                    ' ClassTerminComparer sets the order of the list the
                                                                    ' grid receives before Draw. Style is reassigned
                                                                    ' from Grid_Style, so a changed style setting
                                                                    ' reaches every refreshed grid.
                                                                    ArrayTermine.Sort(tcom)
                                                                    tmp.Termine = ArrayTermine
                                                                    tmp.Style = Grid_Style
                                                                    ' Draw paints only this grid onto the page clone,
                                                                    ' using the panel's BackColor. Grids that were not
                                                                    ' refreshed are not redrawn.
                                                                    tmp.Draw(m_graphics, Me.Panel_Kalender.BackColor, False)
                                                                    GridsNewArr(n) = tmp
                                                                    ' After every refreshed grid, the stored array and a
                                                                    ' fresh copy of the page bitmap are replaced.
                                                                    ' Storage therefore reflects each grid as soon as it
                                                                    ' is drawn, not only at the end of the page.
                                                                    ' GridsNewArr itself becomes the stored array, so
                                                                    ' the remaining grids of this loop write into it
                                                                    ' directly.
                                                                    SyncLock BMP_KalGridZuBMPArrays(I)
                                                                        BMP_KalGridZuBMPArrays(I) = GridsNewArr
                                                                    End SyncLock
                                                                    SyncLock BMP_KalGrid(I)
                                                                        BMP_KalGrid(I) = CType(bmp_new.Clone, Bitmap)
                                                                    End SyncLock

                                                                    ' The new image is shown only when both
                                                                    ' BMP_Count_Akt and BMP_Count_Akt_s equal this page
                                                                    ' index. The assignment goes through BeginInvoke so
                                                                    ' it runs on the form's UI thread. img is its own
                                                                    ' clone because bmp_new is disposed when the page
                                                                    ' ends.
                                                                    If Me.BMP_Count_Akt = I And Me.BMP_Count_Akt_s = I Then
                                                                        ' Wenn eines der Bilder zu einem der aktuell angezeigten Bilder gehört, 
                                                                        SyncLock PicBox_Kalender
                                                                            Dim img As Image = CType(bmp_new.Clone, Bitmap)
                                                                            Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                                                                        End SyncLock
                                                                    End If
                                                                End If
                                                            End If
                                                            CanContinueInner = True
                                                        Catch ex As Exception
                                                            MessageBox.Show("Fehler beim aktualisieren thr_refreshAllGrids:" + vbCrLf + ex.Message)
                                                            CanContinueInner = True
                                                        End Try
                                                    Loop While CanContinueInner = False
                                                Next
                                            End SyncLock
                                        End SyncLock

                                    End SyncLock
                                    Finally
                                        m_graphics.Dispose()
                                        bmp_new.Dispose()
                                    End Try
                                End SyncLock
                            End SyncLock
                            CanContinueOuter = True
                        Catch ex As Exception
                            MessageBox.Show("Fehler beim aktualisieren thr_refreshAllGrids:" + vbCrLf + ex.Message)
                            CanContinueOuter = False
                        End Try
                    Loop While CanContinueOuter = False
                End If
            Next
        Catch ex As Exception
            ' This catch is reached only by exceptions outside the per-page Try, such as when
            ' BMP_KalGridZuBMPArrays itself is Nothing. The remaining pages are then skipped, but
            ' the cleanup below still runs.
            MessageBox.Show("Fehler beim aktualisieren thr_refreshAllGrids äußere Schleife:" + vbCrLf + ex.Message)
        End Try
        Me.RefreshRunning = False

        'buttons wieder aktivieren
        Me.AktualisierenToolStripMenuItem1.Enabled = True

        'Schließen?
        If WorkerRefreshAllGrids_CloseAfter = True Then
            ' Close comes after RefreshRunning is cleared and the menu entry is re-enabled.
            Me.Close()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Redraws only the grids whose Datum lies between
    ''' WorkerRefreshGridByDateInCurrentBMP_StartDate and EndDate, on every page up to and including
    ''' the last index. Unlike thr_RefreshAllGrids, it changes the stored grid objects in place
    ''' instead of cloning them, makes no TerminGridNeedRefresh check and does not disable the
    ''' refresh menu entry.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)> Public Sub thr_RefreshAllGridsByDate()
        Me.RefreshRunning = True

        ' This local shadows the field of the same name and records its value at the start.
        ' Comparing the two later shows whether it changed while the refresh ran.
        Dim BMP_Count_Akt_s As Integer = Me.BMP_Count_Akt_s
        Dim CanContinue As Boolean = True
        For I As Integer = 0 To Me.BMP_KalGridZuBMPArrays.Length - 1
            Dim GridsArr() As Class_Termin_Grid = CType(Me.BMP_KalGridZuBMPArrays(I), Class_Termin_Grid())

            ' Pages without a grid array are skipped. BMP_KalGrid(I) is not checked for Nothing
            ' here, so a missing bitmap raises an exception on Clone that the catch reports.
            If GridsArr IsNot Nothing Then
                CanContinue = True
                ' An exception shows a message and the next page follows. Grids already changed in
                ' place stay changed.
                Do
                    Try
                        'Bitmap zum bearbeiten holen
                        Dim bmp_new As Bitmap = CType(BMP_KalGrid(I).Clone, Bitmap)
                        ' All in-range grids of the page are drawn onto this clone of the page
                        ' bitmap. The clone and its Graphics are disposed only after the grid loop
                        ' finishes without an exception.
                        Dim m_graphics As Graphics = Graphics.FromImage(bmp_new)
                        'Termine neu zuweisen und neu zeichnen
                        For n As Integer = 0 To GridsArr.Length - 1
                            Dim tmp As Class_Termin_Grid = GridsArr(n)

                            ' Grid nach Datum aktualisieren!
                            If WorkerRefreshGridByDateInCurrentBMP_Cancel = False Then
                                ' Both bounds are inclusive, so a grid dated exactly StartDate or
                                ' EndDate is refreshed.
                                If tmp.Datum >= WorkerRefreshGridByDateInCurrentBMP_StartDate And tmp.Datum <= WorkerRefreshGridByDateInCurrentBMP_EndDate Then
                                    'Termine Révidieren
                                    tmp.ClearAllTermine(False)
                                    Dim tcom As New ClassTerminComparer
                                    Dim ArrayTermine As New ArrayList
                                    ' Loading, series filtering, holiday check, sorting and style
                                    ' follow the same steps as in thr_RefreshAllGrids, so both
                                    ' passes produce the same appointments for a given grid and
                                    ' day.
                                    Dim termine As ClassTerminCollection = DBGetTermineZuRessourceUndDatum(tmp.Tag, tmp.Datum, Nothing)
                                    Dim st As New ClassSerienTermin
                                    For Each x As ClassTermin In termine
                                        If x.GetType Is st.GetType Then
                                            st = x
                                            If st.findetStattAm(tmp.Datum) Then
                                                'diesen Termin anzeigen , auf den Tag beziehen
                                                x.setDatumVon(New DateTime(tmp.Datum.Year, tmp.Datum.Month, tmp.Datum.Day, x.getDatumVon.Hour, x.getDatumVon.Minute, x.getDatumVon.Second))
                                                x.setDatumBis(New DateTime(tmp.Datum.Year, tmp.Datum.Month, tmp.Datum.Day, x.getDatumBis.Hour, x.getDatumBis.Minute, x.getDatumBis.Second))
                                                ArrayTermine.Add(x)
                                            End If
                                        Else
                                            ArrayTermine.Add(x)
                                        End If
                                    Next
                                    If Grid_FeiertageAnzeigen = True Then
                                        If DateIsFeiertag(tmp.Datum, tmp.Tag, ArrayTermine) = True Then
                                            tmp.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                                        End If
                                    End If
                                    ArrayTermine.Sort(tcom)
                                    tmp.Termine = ArrayTermine
                                    tmp.Style = Grid_Style
                                    'Grid neu zeichnen!
                                    tmp.Draw(m_graphics, Me.Panel_Kalender.BackColor, False)
                                    ' tmp was taken from GridsArr and changed in place, so this
                                    ' stores the same object back. GridsArr is the array held in
                                    ' BMP_KalGridZuBMPArrays(I), so the new appointments are
                                    ' already in storage at this point.
                                    GridsArr(n) = tmp

                                    ' The page is stored and shown only if it is the current one
                                    ' and BMP_Count_Akt_s is unchanged since the start. Otherwise
                                    ' only indices 0 to BMP_PicCount - 1 get their bitmap stored.
                                    ' With BMP_PicCount 3, the redrawn bitmap for I = 4 is
                                    ' discarded, while its grid objects keep their new
                                    ' appointments.
                                    If Me.BMP_Count_Akt = I And Me.BMP_Count_Akt_s = BMP_Count_Akt_s Then
                                        'Grid ist auf dem aktuellen BMP nur dann, wenn dieses akutell angezeigt wird
                                        SyncLock Me.BMP_KalGridZuBMPArrays(I)
                                            Me.BMP_KalGridZuBMPArrays(I) = GridsArr
                                        End SyncLock
                                        'Sperre nicht vergessen.
                                        SyncLock BMP_KalGrid(I)
                                            BMP_KalGrid(I) = CType(bmp_new.Clone, Bitmap)
                                        End SyncLock
                                        ' Wenn eines der Bilder zu einem der aktuell angezeigten Bilder gehört, 
                                        SyncLock PicBox_Kalender
                                            Dim img As Image = CType(bmp_new.Clone, Bitmap)
                                            ' As in the other pass, the display update goes
                                            ' through BeginInvoke with a separate clone, because
                                            ' bmp_new is disposed after the grid loop.
                                            Me.BeginInvoke(New MethodInvoker(Sub() Me.PicBox_Kalender.Image = img))
                                        End SyncLock
                                    Else
                                        'ist das Bild größer gleich 0 und kleiner als PicCount, dann existiert es als BMP und wird unabhängig von der Anzeige gespeichert
                                        If I >= 0 And I < Me.BMP_PicCount Then
                                            SyncLock Me.BMP_KalGridZuBMPArrays(I)
                                                Me.BMP_KalGridZuBMPArrays(I) = GridsArr
                                            End SyncLock
                                            SyncLock BMP_KalGrid(I)
                                                BMP_KalGrid(I) = CType(bmp_new.Clone, Bitmap)
                                            End SyncLock
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        m_graphics.Dispose()
                        bmp_new.Dispose()
                        CanContinue = True
                    Catch ex As Exception
                        MessageBox.Show("Fehler beim aktualisieren thr_RefreshAllGridsByDate:" + vbCrLf + ex.Message)
                        CanContinue = True
                    End Try
                Loop While CanContinue = False
            End If
        Next
        ' RefreshRunning is cleared after all pages, whether or not any of them raised an
        ' exception.
        Me.RefreshRunning = False

        'Schließen?
        If WorkerRefreshAllGridsByDate_CloseAfter = True Then
            ' The form closes only when WorkerRefreshAllGridsByDate_CloseAfter is set, and only
            ' after every page has been processed.
            Me.Close()
        End If
    End Sub

End Class
