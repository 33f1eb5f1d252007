' A WinForms user control that shows one resource's appointments for one day as a grid painted
' into bitmaps. It also offers a right-click menu to create, open, toggle, cut, copy, paste,
' delete, follow up, print and view appointments by week. The host sets ControlRessource,
' ControlStartDatum and ControlMyUser. DrawKalenderThread then loads the day through
' GetTerminezuRessourceUndDatum, moves series occurrences onto the shown day, appends allowed
' holidays and hands the sorted list to the Class_Termin_Grid instance tg, which paints the grid.
' The pointer position recorded on MouseMove is resolved through tg.WhatIsClicked by the menu's
' Opening handler, the double-click handler and the hover label. The Opening handler stores the
' hit in ClickedDate, ClickedRess and ClickedTermin for the menu actions to read, and the actions
' that change data redraw afterwards.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports Qios.DevSuite.Components

Partial Public Class contrTerminGrid
    Dim worker As Thread    'Als Thread für auslesen ferner Termine
    Dim RefreshRate As Integer
    ''' <summary>
    ''' tg is the only grid renderer of this control. DrawKalenderThread reconfigures and repaints
    ''' it, and every hit test (menu, double-click, hover label) asks it what lies under a point, so
    ''' hits reflect the state of its last draw.
    ''' </summary>
    Dim tg As New Class_Termin_Grid
    ''' <summary>
    ''' Ressource and StartDatum pick the column's resource and day. Load draws at once, so both
    ''' must be set through ControlRessource and ControlStartDatum before the control loads, or the
    ''' draw fails on Ressource.
    ''' </summary>
    Dim Ressource As ClassRessource
    Dim StartDatum As DateTime
    ''' <summary>
    ''' The menu's permission checks query this user each time the menu opens, so it has to be set
    ''' through ControlMyUser before the first right-click.
    ''' </summary>
    Private MyUser As ClassUser
    ' Slot und Termin unter dem letzten Rechtsklick in diesem Grid; die Ablage für Ausschneiden,
    ' Kopieren und Einfügen teilen sich alle Grids mit FormKalenderV2.
    Private ClickedDate As Date, ClickedRess As ClassRessource, ClickedTermin As ClassTermin
    ''' <summary>
    ''' Reads and writes go straight to FormKalenderV2.CopiedTermin, so a cut or copy in any grid is
    ''' seen here the next time the menu opens. Assignment stores the clicked object reference
    ''' itself, not a separate copy.
    ''' </summary>
    Private Property CopiedTermin() As ClassTermin
        Get
            Return FormKalenderV2.CopiedTermin
        End Get
        Set(ByVal Value As ClassTermin)
            FormKalenderV2.CopiedTermin = Value
        End Set
    End Property
    ''' <summary>
    ''' Set through ControlIsSeparator. Load checks it, so it must be assigned before the control
    ''' loads to take effect.
    ''' </summary>
    Dim IsSeparator As Boolean = False
    ''' <summary>
    ''' When False, the patient call skips finding and activating the external process and goes
    ''' straight to activating the patient. It is cleared at runtime when the user answers Yes in
    ''' the error dialog.
    ''' </summary>
    Public CallQMedProcess As Boolean = True

    ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
    ' ##### Konstanten für das Kontextmenü des RMAußerhalbCollection
    ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
    ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
    Public Const CM_NEUER_TERMIN As Integer = 0
    ''' <summary>
    ''' These values are positions in ContMen_RM_Grid.Items, not IDs. They must match the order of
    ''' the items in the designer, including the three separators, or the Opening handler shows and
    ''' hides the wrong entries.
    ''' </summary>
    Public Const CM_TERMIN_OEFFNEN As Integer = 1
    Public Const CM_TERMIN_EINF As Integer = 2
    Public Const CM_SEP_OBEN As Integer = 3
    Public Const CM_ZU_DATUM As Integer = 4
    Public Const CM_TERMINLISTE As Integer = 5
    Public Const CM_UMSCHALTEN As Integer = 6
    Public Const CM_AUSSCHNEIDEN As Integer = 7
    Public Const CM_KOPIEREN As Integer = 8
    Public Const CM_FOLGETERMIN As Integer = 9
    Public Const CM_PATIENT_AUFRUFEN As Integer = 10
    Public Const CM_SEP_UNTEN As Integer = 11
    Public Const CM_TERMIN_LOE As Integer = 12
    Public Const CM_EINSTELLUNGEN As Integer = 13
    Public Const CM_SEP_GANZUNTEN As Integer = 14
    Public Const CM_WOCHENANZEIGE As Integer = 15

    ''' <summary>
    ''' Holiday settings assigned from outside. Grid_FeiertageAnzeigen gates the whole holiday
    ''' lookup, and Grid_HintergrundDeaktivieren reaches tg only on days that turn out to be an
    ''' allowed holiday.
    ''' </summary>
    Public Grid_FeiertageAnzeigen As Boolean
    Public Grid_HintergrundDeaktivieren As Boolean
    ''' <summary>
    ''' Year whose allowed holidays currently sit in Grid_ErlaubteFeiertageDesJahres. It starts at
    ''' 0, so the first lookup always loads. Moving to a day in another year reloads, while days in
    ''' the same year reuse the array even if Grid_ErlaubteFeiertage_str changed in between.
    ''' </summary>
    Public Grid_AktuellesFeiertagsJahr As Integer
    Public Grid_ErlaubteFeiertageDesJahres() As TypeFeiertag
    ''' <summary>
    ''' Whole hours for the start and end of the holiday entry: 8 and 18 give an 08:00 to 18:00
    ''' block, always on the full hour.
    ''' </summary>
    Public Grid_FeiertagsTerminEndeUhr As Integer
    Public Grid_FeiertagsTerminStartUhr As Integer
    ''' <summary>
    ''' Complete holiday list of the last loaded year, as returned by GetAlleFeiertage. Only entries
    ''' named in Grid_ErlaubteFeiertage_str are kept.
    ''' </summary>
    Public Grid_AlleFeiertage() As TypeFeiertag
    ''' <summary>
    ''' Comma-separated holiday names. They are matched against NameA exactly and without trimming,
    ''' so a value written with a space after the comma looks for the second name with that leading
    ''' space.
    ''' </summary>
    Public Grid_ErlaubteFeiertage_str As String

    Private MySettingsTabPage As Integer = 1

    ''' <summary>
    ''' Created once and handed to tg on every draw as its appointment font, sized in pixels so it
    ''' does not scale with the screen's DPI setting.
    ''' </summary>
    Private FontTerminGrid As New System.Drawing.Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel)

    ''' <summary>
    ''' Load paints the first picture synchronously. A separator column draws nothing and has
    ''' panel_Kalender.ContextMenu cleared instead.
    ''' </summary>
    Private Sub contrTerminGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Terminliste > Drucken follows the calendar's demo rule (FormKalenderV2.LizenzMenuesDeaktivieren).
        DruckenToolStripMenuItem2.Visible = Not lic.isDemo
        If Not IsSeparator Then
            DrawKalenderThread()
        Else
            panel_Kalender.ContextMenu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Public repaint for the host, for example after changing ControlStartDatum or
    ''' ControlRessource. It runs synchronously on the calling thread.
    ''' </summary>
    Public Sub Draw()
        DrawKalender()
    End Sub

    ''' <summary>
    ''' Last pointer position over panel_Kalender in panel coordinates, written on every MouseMove.
    ''' The Opening handler and the hover label hit-test this stored point rather than asking the
    ''' mouse again.
    ''' </summary>
    Dim AMPx_K As Integer = 0, AMPy_K As Integer = 0

    ''' <summary>
    ''' Rebuilds the menu for whatever lies under the last recorded pointer position: a free slot, a
    ''' single appointment or a series appointment. Each branch first sets a default layout, then
    ''' lets the user's permissions override individual items, and finally stores the hit in
    ''' ClickedDate, ClickedRess and ClickedTermin. Every menu action reads these three fields.
    ''' </summary>
    Private Sub ContMen_RM_Grid_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContMen_RM_Grid.Opening
        Dim dte As New DateTime
        Dim t As New ClassTermin
        Dim st As New ClassSerienTermin
        Dim clickedate As Object = Nothing
        Dim xtxt As String = ""
        HighlitePatID = ""
        ' The stored MouseMove point is used rather than the cursor at opening. The branches below
        ' expect a DateTime for a free slot, a ClassTermin or a ClassSerienTermin.
        clickedate = tg.WhatIsClicked(New Point(AMPx_K, AMPy_K))

        ' Cases compare full type names, so a ClassSerienTermin falls into its own case and not
        ' into the ClassTermin one. A result of any other type matches no case and leaves the item
        ' states from the previous opening.
        Select Case clickedate.GetType.ToString
            Case dte.GetType.ToString
                ' Free-slot layout: new appointment, paste, day list and week view are shown, and
                ' every appointment action is hidden. The permission checks further down may hide
                ' some of these again.
                ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = True
                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = True
                ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = True
                ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False
                ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = False
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = False
                ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = False
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = False
                ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = False
                ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = True
                ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = True
                ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = True
                ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = True
                ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Enabled = True

                ' Paste is greyed out while the text of the shared buffer equals the marker
                ' compared here.
                If CopiedTermin.getText = "NNNIXXX" Then
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Enabled = False
                Else
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Enabled = True
                End If
                ContMen_RM_Grid.Items(CM_ZU_DATUM).Enabled = False
                ' These later assignments win over the defaults above. Without the create
                ' permission, both new and paste disappear even if something is in the buffer.
                ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = MyUser.IstBerechtigt("Einstellungen.Hintergrund")
                ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = MyUser.IstBerechtigt("Einstellungen.Hintergrund")
                ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = MyUser.IstBerechtigt("Termine erstellen")
                ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = MyUser.IstBerechtigt("Termine erstellen")
                ' Slot actions (new, paste, day list, week view) read ClickedDate and ClickedRess.
                ' ClickedTermin is cleared so none of them can pick up an appointment from an
                ' earlier click.
                ClickedDate = CDate(clickedate)
                ClickedRess = tg.Tag
                ClickedTermin = Nothing

            Case t.GetType.ToString
                ' Appointment layout: open, toggle done, cut, copy, follow-up and delete are
                ' shown, and the slot-only entries are hidden.
                ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = True
                ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = False
                ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = False
                ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False
                ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = True
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = True
                ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = True
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = True
                ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = True
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = True
                ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = False
                ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = False
                ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = False


                ' The patient-call item appears only for the AnbindungAIS value matched here, and
                ' only when the appointment's patient number is not -1, the value the loader
                ' stores when pat_nr_ais could not be read.
                Select Case AnbindungAIS
                    Case "Q-Med"
                        Dim t2 As ClassTermin = CType(clickedate, ClassTermin)
                        ' Trim lets padded numbers through: " 42 " becomes 42.
                        Dim pd As Integer = CType(t2.Pat_NR_AIS.Trim, Integer)
                        If Not pd = -1 Then
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = True
                        Else
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                        End If

                    Case Else
                        ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                End Select

                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Enabled = True
                ContMen_RM_Grid.Items(CM_UMSCHALTEN).Enabled = True
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Enabled = True
                ContMen_RM_Grid.Items(CM_KOPIEREN).Enabled = True
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Enabled = True
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Enabled = True
                ' The unconditional Enabled = True above is overridden here. Delete and cut both
                ' follow the delete permission, because cut removes the appointment from the
                ' database too.
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Enabled = MyUser.IstBerechtigt("Termine löschen")
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Enabled = MyUser.IstBerechtigt("Termine löschen")
                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = MyUser.IstBerechtigt("Termine bearbeiten")
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = MyUser.IstBerechtigt("Termine erstellen")
                ClickedDate = Nothing
                ClickedRess = tg.Tag
                ' ClickedDate is cleared for appointment hits. Follow-up and the other appointment
                ' actions take their times from ClickedTermin instead.
                ClickedTermin = CType(clickedate, ClassTermin)

            ' Series hits get the same layout and permission rules as single appointments. The
            ' series object itself is stored in ClickedTermin through the ClassTermin cast, so the
            ' actions below receive the series entry.
            Case st.GetType.ToString
                ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = True
                ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = False
                ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = False
                ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False
                ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = True
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = True
                ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = True
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = True
                ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = True
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = True
                ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False
                ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = False
                ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = False
                ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = False

                Select Case AnbindungAIS
                    Case "Q-Med"
                        Dim t2 As ClassTermin = CType(clickedate, ClassTermin)
                        Dim pd As Integer = CType(t2.Pat_NR_AIS, Integer)
                        If Not pd = -1 Then
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = True
                        Else
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False

                        End If
                    Case Else
                        ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                End Select

                Select Case AnbindungAIS
                    Case "Q-Med"
                        ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = True
                    Case Else
                        ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                End Select


                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Enabled = True
                ContMen_RM_Grid.Items(CM_UMSCHALTEN).Enabled = True
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Enabled = True
                ContMen_RM_Grid.Items(CM_KOPIEREN).Enabled = True
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Enabled = True
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Enabled = True
                ContMen_RM_Grid.Items(CM_TERMIN_LOE).Enabled = MyUser.IstBerechtigt("Termine löschen")
                ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Enabled = MyUser.IstBerechtigt("Termine löschen")
                ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = MyUser.IstBerechtigt("Termine bearbeiten")
                ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = MyUser.IstBerechtigt("Termine erstellen")
                ClickedDate = Nothing
                ClickedRess = tg.Tag
                ClickedTermin = CType(clickedate, ClassTermin)
        End Select

        ' This runs after whichever case matched, so the settings item always ends hidden.
        ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False


    End Sub

    ''' <summary>
    ''' A double-click with the left button on a free slot opens the new-appointment dialog for that
    ''' time. On a plain appointment it opens the edit dialog, reusing the menu handlers so both
    ''' paths behave alike.
    ''' </summary>
    Private Sub panel_Kalender_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_Kalender.DoubleClick
        ' WinForms raises DoubleClick with a MouseEventArgs instance, which the cast relies on to
        ' read the button and location.
        Dim l As System.Windows.Forms.MouseEventArgs = CType(e, System.Windows.Forms.MouseEventArgs)

        Dim dte As New DateTime
        Dim t As New ClassTermin
        Dim clickedate As Object = Nothing
        Dim xtxt As String = ""


        Select Case l.Button
            Case MouseButtons.Left
                clickedate = tg.WhatIsClicked(l.Location)

                ' Only a free slot or an object whose type name is exactly ClassTermin reacts
                ' here. A ClassSerienTermin matches neither case, so double-clicking a series
                ' entry does nothing.
                Select Case clickedate.GetType.ToString
                    Case dte.GetType.ToString
                        ClickedDate = CDate(clickedate)
                        ClickedRess = tg.Tag
                        ClickedTermin = Nothing
                        ' The handlers ignore sender and event args, so placeholders are enough
                        ' here.
                        Call NeuerTerminToolStripMenuItem_Click(New Object, New System.EventArgs)

                    Case t.GetType.ToString
                        ' Unlike the menu path, ClickedDate is set to the displayed day.
                        ClickedDate = StartDatum
                        ClickedRess = tg.Tag
                        ClickedTermin = CType(clickedate, ClassTermin)
                        Call TerminÖffnenToolStripMenuItem_Click(New Object, New System.EventArgs)

                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Only records the position. Hit-testing happens later, when the menu opens or the hover timer
    ''' ticks.
    ''' </summary>
    Private Sub panel_Kalender_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panel_Kalender.MouseMove
        Dim mea As System.Windows.Forms.MouseEventArgs = CType(e, System.Windows.Forms.MouseEventArgs)
        AMPx_K = mea.X
        AMPy_K = mea.Y
    End Sub

    ''' <summary>
    ''' Private alias used by the action handlers after they change data. It redraws synchronously
    ''' as well.
    ''' </summary>
    Private Sub DrawKalender()
        DrawKalenderThread()
    End Sub

    ''' <summary>
    ''' Called directly on the UI thread from Load and from DrawKalender. Ressource
    ''' and StartDatum must be set. tg is reused across calls, so properties not assigned here keep
    ''' their values from the previous draw.
    ''' </summary>
    Private Sub DrawKalenderThread()
        ' All three layers are painted off-screen at the current sizes: the grid at full panel
        ' size, a 30-pixel headline and a 20-pixel date strip.
        Dim bmpKal As New Bitmap(panel_Kalender.Width, panel_Kalender.Height, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
        Dim grKal As Graphics = Graphics.FromImage(bmpKal)
        Dim bmpUeb As New Bitmap(panel_Kalender.Width, 30, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
        Dim grUeb As Graphics = Graphics.FromImage(bmpUeb)
        Dim bmpUebDat As New Bitmap(panel_Kalender.Width, 20, System.Drawing.Imaging.PixelFormat.Format32bppRgb)
        Dim grUebDat As Graphics = Graphics.FromImage(bmpUebDat)


        Dim tc As ClassTerminComparer = New ClassTerminComparer
        Dim AlleTermine As ClassTerminCollection
        Dim TcAllowedList As New ArrayList
        ' Every draw overwrites these layout settings. Going through the short-date text drops the
        ' time, so a StartDatum of 14:30 still shows the whole day, and the holiday check later
        ' compares against midnight.
        With tg
            .Datum = CDate(StartDatum.ToShortDateString)
            .Breite = panel_Kalender.Width
            .Hoehe = panel_Kalender.Height
            ' The resource colour is stored as an ARGB integer and converted here. The same colour
            ' fills the date header.
            .Farbe = System.Drawing.Color.FromArgb(Ressource.getFarbe())
            .Location = New Point(0, 0)
            .Markierung = ""
            .Ressource = Ressource.getName
            .RessourceID = Ressource.getID
            .RessourceAnzeigen = True
            .Tag = Ressource
            .UhrAnzeigen = True
            .DatumZeigen = True
            .BalkenBreiteInProzentL = 0.2
            .BalkenBreiteInProzentR = 0.2
            .AnzahlTerminBalken = 1
            .RasterInStunde = 4
            .UhrzeitAnzahlInStunde = 2
            .Style = Class_Termin_Grid.TerminGridStyle.PraxisPlan
            .StartUhrAnzeige = 6
            .EndeUhrAnzeige = 20
            .ErledigtAnzeigen = True
            .FontTermin = FontTerminGrid
            .FeiertageAnzeigen = True
        End With

        ' Loading happens after tg already carries this day's Datum and RessourceID. The returned
        ' collection may mix single and series appointments.
        AlleTermine = GetTerminezuRessourceUndDatum(tg)
        Dim st1 As ClassSerienTermin = New ClassSerienTermin
        ' Builds the list actually handed to the grid. Single appointments pass through unchanged,
        ' and series go through the day check below.
        For Each termin As ClassTermin In AlleTermine
            If termin.GetType Is st1.GetType Then
                st1 = CType(termin, ClassSerienTermin)
                ' A series is shown only when findetStattAm accepts the displayed day. Its start and
                ' end are then moved onto that day, keeping the time of day: 08:15–08:45 on its
                ' first date is shown as 08:15–08:45 on StartDatum. This changes the objects in
                ' AlleTermine.
                If st1.findetStattAm(StartDatum) Then
                    termin.setDatumVon(New DateTime(StartDatum.Year, StartDatum.Month, StartDatum.Day, termin.getDatumVon.Hour, termin.getDatumVon.Minute, termin.getDatumVon.Second))
                    termin.setDatumBis(New DateTime(StartDatum.Year, StartDatum.Month, StartDatum.Day, termin.getDatumBis.Hour, termin.getDatumBis.Minute, termin.getDatumBis.Second))
                    TcAllowedList.Add(termin)
                End If
            Else
                TcAllowedList.Add(termin)
            End If
        Next

        ' tg.FeiertageAnzeigen was just set True, so Grid_FeiertageAnzeigen inside DateIsFeiertag
        ' is what decides. A found holiday also appends its own entry to TcAllowedList.
        If tg.FeiertageAnzeigen AndAlso DateIsFeiertag(tg.Datum, Ressource, TcAllowedList) = True Then
            ' Assigned from the setting on holidays and reset to False on other days, since tg
            ' outlives the draw.
            tg.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren

        Else
            tg.HintergrundDeaktivieren = False
        End If

        ' Sorting comes after the holiday entries are appended, so they are ordered by
        ' ClassTerminComparer together with the real appointments.
        TcAllowedList.Sort(tc)
        tg.Termine = TcAllowedList

        tg.Draw(grKal, Color.Black, False)
        tg.DrawHeadline(grUeb)
        ' The weekday comes from the DayOfWeek enum name, which is English regardless of culture.
        ' Monday yields "Mo" before i18n maps it, and the culture's short date text follows after
        ' ", ".
        UeberschriftDatumZeichnen(i18n(tg.Datum.DayOfWeek.ToString.Substring(0, 2)) + ", " + tg.Datum.ToShortDateString, grUebDat, tg.Farbe, 0, panel_UebDat.Width)
        ' The panels receive clones, so the working bitmaps and their Graphics can be disposed
        ' right below without blanking the display.
        Me.panel_Kalender.BackgroundImage = CType(bmpKal.Clone, Image)
        Me.panel_Ueb.BackgroundImage = CType(bmpUeb.Clone, Image)
        Me.panel_UebDat.BackgroundImage = CType(bmpUebDat.Clone, Image)
        grKal.Dispose()
        grUeb.Dispose()
        grUebDat.Dispose()
        bmpKal.Dispose()
        bmpUeb.Dispose()
        bmpUebDat.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True when the date matches at least one allowed holiday of its year. For each match
    ''' it appends a coloured all-day-style entry for the given resource to TC, which is how
    ''' holidays reach the sorted grid list in DrawKalenderThread.
    ''' </summary>
    Private Function DateIsFeiertag(ByVal Datum As DateTime, ByVal Ressource As ClassRessource, ByRef TC As ArrayList) As Boolean
        Dim Is_Feiertag As Boolean = False

        ' With holiday display off, the day is never a holiday and TC stays as it was.
        If Not Grid_FeiertageAnzeigen Then Return False

        ' Ermitteln, welche Feiertage sind bei der Ressource zugelassen sind
        If Datum.Year <> Grid_AktuellesFeiertagsJahr Then

            ' The allowed list is built once per year and cached in the two Grid_ fields. Drawing
            ' many days of one year costs a single GetAlleFeiertage call.
            Grid_ErlaubteFeiertageDesJahres = GetErlaubteFeiertageFromJahr(Datum.Year)
            Grid_AktuellesFeiertagsJahr = Datum.Year

        End If


        ' DatumA is compared with Datum as a full DateTime, so a match needs the same time of day.
        ' DrawKalenderThread passes a midnight date. Each match adds its own entry, so two allowed
        ' holidays on one day give two entries.
        For xx As Integer = 0 To Grid_ErlaubteFeiertageDesJahres.Length - 1

            If Grid_ErlaubteFeiertageDesJahres(xx).DatumA = Datum Then

                ' The entry gets no ID. Colour -2 and istFeiertag = True tell it apart from
                ' appointments loaded from the database.
                Dim FeiertagsTermin As New ClassTermin
                With FeiertagsTermin

                    Call .setDatumVon(New DateTime(Datum.Year, Datum.Month, Datum.Day, Grid_FeiertagsTerminStartUhr, 0, 0))
                    Call .setDatumBis(New DateTime(Datum.Year, Datum.Month, Datum.Day, Grid_FeiertagsTerminEndeUhr, 0, 0))

                    ' Both resource lists receive the column's resource either way; only the order
                    ' of the two calls depends on isPrimary. Every appointment built in this
                    ' control follows the same pattern.
                    If Ressource.isPrimary = True Then
                        Call .addPrimaryRessource(Ressource.getID)
                        Call .addRessource(Ressource.getID)
                    Else
                        Call .addRessource(Ressource.getID)
                        Call .addPrimaryRessource(Ressource.getID)
                    End If

                    Call .setText(Grid_ErlaubteFeiertageDesJahres(xx).NameA)
                    Call .setFarbe(-2)

                    .istFeiertag = True
                    Call TC.Add(FeiertagsTermin)
                    Is_Feiertag = True


                End With

            End If
        Next

        ' True as soon as any holiday matched. An empty allowed list gives False.
        Return Is_Feiertag


    End Function


    ''' <summary>
    ''' Filters the year's holidays down to the names in Grid_ErlaubteFeiertage_str, keeping the
    ''' order of that setting. For example, "A,B" against a year list containing B then A yields A
    ''' first, then B. Each name takes only its first match in Grid_AlleFeiertage, and names without
    ''' a match are skipped.
    ''' </summary>
    Function GetErlaubteFeiertageFromJahr(ByVal Jahr As Integer) As TypeFeiertag()

        Dim gdf() As TypeFeiertag = {}

        ' Resets the cached array to a single default element. DateIsFeiertag replaces it with the
        ' returned array immediately afterwards.
        ReDim Grid_ErlaubteFeiertageDesJahres(0)

        Grid_AlleFeiertage = GetAlleFeiertage(Jahr)

        ' "A,B" splits into two names. An empty setting splits into one empty name, which matches
        ' only a holiday whose NameA is empty.
        Dim Feiertage() As String = Grid_ErlaubteFeiertage_str.Split(","c)


        For xx As Integer = 0 To Feiertage.Length - 1

            For yy As Integer = 0 To Grid_AlleFeiertage.Length - 1

                If Grid_AlleFeiertage(yy).NameA = Feiertage(xx) Then

                    ' gdf grows by one element per match: from 0 to 1 on the first, then 1 to 2,
                    ' and so on.
                    ReDim Preserve gdf(gdf.Length)

                    gdf(gdf.Length - 1).NameA = Grid_AlleFeiertage(yy).NameA
                    gdf(gdf.Length - 1).DatumA = Grid_AlleFeiertage(yy).DatumA

                    ' Jumping the counter to the last index ends the inner loop after this
                    ' iteration, so a name listed twice among the year's holidays is taken only
                    ' once.
                    yy = Grid_AlleFeiertage.Length - 1
                End If

            Next

        Next

        Return gdf

    End Function

    ''' <summary>
    ''' Draws the date header: a 15-pixel band from posx with width b, the text centred in Tahoma 13
    ''' px, and a 5-pixel black stroke at x = posx + b - 1 marking the column's right edge.
    ''' </summary>
    Private Sub UeberschriftDatumZeichnen(ByVal Txt As String, ByVal grCont As Graphics, ByVal Farbe As Color, ByVal posx As Integer, ByVal b As Integer)
        Dim br As LinearGradientBrush
        Dim iHoehe As Integer
        Dim rclLine As RectangleF
        Dim stdWochentag As New StringFormat
        stdWochentag.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        Dim std As StringFormat
        Dim stdc As StringFormat
        Dim rcl As RectangleF

        std = New StringFormat
        std.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        std.Alignment = StringAlignment.Far

        stdc = New StringFormat
        stdc.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        stdc.Alignment = StringAlignment.Center


        iHoehe = 15
        rcl = New RectangleF(posx, 0, b, iHoehe)
        ' Both gradient colours are Farbe, so the band comes out as a solid fill.
        br = New LinearGradientBrush(rcl, Farbe, Farbe, 0, True)

        grCont.FillRectangle(br, rcl)
        Using fnt As New System.Drawing.Font("Tahoma", 13, FontStyle.Regular, GraphicsUnit.Pixel)
            grCont.DrawString(Txt, fnt, Brushes.Black, rcl, stdc)
        End Using

        Using pn As New Pen(Color.Black, 5)
            grCont.DrawLine(pn, posx + b - 1, 0, posx + b - 1, iHoehe)
        End Using
        br.Dispose()

    End Sub

    ''' <summary>
    ''' Shows the hover label and starts the tick that keeps its text and position current.
    ''' panel_Kalender's MouseEnter calls this.
    ''' </summary>
    Public Sub Start_Uhrzeit_AddOn()
        Me.lbl_Uhrzeit_AddOn.Visible = True
        Me.Uhr_AddOn_Running = True
        Me.Timer_Uhrzeit_AddOn.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides the label and stops the tick on MouseLeave, so no hit-testing runs while the pointer
    ''' is elsewhere.
    ''' </summary>
    Public Sub Stop_Uhrzeit_AddOn()
        Me.lbl_Uhrzeit_AddOn.Visible = False
        Me.Uhr_AddOn_Running = False
        Me.Timer_Uhrzeit_AddOn.Enabled = False
    End Sub

    Public ThreadUhrzeit As Threading.Thread
    Public Uhr_AddOn_Running As Boolean = False

    Private Sub Timer_Uhrzeit_AddOn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Uhrzeit_AddOn.Tick

        ' Runs on the UI thread on each tick, every 50 ms while the pointer is over the grid.
        Uhrzeit_AddOn()

    End Sub

    ''' <summary>
    ''' Fills the hover label from whatever lies under the last recorded pointer position and moves
    ''' it just below the pointer. Any exception, such as a hit of an unexpected kind, is swallowed
    ''' and leaves the label as it was.
    ''' </summary>
    Sub Uhrzeit_AddOn()
        Try


            Dim dte As Date = Nothing
            Dim clickdate As Object = Nothing
            Dim t As New ClassTermin
            Dim st As New ClassSerienTermin
            Dim xtxt As String = ""

            clickdate = tg.WhatIsClicked(New Point(AMPx_K, AMPy_K))

            Select Case clickdate.GetType.ToString

                Case dte.GetType.ToString

                    dte = CDate(clickdate)

                    ' A free slot shows time and resource: 8:05 becomes "08:05 - " followed by
                    ' tg.Ressource.
                    Me.lbl_Uhrzeit_AddOn.Text = dte.Hour.ToString.PadLeft(2, "0"c) & ":" & dte.Minute.ToString.PadLeft(2, "0"c) & " - " & tg.Ressource

                Case t.GetType.ToString

                    t = CType(clickdate, ClassTermin)

                    xtxt = t.getDatumVon.ToShortTimeString & " - " & tg.Ressource
                    ' The patient line is added only when the trimmed name is not empty. The
                    ' appointment text always follows on its own line.
                    If t.PatName_text.Trim.Length > 0 Then xtxt &= ControlChars.NewLine & t.PatName_text.Trim
                    xtxt &= ControlChars.NewLine & t.getText

                    Me.lbl_Uhrzeit_AddOn.Text = xtxt


                Case st.GetType.ToString
                    st = CType(clickdate, ClassSerienTermin)
                    ' Series entries show the date of their DatumVon instead of a time, and always
                    ' include the patient line, even when it is empty.
                    Me.lbl_Uhrzeit_AddOn.Text = st.getDatumVon.ToShortDateString & " - " & tg.Ressource & ControlChars.NewLine & st.PatName_text.Trim & ControlChars.NewLine & st.getText

            End Select

            ' Width is capped 10 pixels short of the panel so long text wraps. A height of 0
            ' leaves the height unlimited.
            Me.lbl_Uhrzeit_AddOn.MaximumSize = New Size(Me.panel_Kalender.Width - 10, 0)
            ' AutoScrollPosition.Y is zero or negative when the panel is scrolled, which shifts
            ' the label back into the visible area. The extra 15 pixels keep it below the pointer.
            MoveObjectCool(lbl_Uhrzeit_AddOn, New Point(5, AMPy_K + panel_Kalender.AutoScrollPosition.Y + 15))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets Location through late binding on Object, which needs Option Strict Off. Any object
    ''' exposing a settable Location works.
    ''' </summary>
    Sub MoveObjectCool(ByRef ObjToMove As Object, ByRef ToPoint As Point)
        ObjToMove.location = ToPoint
    End Sub

    Public Sub ControlRefresh()

    End Sub

    Public Sub ControlAddDay()

    End Sub

    ''' <summary>
    ''' True narrows the control to 30 pixels and paints the three panels black. Setting False later
    ''' does not restore width or colours.
    ''' </summary>
    Public Property ControlIsSeparator() As Boolean
        Get
            Return IsSeparator
        End Get
        Set(ByVal Value As Boolean)

            IsSeparator = Value
            If IsSeparator Then
                Me.Width = 30
                Me.panel_Kalender.BackColor = Color.Black
                Me.panel_Ueb.BackColor = Color.Black
                Me.panel_UebDat.BackColor = Color.Black
            End If
        End Set
    End Property

    Public Property ControlMyUser() As ClassUser
        Get
            Return MyUser
        End Get
        Set(ByVal Value As ClassUser)
            MyUser = Value
        End Set
    End Property

    Public Property ControlStartDatum() As DateTime
        Get
            Return StartDatum
        End Get
        Set(ByVal Value As DateTime)
            StartDatum = Value
        End Set
    End Property
    Public Property ControlRessource() As ClassRessource
        Get
            Return Ressource
        End Get
        Set(ByVal Value As ClassRessource)
            Ressource = Value
        End Set
    End Property
    Public Property ControlRefreshRate() As Integer
        Get
            Return RefreshRate
        End Get
        Set(ByVal Value As Integer)
            RefreshRate = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates an appointment at the right-clicked slot for the clicked resource and opens it in
    ''' FormTermin. The grid is redrawn whether the dialog is confirmed or cancelled.
    ''' </summary>
    Private Sub NeuerTerminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuerTerminToolStripMenuItem.Click

        Dim NT As New ClassTermin

        With NT
            .setDatumVon(ClickedDate)
            ' The default length is the resource interval in minutes: a click on 10:00 with an
            ' interval of 15 gives 10:00 to 10:15.
            .setDatumBis(ClickedDate.AddMinutes(ClickedRess.getIntervall))

            If ClickedRess.isPrimary Then
                .addPrimaryRessource(ClickedRess.getID)
                .addRessource(ClickedRess.getID)
            Else
                .addRessource(ClickedRess.getID)
                .addPrimaryRessource(ClickedRess.getID)
            End If


        End With

        With New FormTermin(bCheckRessourcenVerfuegbarkeit)
            .setTermin(NT)
            ' A ShowDialog result of 1 is DialogResult.OK. Only then is the new ID added to the
            ' global list alleAktuellenTermineEinesPatienten.
            If .ShowDialog = 1 Then
                alleAktuellenTermineEinesPatienten.Add(.getTermin.getID)
            End If
            .Dispose()
        End With

        DrawKalender()

    End Sub

    ''' <summary>
    ''' Opens the clicked appointment in FormTermin. On OK it sets the global ForceChange flag, then
    ''' redraws before disposing the dialog.
    ''' </summary>
    Private Sub TerminÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminÖffnenToolStripMenuItem.Click
        With New FormTermin(bCheckRessourcenVerfuegbarkeit)
            .setTermin(ClickedTermin)
            If .ShowDialog = 1 Then
                ForceChange = True
            End If
            DrawKalender()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Toggles the done state: 0 becomes 1, and any non-zero value becomes 0. The change is written
    ''' with DBSetTermin before redrawing.
    ''' </summary>
    Private Sub UmschaltenErledigtOffenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmschaltenErledigtOffenToolStripMenuItem.Click

        If ClickedTermin.getErledigt() = 0 Then
            ClickedTermin.setErledigt(1)
        Else
            ClickedTermin.setErledigt(0)
        End If
        DBSetTermin(ClickedTermin, False)
        DrawKalender()

    End Sub
    ''' <summary>
    ''' Cut stores the clicked appointment in the shared buffer, deletes it from the database and,
    ''' for the integration matched below, removes the patient record line. In demo mode only the
    ''' licence check runs.
    ''' </summary>
    Private Sub AusschneidenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripMenuItem1.Click

        If DEMO Then
            lic.CheckIt(False, False)
        Else
            ' The buffer keeps the object after its row is deleted. Paste builds a new appointment
            ' from its fields and does not reuse its ID.
            CopiedTermin = ClickedTermin

            DBDeleteTermin(ClickedTermin)


            Dim qmedppd As Integer

            Select Case AnbindungAIS
                Case "Q-Med"
                    ' The number goes through Int64 first, then CInt, so a value beyond the Int32
                    ' range makes CInt throw.
                    qmedppd = CInt(Convert.ToInt64(ClickedTermin.Pat_NR_AIS))
                    If Not qmedppd = -1 Then
                        QMed_DelKarteikartenzeile(qmedppd, ClickedTermin.getID)
                    End If
            End Select

            DrawKalender()
        End If

    End Sub

    ''' <summary>
    ''' Paste builds a new appointment at the right-clicked slot from the buffer's patient data,
    ''' colour, private flag and text, keeping the original length. Done state and reminder settings
    ''' are not carried over.
    ''' </summary>
    Private Sub TerminEinfügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminEinfügenToolStripMenuItem.Click
        Dim NT As New ClassTermin

        With NT
            .PatName_text = CopiedTermin.PatName_text
            .Pat_NR_AIS = CopiedTermin.Pat_NR_AIS
            .setFarbe(CopiedTermin.getFarbe)
            .PrivatPatient = CopiedTermin.PrivatPatient
            .setDatumVon(ClickedDate)
            ' The length is kept in whole minutes: a 09:00 to 09:30 appointment pasted at 14:15
            ' becomes 14:15 to 14:45.
            .setDatumBis(ClickedDate.AddMinutes(DateDiff(DateInterval.Minute, CopiedTermin.getDatumVon, CopiedTermin.getDatumBis)))

            If ClickedRess.isPrimary Then
                .addPrimaryRessource(ClickedRess.getID)
                .addRessource(ClickedRess.getID)
            Else
                .addRessource(ClickedRess.getID)
                .addPrimaryRessource(ClickedRess.getID)
            End If

            .setText(CopiedTermin.getText)

        End With

        ' The appointment is saved first, then mirrored into the patient record when its patient
        ' number is not -1.
        DBSetTermin(NT, False)

        Select Case AnbindungAIS
            Case "Q-Med"
                Dim id As Integer = CInt(Convert.ToInt64(NT.Pat_NR_AIS))
                If Not id = -1 Then
                    QMed_AddKarteikartenzeile(NT, id)
                End If
        End Select

        DrawKalender()

    End Sub

    ''' <summary>
    ''' Copy only stores the reference. Nothing changes in the database and no redraw is needed.
    ''' </summary>
    Private Sub TerminKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminKopierenToolStripMenuItem.Click
        CopiedTermin = ClickedTermin
    End Sub

    ''' <summary>
    ''' Follow-up prepares an appointment that starts where the clicked one ends, with the same
    ''' length, resource and text but no patient data, and opens it in FormTermin.
    ''' </summary>
    Private Sub FolgeterminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolgeterminToolStripMenuItem.Click
        Dim NT As New ClassTermin
        With New FormTermin(bCheckRessourcenVerfuegbarkeit)
            With NT
                .setDatumVon(ClickedTermin.getDatumBis)
                ' A 10:00 to 10:20 appointment gives a follow-up from 10:20 to 10:40.
                .setDatumBis(.getDatumVon.AddMinutes(DateDiff(DateInterval.Minute, ClickedTermin.getDatumVon, ClickedTermin.getDatumBis)))

                If ClickedRess.isPrimary Then
                    .addPrimaryRessource(ClickedRess.getID)
                    .addRessource(ClickedRess.getID)
                Else
                    .addRessource(ClickedRess.getID)
                    .addPrimaryRessource(ClickedRess.getID)
                End If

                .setText(ClickedTermin.getText)
            End With

            .setTermin(NT)
            ' The dialog result is not checked. The grid is redrawn either way.
            .ShowDialog()

            DrawKalender()
            .Dispose()
        End With
    End Sub

