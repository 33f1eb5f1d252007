' Hosts handlers of the calendar form for several jobs: a patient list that drives appointment
' highlighting, a one-day flow view built from grid controls, width and height presets, switching
' to an archive database, and automatic online synchronisation. Online sync runs as a chain of
' steps. The TimerOnlineSync tick checks that this workstation owns automatic updates and that the
' patient data program is running. StartOnlineSync blocks overlapping runs through
' OnlineSyncRunning. thr_OnlineSync waits on a Form_WebApp in the background. OnlineSync_Beendet
' is then marshalled back to the UI thread, where it refreshes the view and re-arms the timer
' unless WebAppDialogOffen says the web-app dialog is open.
Imports System.Threading

Imports SolvaNex
Imports MySql.Data.MySqlClient
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    '###################################################################
    '### Sonstige Funktionen #########################################
    '###################################################################

    Private Function StringGroesse(ByVal Text As String, ByVal FontName As String, ByVal FontSize As Single, _
                         ByVal FontStyle As FontStyle, ByVal Einheit As GraphicsUnit) As SizeF
        ' Measures rendered text size with a Graphics obtained from a 1x1 bitmap; the bitmap only
        ' supplies a drawing surface, and its size does not limit the measured result.
        Dim MyFont As Font = New Font(FontName, FontSize, FontStyle, Einheit)

        Dim bmp As New Bitmap(1, 1)
        Dim g As Graphics = Graphics.FromImage(bmp)

        StringGroesse = g.MeasureString(Text, MyFont)

        ' Graphics, bitmap and font each hold GDI resources, so all three are released once the
        ' size is known.
        g.Dispose()
        bmp.Dispose()
        MyFont.Dispose()
    End Function

    ''' <summary>
    ''' Adds Pat to lv_Pat only when patient management is active, Pat is not Nothing and no entry
    ''' has the same patient number; the Tag keeps the ClassPPPatient object so Pat_LV_GetClickedPat
    ''' can hand it back later.
    ''' </summary>
    Private Sub Pat_LV_AddPatient(ByVal Pat As ClassPPPatient)
        If PatientenverwaltungAktiv = False Then
            Exit Sub
        End If
        '~~~~~~~~~~~~~~~~~~~~~~~
        Dim Doppelt As Boolean = False
        Dim ListPat As ClassPPPatient
        If Pat IsNot Nothing Then
            '### Für den Fall, dass Kopfdaten in Termin auf neue Person 'umgebogen'
            '### wird... hier prüfen, ob Pat. schon in Patientenliste enthalten
            '### ist. Wenn ja, nicht aufnehmen.
            For I As Integer = 0 To lv_Pat.Items.Count - 1
                ' Every item's Tag must hold a ClassPPPatient, since the cast and the number
                ' comparison run on each entry.
                ListPat = CType(lv_Pat.Items(I).Tag, ClassPPPatient)
                If ListPat.getPatientennummer = Pat.getPatientennummer Then
                    Doppelt = True
                    ' Setting the loop variable to the last index makes this the final pass, so
                    ' the search stops at the first duplicate found.
                    I = lv_Pat.Items.Count - 1
                End If
            Next
            If Doppelt = False Then
                Dim LvItm As New ListViewItem
                LvItm.Tag = Pat
                With Pat
                    ' The visible text is surname, first name and birth date, joined by single
                    ' spaces.
                    LvItm.Text = .getNachname & " " & .getVorname & " " & .getGeburtsdatum
                End With
                lv_Pat.Items.Add(LvItm)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception from clearing is swallowed, so callers need no guard of their own.
    ''' </summary>
    Private Sub Pat_LV_ClearItems()
        Try
            lv_Pat.Items.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the patient of the first selected item, or Nothing when no item is selected; with
    ''' several selected, only the first one counts.
    ''' </summary>
    Private Function Pat_LV_GetClickedPat() As ClassPPPatient
        If lv_Pat.SelectedItems.Count > 0 Then
            Dim ClickedPat As ClassPPPatient = lv_Pat.SelectedItems(0).Tag
            Return ClickedPat
        End If
        Return Nothing
    End Function


    '###################################################################
    '### Menü ##########################################################
    '###################################################################

    Private Sub lv_Pat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_Pat.SelectedIndexChanged
        '~~~ Man hat einen Eintrag in der patientenliste angeklickt und möchte
        '~~~ zugehörige Termine als Bitmap auf der Kalenderoberfläche HZ highlighten
        If PatientenverwaltungAktiv = False _
            Or lv_Pat.SelectedItems.Count <= 0 Then
            ' Because of this guard, Pat_LV_GetClickedPat in the next statement always finds a
            ' selection and never returns Nothing.
            Exit Sub
        End If

        '### Highlite Variable füllen, Timer_aktualisieren Tick simulieren
        HighlitePatID = Pat_LV_GetClickedPat.getPatientennummer.Trim

        ' Both flags are set before the refresh starts, so the redraw path already sees the new
        ' patient click.
        PatientJustClicked = True
        ForceChange = True

        ' With the global appointment list, the redraw is queued through the bitmap stack from the
        ' current index; otherwise the refresh timer's tick handler is called directly with dummy
        ' arguments, as if the timer had fired.
        If GlobaleTerminListe = True Then
            Stack_setNextIndex(BMP_Count_Akt)
            StartRefreshGridsFromStack()
        Else
            TimerAkt_Tick(New Object, New EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds the one-day flow view: standard filter, one day shown, the clicked menu item made
    ''' bold, then grid controls added to flow_Kalender while the wait panel is shown.
    ''' </summary>
    Private Sub tsbtn_TagFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtn_TagFlow.Click
        FilterSetStandard()
        AnzahlTageAnzeigen = 1
        SetMenueItemBold(sender)

        SettingsChangeBegin()

        ' Timer_ActFlow refocuses flow_Kalender on every tick, so scroll input keeps reaching the
        ' panel.
        Timer_ActFlow.Enabled = True
        Panel_bittewarten.Visible = True

        flow_Kalender.Visible = True
        ' Location 2,2 and size minus 4 leave a 2-pixel border inside Panel1 on every side.
        flow_Kalender.Location = New Point(2, 2)
        flow_Kalender.Width = SplitContainer1.Panel1.Width - 4
        flow_Kalender.Height = SplitContainer1.Panel1.Height - 4
        flow_Kalender.FlowDirection = FlowDirection.TopDown

        ' The outer loop runs exactly once. It adds one 100x1024 grid per selected resource for
        ' TempDat, then a separator grid, and moves TempDat on by one day, so the next click
        ' builds the following day.
        For I As Integer = 0 To 0
            For Each R As ClassRessource In GetSelectedRessourcen()
                Dim TG As New contrTerminGrid
                TG.ControlRessource = R
                TG.ControlStartDatum = TempDat
                TG.Width = 100
                TG.Height = 1024
                TG.ControlMyUser = MyUser
                flow_Kalender.Controls.Add(TG)
            Next
            Dim TGSeparator As New contrTerminGrid
            TGSeparator.Height = 1024
            TGSeparator.ControlIsSeparator = True
            TGSeparator.Margin = New System.Windows.Forms.Padding(3)
            flow_Kalender.Controls.Add(TGSeparator)

            TempDat = TempDat.AddDays(1)
        Next

        Panel_bittewarten.Visible = False

    End Sub

    Private Sub Timer_ActFlow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ActFlow.Tick
        flow_Kalender.Focus()
    End Sub


    ''' <summary>
    ''' After scrolling, the children found near the left and right edges at height 100 give the
    ''' first and last visible dates, which become the month calendar selection.
    ''' </summary>
    Private Sub flow_Kalender_Scroll(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.ScrollEventArgs) _
        Handles flow_Kalender.Scroll
        Try
            ' If nothing lies at a probe point, or the child there is not a contrTerminGrid, the
            ' resulting exception is swallowed and the calendar selection stays as it was.
            Dim g1 As contrTerminGrid = flow_Kalender.GetChildAtPoint(New Point(flow_Kalender.Location.X + 10, 100))
            Dim g2 As contrTerminGrid = flow_Kalender.GetChildAtPoint(New Point(flow_Kalender.Width - 20, 100))

            Me.MonthCalendar1.SelectionStart = g1.ControlStartDatum()
            Me.MonthCalendar1.SelectionEnd = g2.ControlStartDatum
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TestFlow()
    End Sub

    ''' <summary>
    ''' Opens the Outlook application through interop and deletes every item in the default calendar
    ''' folder.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim appItem As Outlook.AppointmentItem
        Dim appItems As Outlook.Items

        Dim MyApp As Outlook.Application
        Dim MyNamespace As Outlook.NameSpace
        Dim appFolder As Outlook.MAPIFolder

        MyApp = New Outlook.Application()
        MyNamespace = MyApp.GetNamespace("MAPI")

        appFolder = MyNamespace.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar)
        appItems = appFolder.Items

        ' Outlook Items is 1-based, and deleting shifts the later entries down; counting down from
        ' Count means each index still points at an undeleted item.
        For I As Integer = appItems.Count To 1 Step -1
            appItem = appItems.Item(I)
            appItem.Delete()
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Forms shown with ShowDialog are not disposed on close, so each modal dialog here is
        ' disposed explicitly after it returns.
        Dim OB As New Form_Webappointment
        OB.ShowDialog()
        OB.Dispose()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim F As New Form_WorkstationAdmin
        F.ShowDialog()
        F.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel_LineMousePos_Uhr.Refresh()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim F As New Form_TermineNachVorn
        F.ShowDialog()
        F.Dispose()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim d As Date = Date.Now
        ' Rebuilds the complete appointment list in the background. The start is midnight today
        ' shifted by ComplAppList_DaysBackActual days, and it reads ComplAppList_DaysToRead days.
        StartCompleteAppList_RenewBackround(d.Date.AddDays(ComplAppList_DaysBackActual), ComplAppList_DaysToRead, False)
    End Sub

    Private Sub btn_OutlookSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OutlookSync.Click
        ' Runs the Outlook sync with this progress bar and status box, then refreshes the view
        ' through the refresh menu handler.
        StartSync(pb_Sync, txt_SyncStatus)
        AktualisierenToolStripMenuItem1_Click(New System.Object, New System.EventArgs)
    End Sub

    Private Sub ArchivdatenbankÖffnenToolStripMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ArchivdatenbankÖffnenToolStripMenuItem.Click

        ' The dialog is created once and then reused, so it keeps its last state between openings.
        If SelectDLG Is Nothing Then SelectDLG = New Form_SelectArchivDB
        If SelectDLG.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The global list is switched off and the current database stopped before the archive
            ' is opened; if opening fails, the application closes.
            GlobaleTerminListe = False
            DBStop()

            Dim ArcRel As String
            ' Keeps only the file name after the last backslash and places it under ARCHIV in the
            ' database path. For example, a selection ending in "\b.db" opens gibDatenbankpfad() &
            ' "ARCHIV\b.db". With no backslash, LastIndexOf gives -1 and the whole string is kept.
            ' The path is joined directly, so gibDatenbankpfad must end with a backslash.
            ArcRel = SelectDLG.Archiv.Substring(SelectDLG.Archiv.LastIndexOf("\") + 1)
            If OpenArchivDB(gibDatenbankpfad() & "ARCHIV\" & ArcRel) = False Then
                MessageBox.Show("Es ist ein Fehler beim öffnen der Archivdatenbank aufgetreten. " & _
                                "Die Anwendung wird beendet.")
                Close()
                Exit Sub
            End If

            ' The resources picked in the dialog are passed to the archive database before the
            ' log-off handler runs.
            DBArchiv_UpdateRessourcen(SelectDLG.AlleRessourcen)

            AbmeldenToolStripMenuItem_Click(New System.Object, New System.EventArgs)

            ' TempDat is Date.MinValue until the one-day flow view has run; MonthCalendar refuses
            ' a date before its MinDate, so the selection is only moved to a set date.
            If TempDat <> Date.MinValue Then MonthCalendar1.SelectionStart = TempDat
        End If
    End Sub


    Private Sub btn_menueToggle_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btn_menueToggle.Click
        ' Shows the contents of Log in a message box.
        MessageBox.Show(Log)
    End Sub

    '### Menüinteraktionen
#Region "Menü Interaktionen"

    ''' <summary>
    ''' True only while the modal web-app dialog is open; OnlineSync_Beendet reads it so it does not
    ''' re-arm the timer during that time.
    ''' </summary>
    Private WebAppDialogOffen As Boolean = False

    ''' <summary>
    ''' Enables automatic sync only when the stored workstation-name setting equals this
    ''' workstation. Any error while reading it leaves the timer off, and the silent icon is shown
    ''' only while the timer runs.
    ''' </summary>
    Private Sub WebTermin_AutomatischeAktualisierung_An()
        Try
            If DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") = ThisWorkstationName Then
                TimerOnlineSync.Enabled = True
            Else
                TimerOnlineSync.Enabled = False
            End If
        Catch ex As Exception
            TimerOnlineSync.Enabled = False
        End Try
        picBox_onlineSyncInProgress_silent.Visible = TimerOnlineSync.Enabled
    End Sub
    Private Sub WebTermin_AutomatischeAktualisierung_Aus()
        TimerOnlineSync.Enabled = False
        picBox_onlineSyncInProgress_silent.Visible = TimerOnlineSync.Enabled
    End Sub
    ''' <summary>
    ''' Switches automation off if the stored workstation name no longer matches, for example after
    ''' another station has taken over. It returns the timer state, and the tick handler stops when
    ''' this is False.
    ''' </summary>
    Private Function WebTermin_AutomatischeAktualisierung_Pruefen() As Boolean
        If DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") <> ThisWorkstationName Then
            WebTermin_AutomatischeAktualisierung_Aus()
        End If
        Return TimerOnlineSync.Enabled
    End Function
    Private Sub mi_WebTermin_ItemActivated(sender As Object, e As Qios.DevSuite.Components.QCompositeEventArgs) Handles mi_WebTermin.ItemActivated
        ' The timer stays off while the dialog is modal; afterwards
        ' WebTermin_AutomatischeAktualisierung_An checks ownership again rather than simply
        ' turning it back on.
        WebTermin_AutomatischeAktualisierung_Aus()
        WebAppDialogOffen = True
        Dim F As New Form_WebApp
        F.ShowDialog()
        F.Dispose()
        WebAppDialogOffen = False
        WebTermin_AutomatischeAktualisierung_An()
    End Sub

    Private Sub mi_FitWidth_ItemActivated( _
            ByVal sender As System.Object, _
            ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) _
            Handles mi_FitWidth.ItemActivated
        _miOptimaleBreite()
    End Sub
    Private Sub mi_FitHeight_ItemActivated( _
            ByVal sender As System.Object, _
            ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) _
            Handles mi_FitHeight.ItemActivated
        _miOptimaleHoehe()
    End Sub
    Private Sub mi_Breite_Einstellen_ItemActivated( _
        ByVal sender As System.Object, _
        ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) _
        Handles mi_Breite_S.ItemActivated, _
                mi_Breite_M.ItemActivated, _
                mi_Breite_L.ItemActivated, _
                mi_Breite_XL.ItemActivated
        Dim A As Qios.DevSuite.Components.QCompositeMenuItem = sender
        mi_Breite_Einstellen(A)

    End Sub
    ''' <summary>
    ''' Clears every width flag and check mark first, so exactly one preset ends up checked. Widths
    ''' are S 50, M 150, L 300 and XL 500, and any other title falls back to M. On an exception the
    ''' box gets "60" instead.
    ''' </summary>
    Private Sub mi_Breite_Einstellen(ByVal s As Qios.DevSuite.Components.QCompositeMenuItem)

        TStripMenuItem_OptimaleBreite.Checked = False

        Try
            MySettings.Breite_M = False
            MySettings.Breite_L = False
            MySettings.Breite_S = False
            MySettings.Breite_XL = False

            mi_Breite_S.Checked = False
            mi_Breite_M.Checked = False
            mi_Breite_L.Checked = False
            mi_Breite_XL.Checked = False

            Select Case s.Title
                Case "S"
                    TStripComboBox_Breite.Text = 50
                    MySettings.Breite_S = True
                    mi_Breite_S.Checked = True
                Case "M"
                    TStripComboBox_Breite.Text = 150
                    MySettings.Breite_M = True
                    mi_Breite_M.Checked = True
                Case "L"
                    TStripComboBox_Breite.Text = 300
                    MySettings.Breite_L = True
                    mi_Breite_L.Checked = True
                Case "XL"
                    TStripComboBox_Breite.Text = 500
                    MySettings.Breite_XL = True
                    mi_Breite_XL.Checked = True

                Case Else ' "M"
                    TStripComboBox_Breite.Text = 150
                    MySettings.Breite_M = True
                    mi_Breite_M.Checked = True
            End Select
        Catch ex As Exception
            TStripComboBox_Breite.Text = "60"
        End Try

        ' The settings change is opened, menu checks are synced, and the new width is applied
        ' through btn_anwenden.
        SettingsChangeBegin()
        StartMenueCheckItems()
        btn_anwenden.PerformClick()

    End Sub
    Private Sub mi_Hoehe_Einstellen_ItemActivated( _
            ByVal sender As System.Object, _
            ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) _
        Handles mi_Hoehe_S.ItemActivated, _
                mi_Hoehe_M.ItemActivated, _
                mi_Hoehe_L.ItemActivated, _
                mi_Hoehe_XL.ItemActivated
        Dim A As Qios.DevSuite.Components.QCompositeMenuItem = sender
        mi_Hoehe_Einstellen(A)
    End Sub

    ''' <summary>
    ''' Works like mi_Breite_Einstellen, but for heights: S 540, M 1080, L 1620 and XL 2160, each a
    ''' multiple of 540. Unknown titles and exceptions both lead to 1080.
    ''' </summary>
    Private Sub mi_Hoehe_Einstellen(ByVal s As Qios.DevSuite.Components.QCompositeMenuItem)
        TStripMenuItem_OptimaleHoehe.Checked = False
        Try
            MySettings.Hoehe_S = False
            MySettings.Hoehe_M = False
            MySettings.Hoehe_L = False
            MySettings.Hoehe_XL = False
            mi_Hoehe_S.Checked = False
            mi_Hoehe_M.Checked = False
            mi_Hoehe_L.Checked = False
            mi_Hoehe_XL.Checked = False
            Select Case s.Title
                Case "S"
                    ToolStripTextBox_Hoehe.Text = 540
                    mi_Hoehe_S.Checked = True
                    MySettings.Hoehe_S = True
                Case "M"
                    ToolStripTextBox_Hoehe.Text = 1080
                    mi_Hoehe_M.Checked = True
                    MySettings.Hoehe_M = True
                Case "L"
                    ToolStripTextBox_Hoehe.Text = 1620
                    mi_Hoehe_L.Checked = True
                    MySettings.Hoehe_L = True
                Case "XL"
                    ToolStripTextBox_Hoehe.Text = 2160
                    mi_Hoehe_XL.Checked = True
                    MySettings.Hoehe_XL = True

                Case Else ' "M"
                    ToolStripTextBox_Hoehe.Text = 1080
                    mi_Hoehe_M.Checked = True
                    MySettings.Hoehe_M = True

            End Select
        Catch ex As Exception
            ToolStripTextBox_Hoehe.Text = 1080
        End Try

        SettingsChangeBegin()
        StartMenueCheckItems()

        btn_anwenden.PerformClick()
    End Sub

#End Region


#Region "Automatische Aktualisierung"
    Private Sub TimerOnlineSync_Tick(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles TimerOnlineSync.Tick
        ' Each tick first confirms that this workstation still owns automatic updates.
        If WebTermin_AutomatischeAktualisierung_Pruefen() = False Then Exit Sub

        Dim Quelle As String
        ' The patient data source is read from Kalender.ini in the application path. Only one
        ' source value is handled, and any other value makes the tick do nothing.
        Quelle = IxnoVan.ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
        Select Case Quelle
            Case "Q-Med"
                If QMED_LaeuftQMed() Then
                    picBox_onlineSyncInProgress_silent.BackColor = System.Drawing.Color.White
                    Me.StartOnlineSync()
                Else
                    ' While the source program is not running, the silent icon turns red with
                    ' corners of radius 10 and no sync starts.
                    picBox_onlineSyncInProgress_silent.BackColor = System.Drawing.Color.Red
                    SolvaNex.FormTools.abrunden(picBox_onlineSyncInProgress_silent, 0, 0, picBox_onlineSyncInProgress_silent.Width, picBox_onlineSyncInProgress_silent.Height, 10)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Needs all appointments loaded and no sync already running. The flag is set on the UI thread
    ''' before the thread starts, so a later tick or a right-click cannot start a second run. As a
    ''' background thread, the worker does not keep the process alive.
    ''' </summary>
    Private Sub StartOnlineSync()
        If AlleTermineGeladen = False Then Exit Sub
        If OnlineSyncRunning Then Exit Sub
        OnlineSyncRunning = True
        Me.picbox_onlineSyncInProgress.Visible = True
        Me.picBox_onlineSyncInProgress_silent.Visible = False
        OnlineSyncWorker = New Threading.Thread(AddressOf thr_OnlineSync)
        OnlineSyncWorker.IsBackground = True
        OnlineSyncWorker.Start()
    End Sub

    ''' <summary>
    ''' Creates a Form_WebApp on the worker thread, starts its sync and polls every 250 ms until
    ''' SyncRunning is False. Its logs are then copied into OnlineSyncLogs, and on an exception its
    ''' text is logged instead.
    ''' </summary>
    Private Sub thr_OnlineSync()
        Try
            Dim Form = New Form_WebApp
            Form.StartOnlineSync()
            While Form.SyncRunning
                Thread.Sleep(250)
            End While
            Dim Log As String
            For Each Log In Form.Logs
                OnlineSyncLogs.Add(Log)
            Next
            Form.Dispose()

        Catch ex As Exception
            OnlineSyncLogs.Add(ex.ToString)
        End Try
        ' Reached even after an exception, so the flag is always reset and the display, the
        ' refresh and the timer are handled on the UI thread.
        OnlineSyncRunning = False
        ' BeginInvoke needs a window handle, so the finishing step is skipped once the form is
        ' closed or disposed.
        If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
            Me.BeginInvoke(New MethodInvoker(AddressOf OnlineSync_Beendet))
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It hides the busy icon, refreshes through the refresh menu item and
    ''' re-arms the timer unless the web-app dialog is open; ownership is checked again by the next
    ''' tick.
    ''' </summary>
    Private Sub OnlineSync_Beendet()
        Me.picbox_onlineSyncInProgress.Visible = False
        Me.AktualisierenToolStripMenuItem.PerformClick()
        If WebAppDialogOffen = False Then
            Me.TimerOnlineSync.Enabled = True
            Me.picBox_onlineSyncInProgress_silent.Visible = True
        End If
    End Sub

    Private Sub picBox_onlineSyncInProgress_silent_MouseDown( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles picBox_onlineSyncInProgress_silent.MouseDown
        ' A left click shows the collected sync logs; any other button starts a manual sync, which
        ' still goes through the guards in StartOnlineSync.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim F As New Form_WebAPPLogList
            ' The dialog gets the same list object, not a copy, so it shows every entry logged so
            ' far.
            F.Logs = OnlineSyncLogs
            F.ShowDialog()
            F.Dispose()
        Else
            StartOnlineSync()
        End If

    End Sub

#End Region

    Private Sub ToolStripButton_zurueck_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_zurueck.Click, _
                    btn_links.ButtonWurdeGeklickt, _
                    btn_Cockpit_links.ButtonWurdeGeklickt

    End Sub
    Private Sub ToolStripButton_Heute_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles ToolStripButton_Heute.Click, _
                btn_heute.ButtonWurdeGeklickt, _
                btn_Cockpit_heute.ButtonWurdeGeklickt

    End Sub
    Private Sub ToolStripButton_Weiter_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_Weiter.Click, _
                    btn_rechts.ButtonWurdeGeklickt, _
                    btn_Cockpit_rechts.ButtonWurdeGeklickt

    End Sub

    Private Sub ToolStripButton_31Tage_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_31Tage.Click, _
                    btn_31.ButtonWurdeGeklickt

    End Sub
    Private Sub ToolStripButton_14Tage_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_14Tage.Click, _
                    btn_14.ButtonWurdeGeklickt

    End Sub
    Private Sub ToolStripButton_7Tage_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_7Tage.Click, _
                    btn_7.ButtonWurdeGeklickt

    End Sub
    Private Sub ToolStripButton_1Tag_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles ToolStripButton_1Tag.Click, _
                    btn_1.ButtonWurdeGeklickt

    End Sub

End Class
