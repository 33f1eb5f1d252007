' Renders the appointment calendar into bitmaps: one grid per selected resource and shown day, a
' headline strip, a date strip and a clock column. ZeichneGrids fetches each grid's appointments,
' keeps only series that occur on that day, and adds holiday entries through DateIsFeiertag.
' DateIsFeiertag takes its per-year list from GetErlaubteFeiertageFromJahr and caches it in form
' fields keyed by year. Every grid is drawn onto shared Graphics objects, and
' UeberschriftDatumZeichnen writes the date labels. The finished bitmaps go either straight to the
' picture boxes or into form-level arrays indexed by Counter, or into print fields.
Imports Qios.DevSuite.Components.Ribbon

Partial Public Class FormKalenderV2
    Inherits QRibbonForm



    ''' <summary>
    ''' Builds the grid, headline and date bitmaps for StartDatum and the AnzahlTageAnzeigen days
    ''' after it. Day n is StartDatum plus n-1 days. The Synchronized attribute makes calls on the
    ''' same form run one at a time. Every path returns Nothing, so the results reach callers only
    ''' through the picture boxes and the form's bitmap fields. Any exception, including one raised
    ''' on purpose below, ends up in the outer Catch, which only hides the progress bar.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    Public Function ZeichneGrids(ByVal Counter As Int32, ByVal SofortAusgeben As Boolean, ByRef StartDatum As Date) As Bitmap
        Try
            ToolStripProgressBar1.Value() = 0
            ToolStripProgressBar1.Visible = True

            ' One slot per drawn grid, filled in drawing order by iTerminSichtbar. BMP_GridCount
            ' must be at least the number of selected resources times AnzahlTageAnzeigen,
            ' otherwise the index throws and the drawing is abandoned.
            Dim arrayGrid_BMP(BMP_GridCount - 1) As Class_Termin_Grid
            Dim ListViewRess As ClassRessourceCollection = GetSelectedRessourcen()
            Dim iTermin As Int32 = 0
            Dim iTerminSichtbar As Int32 = 0
            Dim iProgressBar As Int32

            If BMP_GridCount > 0 Then
                ' VB's "/" divides in floating point and the result is rounded when stored in
                ' Int32. With 3 grids the step is 33 and the bar ends at 99. With 8 grids, 12.5
                ' rounds to even, giving 12.
                iProgressBar = 100 / BMP_GridCount
                ToolStripProgressBar1.Value() = 0
            Else
                iProgressBar = 0
                ToolStripProgressBar1.Value() = 0
            End If

            ' With no grids to draw, a placeholder image replaces the calendar and both headline
            ' boxes are cleared.
            If BMP_GridCount = 0 Then

                ' Image.FromFile keeps the file open until disposed. The picture box therefore
                ' gets a clone, and the loaded image is disposed right after.
                Dim b As Image = Image.FromFile(Application.StartupPath & "/haken.jpg")

                SyncLock PicBox_Kalender
                    PicBox_Kalender.Image = b.Clone
                    PicBox_Kalender.Location = New System.Drawing.Point(0, 0)
                    PicBox_Kalender.Height = b.Height
                    PicBox_Kalender.Width = b.Width
                End SyncLock
                b.Dispose()

                SyncLock PicBox_Ueberschrift
                    PicBox_Ueberschrift.Image = Nothing
                End SyncLock

                SyncLock PicBox_Ueb_Datum
                    PicBox_Ueb_Datum.Image = Nothing
                End SyncLock
                ' Records for other code whether any resources were selected. It is cleared again
                ' as soon as there are grids.
                ListViewRessIsNothing = True
                Return Nothing
            Else
                ListViewRessIsNothing = False
                ' The date strip is 20 px high, and UeberschriftDatumZeichnen fills 15 px of it.
                ' 32-bit bitmaps: Mono's libgdiplus shows 24-bit ones blank in a PictureBox.
                Dim BMPCont As New Bitmap(BMP_Breite, BMP_Hoehe, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
                Dim grCont As Graphics = Graphics.FromImage(BMPCont)

                ' The headline strip is 30 px taller than the style's header background image.
                Dim BMPContU As New Bitmap(BMP_Breite, ModuleGlobal.MaskStyle.Head_Background.Height + 30, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
                Dim grContU As Graphics = Graphics.FromImage(BMPContU)

                Dim BMPContUD As New Bitmap(BMP_Breite, 20, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
                Dim grContUD As Graphics = Graphics.FromImage(BMPContUD)
                ' posx is the left edge of the current date label. posy is used only in the
                ' day-by-day layout, as the width of the current day's block.
                Dim posx As Int32 = 0
                Dim posy As Int32 = 0
                Dim ErfolgreichAbgeschlossen As Boolean = True


                'Uhrzeit als chain vor setzen
                Me.picbox_Uhrzeit.Height = BMP_Hoehe

                ' The clock column is drawn separately into its own bitmap, as wide as the clock
                ' background image. It uses today's date and resource ID -1, so it does not depend
                ' on StartDatum or the selection.
                Dim bmpuhr As New Bitmap(ModuleGlobal.MaskStyle.Cockpit_Uhr_HG_mitte.Width, BMP_Hoehe)
                Dim grUhr As Graphics = Graphics.FromImage(bmpuhr)
                Dim gridUhr As New Class_Termin_Grid

                With gridUhr

                    .Datum = DateTime.Now.ToShortDateString
                    .Breite = 100
                    .Farbe = Color.Yellow
                    .Location = New System.Drawing.Point(0, 0)
                    .Markierung = ""
                    .Ressource = "Uhrzeit"
                    .RessourceID = -1
                    .RessourceAnzeigen = False
                    .UhrAnzeigen = Grid_UhrAnzeigen
                    .DatumZeigen = False
                    .BalkenBreiteInProzentL = 0
                    .BalkenBreiteInProzentR = 0
                    .AnzahlTerminBalken = Grid_AnzahlTerminBalken
                    .Hoehe = BMP_Hoehe
                    .RasterInStunde = Grid_RasterInStunde
                    .UhrzeitAnzahlInStunde = Grid_UhrzeitAnzahlInStunde
                    .Style = Grid_Style
                    .StartUhrAnzeige = Grid_StartUhrAnzeige
                    .EndeUhrAnzeige = Grid_EndeUhrAnzeige
                    .ErledigtAnzeigen = Grid_ErledigtAnzeigen
                    .FontTermin = Grid_TerminFont

                    .Draw(grUhr, Color.Green, True)

                End With
                grUhr.Dispose()

                ' The new image is assigned before the old one is disposed, so the picture box
                ' never holds a disposed image.
                Dim altUhr As Image = picbox_Uhrzeit.BackgroundImage
                picbox_Uhrzeit.BackgroundImage = bmpuhr
                If altUhr IsNot Nothing Then altUhr.Dispose()


                ' Checked: days run left to right, each day holding all resources. Unchecked: each
                ' resource holds all its days in a row.
                If Me.TStripMenuItem_TageNebeneinander.Checked = True Then
                    Try
                        'Berechnung für mehrere Tage in einem Fenster rechnen
                        For Days As Int32 = 1 To AnzahlTageAnzeigen
                            ' posx advances by the previous day's block width. With 3 resources
                            ' 200 px wide, day 1 starts at 0 and day 2 at 600.
                            posx += posy
                            posy = 0
                            Dim LastGrid As Int32 = -1
                            Dim LastGridColor As Color
                            ' TeilerRand counts the resources of the current day from 1 so the
                            ' first and last grid of each day block can be marked.
                            Dim ControlCount As Int32 = ListViewRess.Count
                            Dim TeilerRand As Int32 = 1
                            For Each Ressource As ClassRessource In ListViewRess
                                posy += BMP_GridBreite
                                'grundlegende Einstellungen für den Terminkalender
                                Dim Grid_BMP As New Class_Termin_Grid

                                With Grid_BMP

                                    .Datum = StartDatum.AddDays(Days - 1).ToShortDateString
                                    .Breite = BMP_GridBreite
                                    .Farbe = Color.FromArgb(Ressource.getFarbe)
                                    ' x follows the running grid index across all days. The fifth
                                    ' grid (index 4) with width 200 sits at x = 800.
                                    .Location = New System.Drawing.Point(iTerminSichtbar * BMP_GridBreite, 0)
                                    .Markierung = ""
                                    .Ressource = Ressource.getName
                                    .RessourceID = Ressource.getID
                                    .RessourceAnzeigen = Grid_RessourceAnzeigen
                                    .Tag = Ressource
                                    .UhrAnzeigen = Grid_UhrAnzeigen
                                    .DatumZeigen = Grid_DatumAnzeigen
                                    .BalkenBreiteInProzentL = Grid_BalkeBreiteInProzentL
                                    .BalkenBreiteInProzentR = Grid_BalkeBreiteInProzentR
                                    .AnzahlTerminBalken = Grid_AnzahlTerminBalken
                                    .Hoehe = BMP_Hoehe
                                    .RasterInStunde = Grid_RasterInStunde
                                    .UhrzeitAnzahlInStunde = Grid_UhrzeitAnzahlInStunde
                                    .Style = Grid_Style
                                    .StartUhrAnzeige = Grid_StartUhrAnzeige
                                    .EndeUhrAnzeige = Grid_EndeUhrAnzeige
                                    .ErledigtAnzeigen = Grid_ErledigtAnzeigen
                                    .FontTermin = Grid_TerminFont
                                    ' With 3 resources, the first grid gets RandLi, the third gets
                                    ' RandRe, and the middle one gets neither.
                                    If TeilerRand = 1 Then
                                        .RandLi = True
                                    Else
                                        .RandLi = False
                                    End If
                                    If TeilerRand = ControlCount Then
                                        .RandRe = True
                                    Else
                                        .RandRe = False
                                    End If

                                    ' With a single day shown, every grid gets both edges.
                                    If AnzahlTageAnzeigen = 1 Then
                                        .RandLi = True
                                        .RandRe = True
                                    End If
                                    TeilerRand += 1
                                End With

                                ' SerieTerm starts as an empty series object used only as the type
                                ' to compare against. It is then reassigned to each series found.
                                Dim TeminComparer As New ClassTerminComparer
                                Dim arrayTeminList As New ArrayList
                                ' The fetched collection can hold series whose pattern may not
                                ' match this day. The loop below filters them.
                                Dim TerminColl As ClassTerminCollection = GetTerminezuRessourceUndDatum(Grid_BMP)
                                Dim SerieTerm As New ClassSerienTermin

                                For Each Termin As ClassTermin In TerminColl
                                    ' The match is on the exact type, so only objects whose
                                    ' runtime type is ClassSerienTermin count as series. A series
                                    ' appears only when findetStattAm is True for the shown day. Its
                                    ' start and end keep their clock time, seconds included, but
                                    ' move to that day.
                                    If Termin.GetType Is SerieTerm.GetType Then
                                        SerieTerm = CType(Termin, ClassSerienTermin)
                                        If SerieTerm.findetStattAm(StartDatum.AddDays(Days - 1)) = True Then
                                            Termin.setDatumVon(New DateTime(StartDatum.AddDays(Days - 1).Year, _
                                                                            StartDatum.AddDays(Days - 1).Month, _
                                                                            StartDatum.AddDays(Days - 1).Day, _
                                                                            Termin.getDatumVon.Hour, _
                                                                            Termin.getDatumVon.Minute, _
                                                                            Termin.getDatumVon.Second))
                                            Termin.setDatumBis(New DateTime(StartDatum.AddDays(Days - 1).Year, _
                                                                            StartDatum.AddDays(Days - 1).Month, _
                                                                            StartDatum.AddDays(Days - 1).Day, _
                                                                            Termin.getDatumBis.Hour, _
                                                                            Termin.getDatumBis.Minute, _
                                                                            Termin.getDatumBis.Second))
                                            arrayTeminList.Add(Termin)
                                        End If
                                    Else
                                        arrayTeminList.Add(Termin)
                                    End If
                                Next

                                ' A holiday match appends its own appointment to arrayTeminList
                                ' and can switch the grid's background to the configured disabled
                                ' state.
                                If Grid_FeiertageAnzeigen Then
                                    If DateIsFeiertag(Grid_BMP.Datum, Ressource, arrayTeminList) Then
                                        Grid_BMP.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                                    End If
                                End If

                                ' Sorting happens after holiday entries are added, so they take
                                ' their place among the other appointments.
                                arrayTeminList.Sort(TeminComparer)
                                Grid_BMP.Termine = arrayTeminList
                                arrayGrid_BMP(iTerminSichtbar) = Grid_BMP

                                'grid auf control zeichnen
                                arrayGrid_BMP(iTerminSichtbar).Draw(grCont, Panel_Kalender.BackColor, False) 'black
                                ' The headline for the same grid goes to the headline bitmap at
                                ' the grid's own x position.
                                arrayGrid_BMP(iTerminSichtbar).DrawHeadline(grContU)
                                'letzte Tabellenfarbe merken zur Überschriftenzeichnung
                                LastGridColor = Grid_BMP.Farbe
                                LastGrid = iTerminSichtbar
                                iTerminSichtbar += 1
                                ' The step is added to the bar's current value and capped at 100.
                                iTermin = ToolStripProgressBar1.Value + iProgressBar
                                If iTermin > 100 Then iTermin = 100
                                ToolStripProgressBar1.Value() = iTermin
                            Next
                            ' One date label spans all resources of the day. The day name is the
                            ' first two letters of the English DayOfWeek name passed through i18n,
                            ' e.g. "Mo" for Monday, followed by the short date.
                            UeberschriftDatumZeichnen(ModuleLokalisierung.i18n(StartDatum.AddDays(Days - 1).DayOfWeek.ToString.Substring(0, 2)) & ", " & StartDatum.AddDays(Days - 1).ToShortDateString, grContUD, Color.LightSteelBlue, posx, posy)
                            ' The last grid of each day is flagged after it was drawn into grCont,
                            ' so the flag travels with the grid objects stored below.
                            If LastGrid <> -1 Then arrayGrid_BMP(LastGrid).BlauerRand = True
                        Next
                        ErfolgreichAbgeschlossen = True
                    Catch ex As Exception
                        ' Any failure in the loops, such as too few array slots, leaves the flag
                        ' False so the check after the loops stops the drawing.
                        ErfolgreichAbgeschlossen = False
                    End Try


                Else

                    ' Resource-by-resource layout: each grid gets its own date label in the
                    ' resource's colour, and no edge flags are set.
                    posx = 0
                    posy = 0
                    ' Success ends the loop and a failure leaves it through Exit Do, so the body
                    ' runs once.
                    Do
                        Try
                            For Each Ressource As ClassRessource In ListViewRess

                                Dim LastGrid As Int32 = -1

                                For Days As Int32 = 1 To AnzahlTageAnzeigen
                                    'grundlegende Einstellungen für den Terminkalender

                                    Dim Grid_BMP As New Class_Termin_Grid

                                    With Grid_BMP

                                        .Datum = StartDatum.AddDays(Days - 1).ToShortDateString
                                        .Breite = BMP_GridBreite
                                        .Farbe = Color.FromArgb(Ressource.getFarbe)
                                        .Location = New System.Drawing.Point(iTerminSichtbar * BMP_GridBreite, 0)
                                        .Markierung = ""
                                        .Ressource = Ressource.getName
                                        .RessourceID = Ressource.getID
                                        .RessourceAnzeigen = Grid_RessourceAnzeigen
                                        .Tag = Ressource
                                        .UhrAnzeigen = Grid_UhrAnzeigen
                                        .DatumZeigen = Grid_DatumAnzeigen
                                        .BalkenBreiteInProzentL = Grid_BalkeBreiteInProzentL
                                        .BalkenBreiteInProzentR = Grid_BalkeBreiteInProzentR
                                        .AnzahlTerminBalken = Grid_AnzahlTerminBalken
                                        .Hoehe = BMP_Hoehe
                                        .RasterInStunde = Grid_RasterInStunde
                                        .UhrzeitAnzahlInStunde = Grid_UhrzeitAnzahlInStunde
                                        .Style = Grid_Style
                                        .StartUhrAnzeige = Grid_StartUhrAnzeige
                                        .EndeUhrAnzeige = Grid_EndeUhrAnzeige
                                        .ErledigtAnzeigen = Grid_ErledigtAnzeigen
                                        .FontTermin = Grid_TerminFont

                                    End With

                                    Dim TeminComparer As New ClassTerminComparer
                                    Dim arrayTeminList As New ArrayList
                                    Dim TerminColl As ClassTerminCollection = GetTerminezuRessourceUndDatum(Grid_BMP)
                                    ' Same type check as in the other layout: only objects whose
                                    ' runtime type is exactly ClassSerienTermin are handled as
                                    ' series.
                                    Dim TerminTemp As ClassSerienTermin
                                    TerminTemp = New ClassSerienTermin

                                    For Each Termin As ClassTermin In TerminColl

                                        If Termin.GetType Is TerminTemp.GetType Then
                                            TerminTemp = CType(Termin, ClassSerienTermin)
                                            If TerminTemp.findetStattAm(StartDatum.AddDays(Days - 1)) = True Then

                                                Termin.setDatumVon(New DateTime(StartDatum.AddDays(Days - 1).Year, _
                                                                                StartDatum.AddDays(Days - 1).Month, _
                                                                                StartDatum.AddDays(Days - 1).Day, _
                                                                                Termin.getDatumVon.Hour, _
                                                                                Termin.getDatumVon.Minute, _
                                                                                Termin.getDatumVon.Second))
                                                Termin.setDatumBis(New DateTime(StartDatum.AddDays(Days - 1).Year, _
                                                                                StartDatum.AddDays(Days - 1).Month, _
                                                                                StartDatum.AddDays(Days - 1).Day, _
                                                                                Termin.getDatumBis.Hour, _
                                                                                Termin.getDatumBis.Minute, _
                                                                                Termin.getDatumBis.Second))
                                                arrayTeminList.Add(Termin)
                                            End If
                                        Else
                                            arrayTeminList.Add(Termin)
                                        End If
                                    Next

                                    If Grid_FeiertageAnzeigen Then
                                        If DateIsFeiertag(Grid_BMP.Datum, Ressource, arrayTeminList) Then
                                            Grid_BMP.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
                                        End If
                                    End If

                                    arrayTeminList.Sort(TeminComparer)
                                    Grid_BMP.Termine = arrayTeminList

                                    arrayGrid_BMP(iTerminSichtbar) = Grid_BMP

                                    'grid auf control zeichnen
                                    arrayGrid_BMP(iTerminSichtbar).Draw(grCont, Panel_Kalender.BackColor, False) 'black
                                    arrayGrid_BMP(iTerminSichtbar).DrawHeadline(grContU)

                                    LastGrid = iTerminSichtbar
                                    iTerminSichtbar += 1
                                    iTermin = ToolStripProgressBar1.Value + iProgressBar
                                    If iTermin > 100 Then iTermin = 100
                                    ToolStripProgressBar1.Value() = iTermin
                                    ' Here each label is one grid wide and starts at posx. posx
                                    ' then moves on by the grid width, giving labels at 0, 200,
                                    ' 400 … for 200 px grids.
                                    UeberschriftDatumZeichnen(ModuleLokalisierung.i18n(Grid_BMP.Datum.DayOfWeek.ToString.Substring(0, 2)) & ", " & Grid_BMP.Datum.ToShortDateString, grContUD, Grid_BMP.Farbe, posx, BMP_GridBreite)
                                    posx += BMP_GridBreite
                                Next
                                ' Marks the last day's grid of each resource.
                                If LastGrid <> -1 Then arrayGrid_BMP(LastGrid).BlauerRand = True
                            Next
                        Catch ex As Exception
                            ErfolgreichAbgeschlossen = False
                            Exit Do
                        End Try
                    Loop Until ErfolgreichAbgeschlossen = True
                End If
                ' The Graphics objects are released before the success check, so they are freed on
                ' failure too.
                grCont.Dispose()
                grContU.Dispose()
                grContUD.Dispose()
                ' If drawing stopped partway, the outer Catch ends it and nothing is shown or stored.
                If Not ErfolgreichAbgeschlossen Then Throw New InvalidOperationException("Kalender wurde nicht vollständig gezeichnet.")
                ErfolgreichAbgeschlossen = True
                ' SofortAusgeben shows the result on screen now. Otherwise the bitmaps are stored
                ' for later display, printing or preview.
                If SofortAusgeben = True Then
                    Do
                        Try
                            ' Scroll positions are reset so the new images appear from their
                            ' top-left corner.
                            Panel_Kalender.AutoScrollPosition = New Point(0, 0)
                            Panel_Ueberschrift.AutoScrollPosition = New Point(0, 0)

                            SyncLock PicBox_Kalender
                                ' The boxes get clones because the working bitmaps are disposed at
                                ' the end. The extra 20, 40 or 10 px enlarge the boxes beyond the
                                ' bitmap sizes.
                                PicBox_Kalender.Image = BMPCont.Clone
                                PicBox_Kalender.Height = BMPCont.Height + 20
                                PicBox_Kalender.Width = BMPCont.Width
                                PicBox_Kalender.Location = New System.Drawing.Point(0, 0)
                            End SyncLock


                            SyncLock PicBox_Ueberschrift
                                PicBox_Ueberschrift.Image = BMPContU.Clone
                                PicBox_Ueberschrift.Height = BMPContU.Height
                                PicBox_Ueberschrift.Width = BMPContU.Width + 20
                                PicBox_Ueberschrift.Location = New System.Drawing.Point(0, 0)
                            End SyncLock

                            SyncLock PicBox_Ueb_Datum
                                PicBox_Ueb_Datum.Image = BMPContUD.Clone
                                PicBox_Ueb_Datum.Height = BMPContUD.Height + 40
                                PicBox_Ueb_Datum.Width = BMPContUD.Width + 10
                                PicBox_Ueb_Datum.Location = New System.Drawing.Point(0, 0)
                            End SyncLock

                            ' On screen output the grid array itself is stored, while the stored
                            ' path below keeps a copy.
                            BMP_KalGridZuBMPArrays(Counter) = arrayGrid_BMP
                            ErfolgreichAbgeschlossen = True
                        Catch ex As Exception
                            ErfolgreichAbgeschlossen = False
                            Throw
                        End Try
                    Loop Until ErfolgreichAbgeschlossen = True
                Else

                    'drucken und vorschau
                    ErfolgreichAbgeschlossen = True
                    ' Any exception sets the flag to False and ends the drawing in the outer Catch,
                    ' so the block runs once.
                    Do
                        Try
                            ' Counter 999999999 marks a print job. Its bitmaps go to the print
                            ' fields, and no grid array is stored for it.
                            If Not Counter = 999999999 Then
                                ' The lock is taken on the element currently in the slot, which is
                                ' then replaced by the new clone.
                                SyncLock BMP_KalGrid(Counter)
                                    BMP_KalGrid(Counter) = BMPCont.Clone
                                End SyncLock
                            Else
                                BMP_Print_Kal = BMPCont.Clone
                            End If
                            If Not Counter = 999999999 Then
                                SyncLock BMP_KalUeb(Counter)
                                    BMP_KalUeb(Counter) = BMPContU.Clone
                                End SyncLock
                            Else
                                BMP_Print_Kal_U = BMPContU.Clone
                            End If
                            If Not Counter = 999999999 Then
                                SyncLock BMP_KalUebDat(Counter)
                                    BMP_KalUebDat(Counter) = BMPContUD.Clone
                                End SyncLock
                            Else
                                BMP_Print_Kal_UD = BMPContUD.Clone
                            End If
                            If Not Counter = 999999999 Then
                                SyncLock BMP_KalGridZuBMPArrays(Counter)
                                    ' Array.Clone copies only the array, so both arrays refer to
                                    ' the same grid objects.
                                    BMP_KalGridZuBMPArrays(Counter) = arrayGrid_BMP.Clone
                                End SyncLock
                            End If

                            ErfolgreichAbgeschlossen = True
                        Catch ex As Exception
                            ErfolgreichAbgeschlossen = False
                            Throw
                        End Try
                    Loop Until ErfolgreichAbgeschlossen = True
                End If
                ' The working bitmaps can be freed here because every consumer received its own
                ' clone.
                BMPCont.Dispose()
                BMPContU.Dispose()
                BMPContUD.Dispose()
            End If ' noch keine Ressourcen gewählte
            ' Reached only after a complete drawing. The outer Catch hides the bar when drawing
            ' fails.
            ToolStripProgressBar1.Visible = False
        Catch ex As Exception
            ToolStripProgressBar1.Visible = False
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Appends one holiday appointment to TC for each allowed holiday on Datum and returns True if
    ''' any was added. It does nothing unless Grid_FeiertageAnzeigen is set. The resource is written
    ''' into both the primary and the plain resource list, so the entry belongs to that resource
    ''' whichever kind it is.
    ''' </summary>
    Private Function DateIsFeiertag(ByVal Datum As Date, ByVal Ressource As ClassRessource, ByRef TC As ArrayList) As Boolean
        DateIsFeiertag = False
        If Grid_FeiertageAnzeigen Then
            ' The allowed list is rebuilt only when the year changes. Drawing several days of one
            ' year reuses the cached list.
            If Not Datum.Year = Grid_AktuellesFeiertagsJahr Then
                Grid_ErlaubteFeiertageDesJahres = GetErlaubteFeiertageFromJahr(Datum.Year)
                Grid_AktuellesFeiertagsJahr = Datum.Year
            End If
            For t As Integer = 0 To Grid_ErlaubteFeiertageDesJahres.Length - 1
                ' The comparison is on the full Date value, so a holiday matches only if both
                ' dates carry the same time of day.
                If Grid_ErlaubteFeiertageDesJahres(t).DatumA = Datum Then
                    Dim neTermin As New ClassTermin
                    With neTermin
                        ' Start and end hours come from the settings. They must lie between 0 and
                        ' 23, or the Date constructor throws.
                        .setDatumVon(New Date(Datum.Year, Datum.Month, Datum.Day, Grid_FeiertagsTerminStartUhr, 0, 0))
                        .setDatumBis(New Date(Datum.Year, Datum.Month, Datum.Day, Grid_FeiertagsTerminEndeUhr, 0, 0))
                        If Ressource.isPrimary = True Then
                            .addPrimaryRessource(Ressource.getID)
                            .addRessource(Ressource.getID)
                        Else
                            .addRessource(Ressource.getID)
                            .addPrimaryRessource(Ressource.getID)
                        End If
                        .setText(Grid_ErlaubteFeiertageDesJahres(t).NameA)
                        .setFarbe(-2) 'Farbe "drucken" Weiß
                        .istFeiertag = True
                    End With
                    TC.Add(neTermin)

                    ' Stays True once set. Two holidays on one date add two appointments.
                    DateIsFeiertag = True
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Fills a strip 15 px high, b wide from posx, and centres Txt in it. A gradient
    ''' with the same colour at both ends fills it with one solid colour.
    ''' </summary>
    Private Sub UeberschriftDatumZeichnen(ByVal Txt As String, ByVal grCont As Graphics, ByVal Farbe As Color, ByVal posx As Int32, ByVal b As Int32)
        Dim stFormatdatum As New StringFormat
        With stFormatdatum
            .FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        End With
        Dim stFormat As New StringFormat
        With stFormat
            .FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
            .Alignment = StringAlignment.Far
        End With
        Dim stFormatCenter As New StringFormat
        With stFormatCenter
            .FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
            .Alignment = StringAlignment.Center
        End With
        Dim LineHoch As Int32 = 15

        ' The strip starts at the top of the date bitmap. Its x position and width come from the
        ' caller.
        Dim rectDatum As New RectangleF(posx, 0, b, LineHoch)

        Dim Br As New Drawing2D.LinearGradientBrush(rectDatum, Farbe, Farbe, 0, True)
        grCont.FillRectangle(Br, rectDatum)
        Br.Dispose()

        ' A 13 px font inside a 15 px strip leaves 1 px above and below.
        Using fnt As New Font("Tahoma", 13, FontStyle.Regular, GraphicsUnit.Pixel)
            grCont.DrawString(Txt, fnt, Brushes.Black, rectDatum, stFormatCenter)
        End Using

        ' A 5 px pen is centred on its line, so with posx 0 and b 200 the separator at x 199
        ' covers roughly 196.5 to 201.5 and overlaps the next strip.
        Using stift As New Pen(Color.Black, 5)
            grCont.DrawLine(stift, posx + b - 1, 0, posx + b - 1, LineHoch)
        End Using

    End Sub

    ''' <summary>
    ''' Returns the holidays of Jahr whose names appear in the comma-separated setting, in the
    ''' setting's order. It also refreshes Grid_AlleFeiertage with all holidays of that year.
    ''' </summary>
    Public Function GetErlaubteFeiertageFromJahr(ByVal Jahr As Int32) As TypeFeiertag()
        Dim tmpFeiertage As TypeFeiertag() = {}
        ' The cached list is reset to one default entry. DateIsFeiertag then overwrites it with
        ' the return value.
        ReDim Grid_ErlaubteFeiertageDesJahres(0)
        Grid_AlleFeiertage = GetAlleFeiertage(Jahr)
        ' Names are not trimmed, so "A, B" looks for "A" and " B", and " B" matches only a holiday
        ' named with a leading space.
        Dim tmpStr() As String = Grid_ErlaubteFeiertage_str.Split(",")
        'Jetzt die für das aktuell berechnete Jahr erlaubte Feiertage raussuchen
        For Each w As String In tmpStr
            For GAF As Int32 = 0 To Grid_AlleFeiertage.Length - 1
                If Grid_AlleFeiertage(GAF).NameA = w Then
                    ' The array grows by one per match. A name listed twice in the setting yields
                    ' two entries.
                    ReDim Preserve tmpFeiertage(tmpFeiertage.Length)

                    tmpFeiertage(tmpFeiertage.Length - 1).NameA = Grid_AlleFeiertage(GAF).NameA
                    tmpFeiertage(tmpFeiertage.Length - 1).DatumA = Grid_AlleFeiertage(GAF).DatumA
                    ' Setting the counter to its last value ends the inner loop, so only the first
                    ' holiday with that name is taken.
                    GAF = Grid_AlleFeiertage.Length - 1
                End If
            Next
        Next

        Return tmpFeiertage
    End Function


    ''' <summary>
    ''' Undoes any user drag. The splitter is always set back to a fixed position depending on
    ''' whether the right calendar is shown.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved

        If TStripMenuItem_KalenderRechtsZeigen.Checked Then
            ' The right panel is kept at 245 px. When it is hidden, the splitter is pushed as far
            ' right as allowed.
            SplitContainer1.SplitterDistance = SplitContainer1.Width - 245
        Else
            ' With a 1000 px container, Panel2MinSize 25 and a 4 px splitter, the distance becomes
            ' 971.
            SplitContainer1.SplitterDistance = SplitContainer1.Width - SplitContainer1.Panel2MinSize - SplitContainer1.SplitterWidth
        End If
    End Sub

#Region "ToolStrip MenuItem Kalender"
    ''' <summary>
    ''' Bound to both the toolbar button and btn_1, so sender may be either control. Switches to the
    ''' one-day view and applies it at once.
    ''' </summary>
    Private Sub ToolStripButton_1Tag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_1Tag.Click, btn_1.ButtonWurdeGeklickt

        flow_Kalender.Visible = False
        FilterSetStandard()


        ' The new day count is set first because the settings are saved and loaded for exactly
        ' this count.
        AnzahlTageAnzeigen = 1

        MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen
        SetMenueItemBold(sender)
        SettingsChangeBegin()
        ' Loads the grid layout stored for a one-day view under the currently selected view name.
        LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)

        ' Reuses the apply button's handler to redraw with the new settings.
        btn_anwenden_Click(sender, e)
    End Sub

#End Region
End Class