#Region "Q-Med Anbidung"

    ''' <summary>
    ''' For appointments with a patient number other than -1, brings the external program's process
    ''' to the front when CallQMedProcess allows it. It then asks that program to open the patient.
    ''' </summary>
    Private Sub PatientAufrufenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientAufrufenToolStripMenuItem.Click

        Dim qmedppd As Integer

        Select Case AnbindungAIS

            Case "Q-Med"
                qmedppd = CInt(Convert.ToInt64(ClickedTermin.Pat_NR_AIS))

                If Not qmedppd = -1 Then

                    Try

                        If CallQMedProcess Then

                            ' When no process of that name runs, reading element 0 throws and the
                            ' catch offers to turn the lookup off. Answering Yes writes
                            ' CallProcess = False to Kalender.ini and clears CallQMedProcess for
                            ' this control.
                            Dim RunningProcess = Process.GetProcessesByName("OMNIS7")

                            AppActivate(RunningProcess(0).Id)

                        End If

                    Catch ex As System.Exception

                        Select Case MessageBox.Show( _
                        "Q-Med wurde nicht als Prozess gefunden." & ControlChars.NewLine & ControlChars.NewLine _
                        & "Lösung 1: Q-Med wurde nicht gestartet! Bitte starten Sie Q-Med" & ControlChars.NewLine & ControlChars.NewLine _
                        & "Lösung 2: Dieses Problem tritt in einer Terminalserver-Umgebungen auf. Dann muss diese Funktions deaktiviert werden!" & ControlChars.NewLine & ControlChars.NewLine & "Soll die Funktion deaktiviert werden?", "Fehler beim Aufruf von Q-Med", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                            Case Windows.Forms.DialogResult.Yes
                                setSetting(getAppPath() & "Kalender.ini", "Allgemein", "CallProcess", "False")
                                CallQMedProcess = False

                        End Select

                    End Try

                    ' Runs whether or not bringing the process to the front worked.
                    QMed_ActivatePatient(qmedppd)

                End If
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Delete removes the appointment from the database and the patient record line. In demo mode
    ''' nothing is deleted, but the grid is still redrawn.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click
        If DEMO Then
            lic.CheckIt(False, False)
        Else
            DBDeleteTermin(ClickedTermin)

            Dim qmedppd As Integer
            Select Case AnbindungAIS
                Case "Q-Med"
                    qmedppd = CInt(Convert.ToInt64(ClickedTermin.Pat_NR_AIS))
                    If Not qmedppd = -1 Then
                        QMed_DelKarteikartenzeile(qmedppd, ClickedTermin.getID)
                    End If
            End Select

        End If
        DrawKalender()
    End Sub

    Private Sub EinstellungenToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EinstellungenToolStripMenuItem1.Click
        ' Delegates to the calendar form's settings handler, then redraws so changed settings show
        ' in this grid.
        FormKalenderV2.EinstellungenToolStripMenuItem1_Click(sender, e)
        DrawKalender()
    End Sub

    ' Terminliste: die Termine der geklickten Ressource am geklickten Tag, gedruckt wie im Kalender.
    Private Sub DruckenToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles DruckenToolStripMenuItem2.Click, VorschauToolStripMenuItem.Click, SeiteEinrichtenToolStripMenuItem.Click
        ' The three print items share this handler and are told apart by the clicked item's Name.
        ' ClickedDate.Date drops the time of the right-clicked slot, so a click on 10:30 prints
        ' that whole day.
        FormKalenderV2.TerminlisteDrucken(ClickedRess, ClickedDate.Date, CType(sender, ToolStripItem).Name)
    End Sub

    Private Sub TageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TageToolStripMenuItem.Click
        ShowWeekForm(7)
    End Sub

    Private Sub TageToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles TageToolStripMenuItem1.Click
        ShowWeekForm(14)
    End Sub

    Private Sub TageToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles TageToolStripMenuItem2.Click
        ShowWeekForm(30)
    End Sub

    ''' <summary>
    ''' Opens the week view modally for the clicked resource, starting at the clicked slot's date
    ''' and time, for 7, 14 or 30 days depending on the menu item.
    ''' </summary>
    Public Sub ShowWeekForm(ByVal Tage As Integer)

        Dim fw As New FormWochenanzeige

        fw.MyRessource = ClickedRess
        fw.MyStartDatum = ClickedDate
        fw.MyTageAnzeigen = Tage
        fw.MyUser = Me.MyUser

        ' The dialog is offset 20 pixels from this control's Location and made 40 pixels smaller
        ' in each direction.
        fw.Location = New System.Drawing.Point(Me.Location.X + 20, Me.Location.Y + 20)
        fw.Width = Me.Width - 40
        fw.Height = Me.Height - 40

        fw.ShowDialog()

        fw.Dispose()

    End Sub

    Private Sub panel_Kalender_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_Kalender.MouseEnter
        Start_Uhrzeit_AddOn()
    End Sub

    Private Sub panel_Kalender_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_Kalender.MouseLeave
        Stop_Uhrzeit_AddOn()
    End Sub

    ''' <summary>
    ''' Thin wrapper that passes only the resource's ID on to the loader below.
    ''' </summary>
    Private Function myDBGetTermineZuRessourceUndDatum(ByVal res As ClassRessource, ByVal datum As DateTime) As ClassTerminCollection
        Return myDBGetTermineZuRessourceUndDatumNeu(res.getID, datum)
    End Function

#Region "22.10.2006 Neue DBGetTermineZuRessource und Datum Funktion (Termin anzeige optimiert,kein Zeichnen der nicht terminbehafteten Stunden!)!"
    ''' <summary>
    ''' Loads every appointment that overlaps the given day for a resource, linked either through
    ''' Tbl_TermineRessourcen or through Tbl_TerminePrimaryRessourcen, then attaches each one's
    ''' resource lists. It builds provider-specific commands on the shared globaleConnection, reads
    ''' the two appointment queries one after the other, and finally runs one resource query and one
    ''' primary-resource query per collected appointment.
    ''' </summary>
    Private Function myDBGetTermineZuRessourceUndDatumNeu(ByVal resID As Integer, ByVal datum As DateTime) As ClassTerminCollection
        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
        ' ##### Variablen
        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
        Dim tempCHK As New ClassTerminCollection
        Dim sql As String
        Dim sql2 As String
        Dim sqlErinnern As String 'Ergibt sich aus einem Error: Reader closed/cancel
        '                                  Bei der SQL Anweisung 'sql' leere mer den reader, erstellen anschließent einen neuen Reader
        '                                  für die SQL Anweisung sqlErinnern.
        Dim sqlPrimaryTermine As String
        Dim lngI As Integer
        Dim reader As IDataReader
        Dim command As IDbCommand
        Dim CommandTeilnehmer As IDbCommand 'Nicht mehr privat 10.02.2007
        Dim CommandPrimary As IDbCommand
        Dim termin As ClassTermin
        Dim serienTermin As ClassSerienTermin

        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
        ' ##### SQL - Statements
        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####

        ' ##### Statement, um die Ressourcen eines Termins zu bekommen
        sql = "SELECT ressource_id, termin_id " & _
            " FROM Tbl_TermineRessourcen WHERE " & _
            " termin_id = @p_t_id "
        ' ##### Statement (primary Ressourcen)
        sql2 = "SELECT ressource_id, termin_id " & _
            " FROM Tbl_TerminePrimaryRessourcen WHERE " & _
            " termin_id = @p_t_id"

        ' Overlap filter: with @p_d_von set to the following midnight and @p_d_bis to datum, a row
        ' matches when it starts before the day ends and ends at or after its start. An
        ' appointment from 22:00 the evening before to 01:00 is therefore included.
        sqlErinnern = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, " & _
                  " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat " & _
                  " FROM Tbl_Termine t, Tbl_TermineRessourcen tr WHERE " & _
                  " tr.termin_id = t.termin_id  AND tr.ressource_id = @p_r_id AND " & _
                  " t.datumvon < @p_d_von AND " & _
                  " t.datumBis >= @p_d_bis "


        ' ##### Statement , um Termine in Abhängigkeit von einer primären Ressource und einem Datum zu bekommen
        sqlPrimaryTermine = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, " & _
               " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat " & _
               " FROM Tbl_Termine t, Tbl_TerminePrimaryRessourcen tpr WHERE " & _
               " tpr.termin_id = t.termin_id  AND tpr.ressource_id = @p_r_id AND " & _
               " t.datumvon < @p_d_von  AND " & _
               " t.datumBis >= @p_d_bis "

        Try
            ' Only "MYSQL" and "OLEDB" are handled. Any other provider string leaves command
            ' unset, the first use throws, and the outer Catch returns the empty collection.
            Select Case gibDatenbanktyp()
                Case "MYSQL"
                    ' ##### Bei return null kann es sein, dass die Connection "resetted" worden sein VB.NET
                    ' ##### setzt dann alle Werte auf *ähm* "null", demzufolge auch den connector zum *confused*
                    sqlErinnern = sqlErinnern.Replace("@", "?")
                    command = New MySql.Data.MySqlClient.MySqlCommand(sqlErinnern)
                    command.Connection = globaleConnection
                    ' Parameters are added in order, and the values are later assigned by index 0
                    ' to 2, so this order has to match the one below.
                    command.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_r_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    command.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_d_von", MySql.Data.MySqlClient.MySqlDbType.Date))
                    command.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_d_bis", MySql.Data.MySqlClient.MySqlDbType.Date))
                    sql = sql.Replace("@", "?")
                    CommandTeilnehmer = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CommandTeilnehmer.Connection = globaleConnection
                    CommandTeilnehmer.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    sql2 = sql2.Replace("@", "?")
                    CommandPrimary = New MySql.Data.MySqlClient.MySqlCommand(sql2)
                    CommandPrimary.Connection = globaleConnection
                    CommandPrimary.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    '######## sql --> CommandTeilnehmer | sql2 --> CommandPrimary
                Case "OLEDB"
                    command = New OleDb.OleDbCommand(sqlErinnern)
                    command.Connection = globaleConnection
                    command.Parameters.Add(New OleDb.OleDbParameter("@p_r_id", OleDb.OleDbType.Integer))
                    command.Parameters.Add(New OleDb.OleDbParameter("@p_d_von", OleDb.OleDbType.DBDate))
                    command.Parameters.Add(New OleDb.OleDbParameter("@p_d_bis", OleDb.OleDbType.DBDate))
                    CommandTeilnehmer = New OleDb.OleDbCommand(sql)
                    CommandTeilnehmer.Connection = globaleConnection
                    CommandTeilnehmer.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
                    CommandPrimary = New OleDb.OleDbCommand(sql2)
                    CommandPrimary.Connection = globaleConnection
                    CommandPrimary.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
            End Select

            '############### 1. Durchgang der SQL-Anweisung/Abfrage, um die Termin_Id zu bekommen ####################
            ' ##### Parameter einstellen
            command.Parameters.Item(0).Value = resID
            ' p_d_von is the next day and p_d_bis is datum itself, giving the overlap window
            ' described at sqlErinnern.
            command.Parameters.Item(1).Value = DateAdd(DateInterval.Day, 1, datum)
            command.Parameters.Item(2).Value = datum

            reader = command.ExecuteReader(CommandBehavior.Default)

            While reader.Read
                Try
                    ' A serie value of 0 marks a single appointment. Any other value builds a
                    ' ClassSerienTermin with its recurrence fields.
                    If reader.GetInt32(reader.GetOrdinal("serie")) = 0 Then
                        termin = New ClassTermin
                        Try
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                            termin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                            ' Unbedingt werte holen!!!
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####

                            termin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                            termin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                            termin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                            ' Wenn die DB executed wurde, fehlten bei den Kopfdaten (die schon existierten und bereits gefüllt waren)
                            ' die Werte der Spalte farbe!
                            Try
                                termin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                            Catch ex As Exception
                                termin.setFarbe(-1)
                            End Try
                            Try
                                termin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                            Catch ex As Exception
                                termin.setErledigt(0)
                            End Try
                            ' ##### Erinnern Anmerkung 2.0 Beta ff
                            ' ##### Einfügen der Erinnern Funktion
                            Try
                                termin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                            Catch ex As Exception
                                termin.setErinnern(0)
                            End Try

                            Try
                                termin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                            Catch ex As Exception
                                termin.setErinnernZeit(0)
                            End Try
                            Try
                                termin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                            Catch ex As Exception
                                termin.setWiederErinnernZeit(0)
                            End Try
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                            ' ##### neue Eigenschaften Pat_Nr_AIS und Pat_Name_text (10.02.2007 -> Einfügen der Felder in die DB!)
                            Try
                                termin.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                            Catch ex As Exception
                                ' -1 marks "no patient number"; the menu and the patient-record
                                ' calls test for exactly this value.
                                termin.Pat_NR_AIS = -1
                            End Try
                            Try
                                termin.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                            Catch ex As Exception
                                termin.PatName_text = ""
                            End Try
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                            Try
                                ' A non-zero PrivatPat means True.
                                termin.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                            Catch ex As Exception
                                termin.PrivatPatient = False
                            End Try
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                        Catch ex As Exception
                        End Try
                        tempCHK.Add(termin)
                    Else
                        ' Series rows share a single Try. The first unreadable column stops the
                        ' remaining fields from being read, but the partly filled object is still
                        ' added.
                        serienTermin = New ClassSerienTermin
                        Try
                            serienTermin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                            serienTermin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                            serienTermin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                            serienTermin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                            serienTermin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                            ' ##### Erinnern Anmerkung 2.0 Beta ff
                            serienTermin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                            serienTermin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                            serienTermin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                            serienTermin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                            serienTermin.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                            serienTermin.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                            serienTermin.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                            serienTermin.setNurAnArbeitstage(reader.GetInt32(reader.GetOrdinal("nurArbeitstage")))
                            serienTermin.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                            ' ##### tagdesmonats
                            serienTermin.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                            serienTermin.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                            ' ##### neue Eigenschaften Pat_Nr_AIS und Pat_Name_text (10.02.2007 -> Einfügen der Felder in die DB!)
                            serienTermin.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                            serienTermin.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                            serienTermin.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                        Catch ex As Exception
                        End Try
                        tempCHK.Add(serienTermin)
                    End If
                Catch
                End Try

            End While

            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()

            ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
            '###############2. Durchgang der SQL-Anweisung, um die Termine der primären Ressource zu bekommen#######'
            command.CommandText = sqlPrimaryTermine
            reader = command.ExecuteReader(CommandBehavior.Default)
            ' Rows are appended without checking IDs against the first pass, so an appointment
            ' linked to the resource in both tables appears twice.
            While reader.Read
                If reader.GetInt32(reader.GetOrdinal("serie")) = 0 Then
                    termin = New ClassTermin

                    ' setID sits outside any inner Try here. A failure goes to the outer Catch and
                    ' ends the whole load with whatever was gathered so far.
                    termin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))

                    Try

                        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                        termin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                        termin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                        termin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                        termin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    Catch

                    End Try

                    Try
                        ' ##### Erinnern Anmerkung 2.0 Beta ff
                        termin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                        termin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                        termin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                        termin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                        ' ##### neue Eigenschaften Pat_Nr_AIS und Pat_Name_text (10.02.2007 -> Einfügen der Felder in die DB!)
                        termin.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                        termin.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                        termin.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                    Catch

                    End Try

                    tempCHK.Add(termin)
                    ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                Else
                    serienTermin = New ClassSerienTermin
                    Try
                        serienTermin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                        serienTermin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                        serienTermin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                        serienTermin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                        serienTermin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                        ' ##### Erinnern Anmerkung 2.0 Beta ff
                        serienTermin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                        serienTermin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                        serienTermin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                        serienTermin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                        serienTermin.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                        serienTermin.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                        serienTermin.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                        serienTermin.setNurAnArbeitstage(reader.GetInt32(reader.GetOrdinal("nurArbeitstage")))
                        serienTermin.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                        serienTermin.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                        serienTermin.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))
                        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                        ' ##### neue Eigenschaften Pat_Nr_AIS und Pat_Name_text (10.02.2007 -> Einfügen der Felder in die DB!)
                        serienTermin.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                        serienTermin.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                        Try
                            serienTermin.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                        Catch
                            serienTermin.PrivatPatient = False
                        End Try
                        ' ##### ##### ##### ##### ##### ##### ##### ##### ##### ##### #####
                    Catch
                    End Try
                    tempCHK.Add(serienTermin)
                End If
            End While
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
            ' ##### Jede Id wird einzeln abgearbeitet und die Werte können zugewiesen werden.
            ' ##### Hierbei kann es schon zum Freiwerden einer Ressource kommen
            For lngI = 0 To tempCHK.Count - 1
                termin = CType(tempCHK(lngI), ClassTermin)
                CommandTeilnehmer.Parameters.Item(0).Value = termin.getID
                reader = CommandTeilnehmer.ExecuteReader(CommandBehavior.Default)
                While reader.Read
                    termin.addRessource(reader.GetInt32(0))
                End While
                If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()

                CommandPrimary.Parameters.Item(0).Value = termin.getID
                reader = CommandPrimary.ExecuteReader(CommandBehavior.Default)
                While reader.Read
                    termin.addPrimaryRessource(reader.GetInt32(0))
                End While
                If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
            Next

        Catch
        Finally
            ' Closes a reader left open by an exception, so the shared connection can serve the
            ' next command.
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try

        Return tempCHK
    End Function
#End Region

End Class
