' Drives the calendar form's resource list and its grid of appointment cells. The resource list is
' filled from the database, filtered by user rights and capped by the licence count; other code
' reads and writes which resources are checked. Mouse clicks, double-clicks and context-menu
' opening on the calendar picture ask each grid of the current bitmap page what lies under the
' mouse. The handlers then act on an empty slot (a Date), an appointment or a series appointment,
' and record the result in shared Clicked* fields and the ClickedGrid/oldClickedGrid pair.
' Navigating by date works out which bitmap page holds the chosen day, then animates the change of
' page, and focus events save and restore the scroll position.
Imports IxnoVan.ModuleDatenbank
Imports IxnoVan.ModuleRessourcen
Imports IxnoVan.ModuleTermine
Imports IxnoVan.ModuleINI
Imports IxnoVan.ModuleGlobal

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Rebuilds the list from scratch, so checks made before the call are lost. Once the list
    ''' already holds LIC_MaxRess items, each further permitted resource is still added, but as a
    ''' grey placeholder with Tag 0 and the licence text. For example, with a limit of 5 and 7
    ''' permitted resources, items 6 and 7 become placeholders.
    ''' </summary>
    Private Sub UpdateRessourcenListView()
        ListView_Ressourcen.Items.Clear()
        Dim myres As ClassRessourceCollection = DBGetAlleRessourcen()
        Dim mycurRes As ClassRessource
        For Each mycurRes In myres
            '*********************************************************
            'keine Ressourcen anzeigen, zu deinen der User keinen Zugriff hat.
            'bzw. die er nur lesend eingebunden hat
            '*********************************************************
            If MyUser.IstBerechtigtRess(mycurRes.getID) Then
                Dim xx As New ListViewItem
                With xx
                    .Font = New Font("Tahoma", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                    ' The stored colour is truncated with Int and read as a packed ARGB integer.
                    .BackColor = Color.FromArgb(CInt(Int(mycurRes.getFarbe)))
                    .Tag = mycurRes.getID
                    .Text = mycurRes.getName
                End With
                If Me.ListView_Ressourcen.Items.Count >= LIC_MaxRess Then
                    xx.Text = "Lizenz max. " & LIC_MaxRess & "Ressourcen"
                    xx.Tag = 0
                    xx.BackColor = System.Drawing.Color.WhiteSmoke
                End If
                Me.ListView_Ressourcen.Items.Add(xx)
            End If
        Next
        ' The form keeps the whole collection from the database, including resources that were
        ' filtered out above.
        MyRessourceCollection = myres
    End Sub

    ''' <summary>
    ''' Each checked item's Tag is taken as a resource ID and reloaded from the database, so the
    ''' result follows list order and holds fresh data rather than the objects cached in
    ''' MyRessourceCollection.
    ''' </summary>
    Public Function GetSelectedRessourcen() As ClassRessourceCollection
        Dim myCurRess As ClassRessource
        Dim myResSelectedColl As New ClassRessourceCollection
        Dim i As ListViewItem
        For Each i In Me.ListView_Ressourcen.Items
            If i.Checked = True Then
                myCurRess = DBGetRessourceZuID(CInt(i.Tag))
                myResSelectedColl.Add(myCurRess)
            End If
        Next
        Return myResSelectedColl
    End Function

    ''' <summary>
    ''' Items are matched by their displayed Text, not by ID, and without trimming, so "A, B" checks
    ''' A but looks for " B". Every item is unchecked first; an empty string leaves all items
    ''' unchecked unless one has empty text. Each change of Checked raises ItemChecked, which can
    ''' start the settings-change state.
    ''' </summary>
    Public Sub SetSelectedRessourcen(ByVal KommaseparatedRessList As String)
        Dim RessSelectedArray() As String = KommaseparatedRessList.Split(","c)

        Dim i As ListViewItem
        Dim s As String
        For Each i In Me.ListView_Ressourcen.Items
            ListView_Ressourcen.Items.Item(i.Index).Checked = False

            For Each s In RessSelectedArray
                If i.Text = s Then ListView_Ressourcen.Items.Item(i.Index).Checked = True
            Next

        Next
    End Sub


    'Kalender Grund
    Private Function searchFreeDate(ByVal myResID As Integer, ByVal fromAkt As Boolean, ByVal FromDate As Date) As Date
        Dim myEndDate As Date

        Dim EndTime As String
        Dim StartTime As String
        Dim Intervall As Integer

        Dim KernzeitBeachten As Boolean

        Dim StartDate As Date
        Dim einstellung As String
        ' With fromAkt the caller's date is used; otherwise the Start setting is a month offset
        ' from today. For example, "2" starts the search two months from today, and empty or
        ' non-numeric text starts it today.
        If fromAkt = True Then
            StartDate = FromDate
        Else
            einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Start")
            If einstellung = "" Then
                StartDate = Today
            ElseIf IsNumeric(einstellung) Then
                StartDate = DateAdd(DateInterval.Month, Integer.Parse(einstellung), Today)
            Else
                StartDate = Today
            End If
        End If

        'Suchintervall  
        einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Suchintervall")
        ' Suchintervall is the search window length in months, added to StartDate. For example, if
        ' it is empty, a start two months ahead searches up to three months ahead.
        If einstellung = "" Then
            myEndDate = DateAdd(DateInterval.Month, 1, StartDate)
        Else
            myEndDate = DateAdd(DateInterval.Month, Integer.Parse(einstellung), StartDate)
        End If

        'Start Zeit für alle Termine mit Kernzeit==FALSE
        einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Startzeit")
        ' The start and end times are passed to searchDate as text in the form of the "08:00" and
        ' "16:00" defaults.
        If einstellung = "" Then
            StartTime = "08:00"
        Else
            StartTime = einstellung
        End If

        'End Zeit für alle Termine mit Kernzeit==FALSE
        einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Endezeit")
        If einstellung = "" Then
            EndTime = "16:00"
        Else
            EndTime = einstellung
        End If

        'Das Intervall in dem die Termine untereinanderstehen
        einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Terminintervall")
        ' A numeric Terminintervall in the ini file overrides the resource's own interval; empty
        ' or non-numeric text falls back to the resource's value.
        If einstellung = "" Then
            Intervall = getRessourceZuID(myResID).getIntervall
        ElseIf IsNumeric(einstellung) Then
            Intervall = Integer.Parse(einstellung)
        Else
            Intervall = getRessourceZuID(myResID).getIntervall
        End If

        'ob Kernzeit standartmäßig an ist
        einstellung = getSetting(getAppPath() & "Kalender.ini", "Suche", "Kernzeit")
        If einstellung = "" Then
            KernzeitBeachten = True
        Else
            ' Boolean.Parse accepts "True" or "False" in any letter case.
            KernzeitBeachten = Boolean.Parse(einstellung)
        End If
        searchFreeDate = searchDate(myResID, StartDate, myEndDate, StartTime, EndTime, Intervall, KernzeitBeachten)
    End Function

    'Jetzt folgt Kalender DGV_Kalender Controls

    Private Sub ContMen_RM_Grid_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContMen_RM_Grid.Opening
        ' The menu is shaped by the type of the object under the stored mouse position
        ' AMPx_K/AMPy_K: a Date means an empty slot, a ClassTermin an appointment, and a
        ' ClassSerienTermin a series appointment. The New instances below exist only so their type
        ' names can be compared.
        Dim ddd As Object = Nothing
        Dim CellTyp As String
        Dim nullDate As Date
        Dim ClassTerminType As New ClassTermin
        Dim CurrSerienTermin As New ClassSerienTermin

        CellTyp = ""

        ' Clears the purple patient highlight every time the menu opens.
        HighlitePatID = "" 'Lila-Hinterlegung zurücksetzen...

        Try
            ' Every grid of the current bitmap page is asked, so a later grid that reports a
            ' matching type overwrites the menu and the Clicked* fields set by an earlier one. A
            ' result of any other type leaves both untouched.
            For Each CurTermReservGrid As Class_Termin_Grid In BMP_KalGridZuBMPArrays(BMP_Count_Akt)
                ddd = CurTermReservGrid.WhatIsClicked(New Point(AMPx_K, AMPy_K))
                CellTyp = ddd.GetType.ToString

                ' Types are compared by their full name, so only an exact Date, ClassTermin or
                ' ClassSerienTermin matches; a subclass would fall through.
                If CellTyp = nullDate.GetType.ToString Then

                    '##############################################################################
                    'Es wurde auf keine ZelleBelegt => Kontextmenu is null => else
                    ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = True
                    ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = False
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = True
                    ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = True
                    ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False '###external###
                    ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = False
                    ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = False
                    ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = False
                    ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = False
                    ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = False
                    ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = False
                    ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = True 'Einstellungen-Hintergrund
                    ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False

                    ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = True 'Task visible
                    ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = True
                    ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = True

                    ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Enabled = True
                    If CopiedTermin.getText = "NNNIXXX" Then
                        ContMen_RM_Grid.Items(CM_TERMIN_EINF).Enabled = False 'Einfügen kann nicht manuell aktiviert werden.. er implodiert! 
                    Else
                        ContMen_RM_Grid.Items(CM_TERMIN_EINF).Enabled = True
                    End If

                    ContMen_RM_Grid.Items(CM_ZU_DATUM).Enabled = False
                    ' Visibility of settings, paste and new appointment finally depends on user
                    ' rights, whatever the defaults above said.
                    ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = MyUser.IstBerechtigt("Einstellungen.Hintergrund")
                    ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = MyUser.IstBerechtigt("Einstellungen.Hintergrund")
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = MyUser.IstBerechtigt("Termine erstellen")
                    ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = MyUser.IstBerechtigt("Termine erstellen")

                    ' The entry for opening the clicked item in the external system and its
                    ' separator only show when AnbindungAIS equals the literal in the first Case.
                    Select Case AnbindungAIS
                        Case "Q-Med"
                            InQMedAufrufenToolStripMenuItem.Visible = True

                            ToolStripSeparator21.Visible = True
                        Case Else
                            InQMedAufrufenToolStripMenuItem.Visible = False
                            ToolStripSeparator21.Visible = False
                    End Select

                    ' Records the empty slot: its time in ClickedDate, its resource from the
                    ' grid's Tag, and no appointment, so later code can act on the clicked cell.
                    ClickedDate = ddd
                    ClickedRess = CType(CurTermReservGrid.Tag, ClassRessource)
                    ClickedTermin = Nothing

                    ' The previous grid is kept so RemoveOldSetNewGridStyle can restyle and
                    ' refresh both the old and the new grid.
                    oldClickedGrid = ClickedGrid
                    ClickedGrid = CurTermReservGrid

                ElseIf CellTyp = ClassTerminType.GetType.ToString Then
                    '###    TERMIN Kontext Menu
                    ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = False 'einfügen
                    ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = True 'Termin Bearbeiten
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = False 'Termin Kopieren
                    ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = False 'Hintergrundfarbe zurücksetzen
                    ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False '###external###
                    ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = True 'PatAkte
                    ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = True 'PatTermin
                    ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = True 'PatTermin
                    ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = True 'PatTermin
                    ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = True
                    ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = True 'Termin Löschen
                    ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False 'Einstellungen
                    ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = False 'Task visible
                    ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = False
                    ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = False

                    Select Case AnbindungAIS
                        Case "Q-Med"

                            Dim CurrTermin As ClassTermin
                            CurrTermin = CType(ddd, ClassTermin)
                            Dim a As Integer
                            ' Pat_NR_AIS is parsed with surrounding spaces ignored, and -1 hides
                            ' the patient entry. Empty text or text that is not a number counts as
                            ' -1.
                            Dim n As Long
                            If Long.TryParse(CurrTermin.Pat_NR_AIS, n) Then a = CInt(n) Else a = -1

                            If a = -1 Then ' LEER
                                ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                            Else
                                ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = True
                            End If
                        Case Else
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                    End Select

                    ' Everything is enabled first, then delete and cut are restricted to users
                    ' with the delete right, and open and follow-up appointment are shown only to
                    ' users with the edit and create rights.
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

                    ' For an appointment ClickedDate is cleared and ClickedTermin holds the
                    ' clicked object.
                    ClickedDate = Nothing
                    ClickedRess = CType(CurTermReservGrid.Tag, ClassRessource)
                    ClickedTermin = CType(ddd, ClassTermin)

                    oldClickedGrid = ClickedGrid
                    ClickedGrid = CurTermReservGrid

                    'Seriendatensatz
                ElseIf CellTyp = CurrSerienTermin.GetType.ToString Then

                    ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = False
                    ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = True
                    ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = False
                    ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = False
                    ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False '###external###
                    ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = True
                    ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = True
                    ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = True
                    ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = True
                    ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = True
                    ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = True
                    ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False 'Einstellungen-Hintergrund
                    ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = False
                    ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = False

                    Select Case AnbindungAIS
                        Case "Q-Med"

                            Dim CurrTermin As ClassTermin, a As Integer
                            CurrTermin = CType(ddd, ClassTermin)
                            Dim n As Long
                            If Long.TryParse(CurrTermin.Pat_NR_AIS, n) Then a = CInt(n) Else a = -1

                            If a = -1 Then ' LEER
                                ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                            Else
                                ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = True
                            End If
                        Case Else
                            ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
                    End Select

                    Select Case AnbindungAIS
                        Case "Q-Med"
                            ' The visibility was set above from the patient number.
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
                    ClickedRess = CType(CurTermReservGrid.Tag, ClassRessource)
                    ClickedTermin = CType(ddd, ClassTermin)

                    oldClickedGrid = ClickedGrid
                    ClickedGrid = CurTermReservGrid

                End If
            Next

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Uses the mouse position from the click event. A left double-click on an empty slot opens a
    ''' new appointment there; on an appointment it either calls up the patient or opens the
    ''' appointment for editing. Any exception ends the handler silently.
    ''' </summary>
    Private Sub PicBox_Kalender_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBox_Kalender.DoubleClick
        Dim nullDate As Date
        Dim myMouseArgs As System.Windows.Forms.MouseEventArgs = e
        Dim CurrCellContent As Object = Nothing
        Dim ClassTerminType As New ClassTermin
        Dim CurrTerminArray As String = ""
        Dim mydate As Date
        Dim myTermin As ClassTermin

        Dim CurrRessArray As ClassRessource
        Try
            Select Case myMouseArgs.Button
                Case Windows.Forms.MouseButtons.Left


                    For Each CurTermReservGrid As Class_Termin_Grid In BMP_KalGridZuBMPArrays(BMP_Count_Akt)
                        CurrCellContent = CurTermReservGrid.WhatIsClicked(myMouseArgs.Location)

                        Select Case CurrCellContent.GetType.ToString
                            Case nullDate.GetType.ToString
                                'NICHTS AM DEMO 
                                If DEMO = True And DBGetAnzahlTermine(Nothing) > 300 Then
                                    lic.CheckIt(False, False)
                                    Exit Sub
                                End If

                                mydate = CurrCellContent
                                CurrRessArray = CType(CurTermReservGrid.Tag, ClassRessource)

                                myTermin = New ClassTermin
                                myTermin.setDatumVon(mydate)
                                ' The new appointment lasts one interval of the clicked resource.
                                ' For example, a 09:00 slot with a 15-minute interval gives 09:00
                                ' to 09:15.
                                myTermin.setDatumBis(mydate.AddMinutes(CurrRessArray.getIntervall))

                                ' Both branches register the resource as primary and as ordinary
                                ' resource; only the order of the two calls follows isPrimary.
                                If CurrRessArray.isPrimary = True Then
                                    myTermin.addPrimaryRessource(CurrRessArray.getID)
                                    myTermin.addRessource(CurrRessArray.getID)
                                Else
                                    myTermin.addRessource(CurrRessArray.getID)
                                    myTermin.addPrimaryRessource(CurrRessArray.getID)
                                End If
                                Dim MyNewDateForm As New FormTermin(bCheckRessourcenVerfuegbarkeit)
                                MyNewDateForm.setTermin(myTermin)

                                ' On OK the saved appointment's ID joins
                                ' alleAktuellenTermineEinesPatienten, and ForceChange together
                                ' with Stack_setNextIndex makes StartRefreshGridsFromStack redraw
                                ' the current page. The form is disposed whether or not OK was
                                ' chosen.
                                If MyNewDateForm.ShowDialog = DialogResult.OK Then
                                    alleAktuellenTermineEinesPatienten.Add(MyNewDateForm.getTermin.getID)

                                    ForceChange = True
                                    Stack_setNextIndex(BMP_Count_Akt)
                                    StartRefreshGridsFromStack()

                                End If
                                MyNewDateForm.Dispose()

                                oldClickedGrid = ClickedGrid
                                ClickedGrid = CurTermReservGrid

                            Case ClassTerminType.GetType.ToString

                                Dim CurrTermin As ClassTermin
                                CurrTermin = CType(CurrCellContent, ClassTermin)

                                ' The TerminPatAufrufPerDoppelklick setting turns a double-click
                                ' on an appointment into calling up the patient instead of opening
                                ' the edit form.
                                If MySettings.TerminPatAufrufPerDoppelklick Then
                                    PatientAufrufen()
                                Else
                                    Dim MyNewDateForm As New FormTermin(bCheckRessourcenVerfuegbarkeit)
                                    MyNewDateForm.setTermin(CurrTermin)

                                    If MyNewDateForm.ShowDialog() = DialogResult.OK Then
                                        alleAktuellenTermineEinesPatienten.Add(MyNewDateForm.getTermin.getID)
                                        ForceChange = True
                                        Stack_setNextIndex(BMP_Count_Akt)
                                        StartRefreshGridsFromStack()
                                        ' Here ClickedGrid only moves when the edit was confirmed,
                                        ' while the empty-slot branch always moves it.
                                        oldClickedGrid = ClickedGrid
                                        ClickedGrid = CurTermReservGrid
                                    End If
                                    MyNewDateForm.Dispose()
                                End If

                        End Select
                    Next
            End Select

        Catch ex As Exception

        End Try


    End Sub


    'Erstes Einklick Ereignis
    Private Sub PicBox_Kalender_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBox_Kalender.Click

        ' A single left click only records a plain appointment in ClickedTermin; empty slots and
        ' series appointments leave it as it was.
        Dim myMouseArgs As System.Windows.Forms.MouseEventArgs = e
        Dim CurrCellContent As Object = Nothing
        Dim ClassTerminType As New ClassTermin
        Dim CurrSerienTermin As New ClassSerienTermin
        Dim CurrTerminArray As String = ""

        Select Case myMouseArgs.Button
            Case Windows.Forms.MouseButtons.Left

                For Each CurTermReservGrid As Class_Termin_Grid In BMP_KalGridZuBMPArrays(BMP_Count_Akt)
                    CurrCellContent = CurTermReservGrid.WhatIsClicked(myMouseArgs.Location)

                    Select Case CurrCellContent.GetType.ToString
                        Case ClassTerminType.GetType.ToString
                            ClickedTermin = CType(CurrCellContent, ClassTermin)
                    End Select
                Next
        End Select

        ' Giving the picture focus raises GotFocus, which restores the saved scroll position.
        Me.PicBox_Kalender.Select()

        HighlitePatID = "" 'Lila-Hinterlegung zurücksetzen...
    End Sub

    ''' <summary>
    ''' AutoScrollPosition reads back as negative offsets, so the values are stored as negatives.
    ''' For example, a view scrolled 200 px down stores -200.
    ''' </summary>
    Private Sub PicBox_Kalender_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBox_Kalender.LostFocus
        '*****************************
        'Kalender: ScrollPosition speichern   
        ScrollStateY = Panel_Kalender.AutoScrollPosition.Y
        ScrollStateX = Panel_Kalender.AutoScrollPosition.X
        '*****************************
        'scrollstate will be restored in  picbox.getFocus()
    End Sub

    ''' <summary>
    ''' The setter expects positive offsets, hence the sign flip of the values stored on LostFocus.
    ''' </summary>
    Private Sub PicBox_Kalender_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBox_Kalender.GotFocus
        'jedesmal beim GotFocus Scrollstate wiederherstellen.  
        Me.Panel_Kalender.AutoScrollPosition = New System.Drawing.Point(ScrollStateX * -1, ScrollStateY * -1)
    End Sub

    ''' <summary>
    ''' Only the first check change after applying starts the settings-change state; further changes
    ''' find the apply button already enabled.
    ''' </summary>
    Private Sub ListView_Ressourcen_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView_Ressourcen.ItemChecked
        'speichern button aktivieren

        If btn_anwenden.Enabled = False Then
            SettingsChangeBegin()
        End If
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        ' A single day shows as "day. month year" and a range as "day. month - day. month year",
        ' with the year taken from the end. The month names come from ToString("MMMM") in the
        ' current culture.
        If Me.MonthCalendar1.SelectionRange.Start = Me.MonthCalendar1.SelectionRange.End Then
            Me.txt_Nav_DatVonBis.Text = Me.MonthCalendar1.SelectionRange.End.Day & ". " & Me.MonthCalendar1.SelectionRange.End.ToString("MMMM") & " " & _
                                        Me.MonthCalendar1.SelectionRange.End.Year
        Else
            Me.txt_Nav_DatVonBis.Text = Me.MonthCalendar1.SelectionRange.Start.Day & ". " & Me.MonthCalendar1.SelectionRange.Start.ToString("MMMM") & " - " & _
                                        Me.MonthCalendar1.SelectionRange.End.Day & ". " & Me.MonthCalendar1.SelectionRange.End.ToString("MMMM") & " " & _
                                        Me.MonthCalendar1.SelectionRange.End.Year
        End If

    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' In the flow view the first grid control whose start date matches the selected day is
        ' scrolled into view; otherwise the bitmap page that holds the day is shown.
        If Me.flow_Kalender.Visible = True Then
            For Each mycontr As contrTerminGrid In Me.flow_Kalender.Controls
                If mycontr.ControlStartDatum.ToShortDateString = Me.MonthCalendar1.SelectionRange.Start.ToShortDateString Then
                    Me.flow_Kalender.ScrollControlIntoView(mycontr)
                    Exit For
                End If
            Next
        Else
            Me.SetBMPByDate(Me.MonthCalendar1.SelectionStart)
        End If
    End Sub

    ''' <summary>
    ''' Finds the page index whose window of AnzahlTageAnzeigen days holds the date, searching about
    ''' ten years forward or back. For example, with 7 days per page and a date 10 days after
    ''' bmp_Start_Datum, page 0 covers days 0–6 and page 1 covers days 7–13, so BMP_Count_Akt_s
    ''' becomes 1. A date 3 days before the start gives -1.
    ''' </summary>
    Public Sub SetBMPByDate(ByVal SelectedDate As Date)
        Try
            ' Round-tripping through the short date string drops the time of day, so comparisons
            ' work on whole days.
            SelectedDate = Convert.ToDateTime(SelectedDate.ToShortDateString)
            Dim i As Integer
            Dim BMPCountAktTmp As Integer
            BMPCountAktTmp = BMP_Count_Akt_s

            ' The bitmaps of the page shown now are cloned as the starting images of the scroll
            ' animation before the page index changes.
            BMP_Scroll_From = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
            BMP_Scroll_U_From = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
            BMP_Scroll_UD_From = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

            i = 0

            If SelectedDate > Convert.ToDateTime(bmp_Start_Datum.ToShortDateString) Then
                While i < 3650 / AnzahlTageAnzeigen
                    If SelectedDate >= Convert.ToDateTime(bmp_Start_Datum.AddDays(i * AnzahlTageAnzeigen).ToShortDateString) And _
                       SelectedDate <= Convert.ToDateTime(bmp_Start_Datum.AddDays(i * AnzahlTageAnzeigen + _
                                             (AnzahlTageAnzeigen - 1)).ToShortDateString) Then
                        BMP_Count_Akt_s = i
                        ' Setting i far past the bound ends the loop after the increment. If no
                        ' window matches, BMP_Count_Akt_s keeps its old value.
                        i = 4000
                    End If
                    i += 1
                End While
            Else
                ' For dates on or before the start, the search begins at page 0 and moves
                ' backwards, one window per step.
                While i > 3650 / AnzahlTageAnzeigen * -1
                    If SelectedDate >= Convert.ToDateTime(bmp_Start_Datum.AddDays(i * AnzahlTageAnzeigen).ToShortDateString) And _
                       SelectedDate <= Convert.ToDateTime(bmp_Start_Datum.AddDays(i * AnzahlTageAnzeigen + _
                                             (AnzahlTageAnzeigen - 1)).ToShortDateString) Then
                        BMP_Count_Akt_s = i
                        i = -4000
                    End If
                    i -= 1
                End While

            End If

            ClickedGrid = Nothing


            ' Scrolls left only when the new index is smaller; an unchanged index animates to the
            ' right.
            If BMPCountAktTmp > BMP_Count_Akt_s Then
                BMP_ScrollToRight = False
            Else
                BMP_ScrollToRight = True
            End If


            BMP_NeueArrayPos()

            ' After BMP_NeueArrayPos, the bitmaps at BMP_Count_Akt are cloned as the target images
            ' of the animation.
            BMP_Scroll_To = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
            BMP_Scroll_U_To = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
            BMP_Scroll_UD_To = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

            ' Slow machines use thr_ScrollToNextPicture instead of the animated
            ' StartScrollToNextBMP.
            If IsSlowMachine = True Then
                thr_ScrollToNextPicture()
            Else
                StartScrollToNextBMP(BMP_ScrollToRight)

            End If
            Aktualisieren()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs ClickedGrid to be set. Both grids get the same Grid_Style and are refreshed
    ''' separately, so only the affected grids are redrawn rather than the whole page.
    ''' </summary>
    Public Sub RemoveOldSetNewGridStyle()

        If oldClickedGrid Is Nothing Then

            ClickedGrid.Style = Grid_Style
            RefreshClickedGrid()

        Else

            oldClickedGrid.Style = Grid_Style                   'Style der alten BMPCellGrid ändern
            ClickedGrid.Style = Grid_Style                      'Style der neuen BMPCellGrid ändern
            RefreshOldClickedGrid()                             'nur alte BMPCellGrid Aktualisieren
            RefreshClickedGrid()                                'nur die neue aktuelle BMPCellGrid Aktualisieren 

        End If

    End Sub

    ''' <summary>
    ''' Same sign-flipped restore as the picture box's GotFocus, for focus entering the panel
    ''' itself.
    ''' </summary>
    Private Sub Panel_Kalender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Kalender.Enter
        'Kalender: ScrollPosition wiederherstellen
        Me.Panel_Kalender.AutoScrollPosition = New System.Drawing.Point(ScrollStateX * -1, ScrollStateY * -1)
    End Sub

    ''' <summary>
    ''' Same negative-offset save as the picture box's LostFocus, for focus leaving the panel.
    ''' </summary>
    Private Sub Panel_Kalender_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Kalender.Leave
        '*****************************
        'Kalender: ScrollPosition speichern   
        ScrollStateY = Panel_Kalender.AutoScrollPosition.Y
        ScrollStateX = Panel_Kalender.AutoScrollPosition.X

    End Sub

    Private Sub Panel_Kalender_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Kalender.Resize

    End Sub

End Class
