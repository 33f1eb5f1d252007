' Runs the calendar form's start-up, focus, resize and close handling, and builds the language
' menu. The Shown handler loads settings from Kalender.ini (rewriting missing or invalid keys with
' defaults), creates the workstation and user, and continues in UserAngemeldet only after a
' successful login. UserAngemeldet sizes the bitmap caches, applies the saved day count and draws
' the grids. Activated and Deactivate share the scroll fields and start or stop the timers.
' FormClosing and the worker flags decide whether closing must wait for background drawing.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports MySql.Data.MySqlClient
Imports System.Runtime

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "FormEvents"

    Private Sub FormKalenderV2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        FormLoad()
        ' FormLoad closes the form after /DBADMIN, /BACKUP or a failed settings check; the start stops there.
        If IsDisposed Then Exit Sub
        StartLog()

        AddLog("FormShown")

        If ModuleGlobal.MySettings.StartOptionForRDP = False Then
            DatenbankStarten()
        End If
        AddLog("Vor Lizenz prüfen")
        LizenzPruefen()
        AddLog("Nach Lizenz prüfen")
        ModuleGlobal.AnbindungAIS = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Patientendaten", "Quelle")
        TimerAkt.Enabled = False
        Dim InstallType As String = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Datenbank", "InstallType")
        ModuleDatenbank.DBUser_CheckSettings()

        'Patientenverwaltung / Stammdatenverwaltung
        InstallType = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "Patientenverwaltung")

        Try
            ' Convert.ToBoolean accepts only "True" or "False" in any case; anything else,
            ' including an empty value, lands in the catch.
            ModuleGlobal.PatientenverwaltungAktiv = Convert.ToBoolean(InstallType)
        Catch ex As Exception
            ModuleGlobal.PatientenverwaltungAktiv = False
        End Try


        'QMed Call
        InstallType = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "CallProcess")

        Try
            CallQMedProcess = Convert.ToBoolean(InstallType)
        Catch ex As Exception
            CallQMedProcess = True
        End Try


        Try
            ModuleGlobal.AddDateLineToApp = Convert.ToBoolean(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddDateLineToApp"))
        Catch ex As Exception
            ModuleGlobal.AddDateLineToApp = False
            ' Missing or unparsable keys are written back with the default, so Kalender.ini holds
            ' every key after the first start.
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddDateLineToApp", CType(ModuleGlobal.AddDateLineToApp, String))
        End Try

        Try
            ModuleGlobal.IXXconceptGDT = Convert.ToBoolean(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "IXXconceptGDT"))
        Catch ex As Exception
            ModuleGlobal.IXXconceptGDT = False
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "IXXconceptGDT", CType(ModuleGlobal.IXXconceptGDT, String))
        End Try

        Try
            ModuleGlobal.UpdateQMed = Convert.ToBoolean(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "UpdateQMed"))
        Catch ex As Exception
            ModuleGlobal.UpdateQMed = True
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "UpdateQMed", CType(ModuleGlobal.UpdateQMed, String))
        End Try



        Try
            Dim tmp As String = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddUserToApp")
            ' For an empty key, the current value of AddUserToApp is written first, so the read
            ' below parses the value just written.
            If tmp = "" Then
                ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddUserToApp", CType(ModuleGlobal.AddUserToApp, String))
            End If
            ModuleGlobal.AddUserToApp = Convert.ToBoolean(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddUserToApp"))
        Catch ex As Exception
            ModuleGlobal.AddUserToApp = False
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "AddUserToApp", CType(ModuleGlobal.AddUserToApp, String))
        End Try

        Try
            ModuleGlobal.RecallFontHeight = Convert.ToInt32(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "RecallFontHeight"))
        Catch ex As Exception
            ModuleGlobal.RecallFontHeight = 10
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "RecallFontHeight", CType(ModuleGlobal.RecallFontHeight, String))
        End Try

        Try
            ' Val reads leading digits, so "1252x" gives 1252 and non-numeric text gives 0.
            ModuleGlobal.QMedCodePage = CInt(Val(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "QMedCodePage")))
        Catch ex As Exception
            ModuleGlobal.QMedCodePage = 0
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "QMedCodePage", "0")
        End Try


        Try
            ' CBool, unlike Convert.ToBoolean, also accepts numeric strings such as "1" or "0".
            ModuleGlobal.IsSlowMachine = CBool(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "SlowMachine"))
        Catch ex As Exception
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "SlowMachine", "False")
            ModuleGlobal.IsSlowMachine = False
        End Try


        Try
            bCheckRessourcenVerfuegbarkeit = Convert.ToBoolean(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "CheckRessourcenInTerminFenster"))
        Catch ex As Exception
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "CheckRessourcenInTerminFenster", "True")
            bCheckRessourcenVerfuegbarkeit = True
        End Try


        Try
            TermineVollfarbig = CBool(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "TermineVollfarbig"))
        Catch ex As Exception
            TermineVollfarbig = False
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "TermineVollfarbig", "False")
        End Try
        Try
            ' Zero, positive, empty or non-numeric values are replaced by -30, so the list always
            ' starts in the past; "-14" is kept as 14 days back. If an exception occurs, only the
            ' INI is rewritten and the field keeps its previous value.
            ComplAppList_DaysBackActual = CInt(Val(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "GlobTerminListe_DaysBack")))
            If ComplAppList_DaysBackActual > -1 Then
                ComplAppList_DaysBackActual = -30
                ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "GlobTerminListe_DaysBack", "-30")
            End If
        Catch ex As Exception
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "GlobTerminListe_DaysBack", "-30")
        End Try
        Try
            ModuleGlobal.Grid_MaxSpalten = CInt(Val(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "MaxKalenderSpalten")))
            ' Accepted range is 1 to 99; for example "0", "150" or text (Val gives 0) become 35.
            If ModuleGlobal.Grid_MaxSpalten < 1 Or ModuleGlobal.Grid_MaxSpalten > 99 Then
                ModuleGlobal.Grid_MaxSpalten = 35
                ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "MaxKalenderSpalten", CType(ModuleGlobal.Grid_MaxSpalten, String))
            End If
        Catch ex As Exception
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "MaxKalenderSpalten", "35")
        End Try

        ' The final value of Checked is always False, whatever the slow-machine flag; only Enabled
        ' follows it.
        AnimationToolStripMenuItem.Checked = Not (ModuleGlobal.IsSlowMachine)
        AnimationToolStripMenuItem.Enabled = Not (ModuleGlobal.IsSlowMachine)
        AnimationToolStripMenuItem.Checked = False
        ModuleGlobal.MyWorkstation = New Class_Workstation(True)

        ' Leaves before the user login when the workstation object asks to close.
        If ModuleGlobal.MyWorkstation.CloseIt Then
            Me.Close()
            Exit Sub
        End If

        ' On a licensed server, the current licence and licence-server settings are copied to
        ' backup keys on every start.
        If ModuleGlobal.MyWorkstation.isServer And ModuleGlobal.lic.isDemo = False Then
            ModuleDatenbank.DBSettings_Set("LizenzBackup", ModuleDatenbank.DBSettings_Get("Lizenz", ""), "")
            ModuleDatenbank.DBSettings_Set("LizenzServerBackup", ModuleDatenbank.DBSettings_Get("Lizenzserver", ""), "")
        End If

        Termin_ForecolorIsBlack = ModuleGlobal.MySettings.TerminForecolorIsBlack
        Termin_HoherKontrast = ModuleGlobal.MySettings.TerminHoherKontrast
        Termin_HeuteWieAlleTage = ModuleGlobal.MySettings.TerminHeuteWieAlleTage
        Termin_FontSize = CInt(ModuleGlobal.MySettings.TerminFontSize)

        ModuleGlobal.MyUser = New ClassUser
        ' The login dialog is pre-filled with the user name last saved for this workstation; the
        ' name is saved again after a successful login.
        ModuleGlobal.MyUser.SetUserName(ModuleDatenbank.DBSettings_Get("User:LastUserName", ModuleGlobal.ThisWorkstationName))
        AddLog("Vor User anmelden")
        If ModuleGlobal.MyUser.UserAnmelden Then
            AddLog("User angemeldet")
            Call UserAngemeldet()
            AddLog("Nach Fkt. User angemeldet")
            Dim MyUpdate As New SolvaNex.Class_Update
            ' Updates run only on the server workstation and only when the licence allows them.
            If CBool(ModuleGlobal.lic.AllowUpdate) AndAlso ModuleGlobal.MyWorkstation.isServer = True Then
                MyUpdate.init(False)
            End If
            ModuleDatenbank.DBSettings_Set("User:LastUserName", ModuleGlobal.MyUser.GetUserName, ModuleGlobal.ThisWorkstationName)
        Else
            ' CloseFast makes FormClosing exit at once, so a failed login stores no window
            ' settings and does not stop the database or log.
            CloseFast = True
            Me.Close()
            Exit Sub
        End If

        AddLog("VorSyncSettings")
        Call LoadSyncSettings()
        AddLog("NachSyncSettings")
        If ModuleGlobal.SyncAktiv Then
            btn_OutlookSync.Visible = True
        Else
            btn_OutlookSync.Visible = False
        End If

        AddLog("Vor Globale Temrinliste")
        If ModuleGlobal.GlobaleTerminListe Then

            ' Global-list entries older than seven days before now are deleted on each start.
            ModuleDatenbank.DBGlobTermList_DelOld(Date.Now.AddDays(-7))
        End If

        AddLog("NachGlobale Temrinnliste")

        ' FormShown lets the Activated handler refresh the view once StartFinished is also set.
        FormShown = True
        SimpleTaskBar_Toolbox.ButtonCtl.ClickTheButton(e)
        SimpleTaskBar_Toolbox.ButtonCtl.ClickTheButton(e)


        Call StartMenueCheckItems()
        Me.Opacity = 1.0

        TimerErinnern.Enabled = True
        AddLog("Fertig")
    End Sub

    ''' <summary>
    ''' Runs only after a successful login. It prepares the bitmap caches and the view, draws the
    ''' grids, and then, when the global list is on, starts the background load of all appointments.
    ''' </summary>
    Private Sub UserAngemeldet()

        Dim I As Integer, e As Exception
        AddLog("Fkt: Start")
        Update_Liste_HintergrundOptik()
        AddLog("Fkt: Nach Update Hintergrund")
        Call GetAnsichtSettings("Ansicht_Menue_Item")
        If ModuleGlobal.GlobaleTerminListe Then
            ' The global list uses a single picture cache; otherwise the count comes from
            ' GetPicCache.
            BMP_PicCount = 1
        Else
            BMP_PicCount = GetPicCache()
        End If

        ' ReDim takes the upper bound, so a count of 3 gives four slots, 0 to 3, in each array.
        ReDim BMP_KalGrid(BMP_PicCount)
        ReDim BMP_KalUeb(BMP_PicCount)
        ReDim BMP_KalUebDat(BMP_PicCount)
        ReDim BMP_KalGridZuBMPArrays(BMP_PicCount)

        Me.Text = "IxnoVan (V." & Application.ProductVersion.ToString & ") - User:" & ModuleGlobal.MyUser.GetUserName & " - " & Environment.MachineName.Replace("-", "_")
        SetUserRechte()

        ToolStrip_Filter.Visible = SB2ToolStripMenuItem.Checked
        AddLog("Fkt: Vor BMP Arra init")
        ' Must follow the ReDim calls, because it fills every slot up to the new lengths.
        BMP_Arrays_inizialize()
        ' Starts at 1, so slot 0 keeps the Class_Termin_Grid created by BMP_Arrays_inizialize.
        For I = 1 To (BMP_KalGridZuBMPArrays.Length - 1)
            BMP_KalGridZuBMPArrays(I) = KalGridjeArray
        Next

        ' Turns off the Windows Forms check that throws when another thread touches a control.
        CheckForIllegalCrossThreadCalls = False
        CopiedTermin.setText("NNNIXXX")

        AnzahlTageAnzeigen = ModuleGlobal.MySettings.AnzahlTageAnzeigen

        Call SettingsChangeBegin()
        Call LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)

        LoadINIGlobalSetting()
        ' Counts other than 1, 5, 7, 14 or 31 fall back to the one-day view.
        Select Case AnzahlTageAnzeigen
            Case 1
                Call ToolStripButton_1Tag_Click(ToolStripButton_1Tag, New System.EventArgs())
                btn_1.Checked = True
            Case 5
                Call ToolStripButton_5Tage_Click(ToolStripButton_5Tage, New System.EventArgs())
            Case 7
                Call ToolStripButton_7Tage_Click(ToolStripButton_7Tage, New System.EventArgs())
                btn_7.Checked = True
            Case 14
                Call ToolStripButton_14Tage_Click(ToolStripButton_14Tage, New System.EventArgs())
                btn_14.Checked = True
            Case 31
                Call ToolStripButton_31Tage_Click(ToolStripButton_31Tage, New System.EventArgs())
                btn_31.Checked = True
            Case Else
                Call ToolStripButton_1Tag_Click(ToolStripButton_1Tag, New System.EventArgs())
                btn_1.Checked = True
        End Select

        Timer_Uhrzeit_AddOn.Interval = 10
        Try
            ' Windows Forms timers reject an interval below 1, so "0" also reaches the catch. In
            ' that case this start uses 30 ms while 50 is written for later starts.
            Timer_Uhrzeit_AddOn.Interval = CInt(Convert.ToInt64(ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "UhrzeitAddOnWaitms")))
        Catch ex As Exception
            Timer_Uhrzeit_AddOn.Interval = 30
            ModuleINI.setSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Allgemein", "UhrzeitAddOnWaitms", "50")
        End Try


        Start_Uhrzeit_AddOn()


        AddLog("Fkt: Vor Update REssoure List View")
        UpdateRessourcenListView()
        ' Checks the first resource by default.
        If ListView_Ressourcen.Items.Count > 0 Then ListView_Ressourcen.Items.Item(0).Checked = True

        PicBox_Ueberschrift.ContextMenuStrip = searchContextMenuStrip

        PicBox_Kalender.ContextMenuStrip = ContMen_RM_Grid
        ContMen_RM_Grid.Items(CM_NEUER_TERMIN).Visible = False
        ContMen_RM_Grid.Items(CM_TERMIN_OEFFNEN).Visible = False
        ContMen_RM_Grid.Items(CM_TERMIN_EINF).Visible = False
        ContMen_RM_Grid.Items(CM_SEP_OBEN).Visible = False
        ContMen_RM_Grid.Items(CM_ZU_DATUM).Visible = False
        ContMen_RM_Grid.Items(CM_UMSCHALTEN).Visible = False
        ContMen_RM_Grid.Items(CM_AUSSCHNEIDEN).Visible = False
        ContMen_RM_Grid.Items(CM_KOPIEREN).Visible = False
        ContMen_RM_Grid.Items(CM_FOLGETERMIN).Visible = False
        ContMen_RM_Grid.Items(CM_SEP_UNTEN).Visible = False
        ContMen_RM_Grid.Items(CM_TERMIN_LOE).Visible = False
        ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Visible = False
        ContMen_RM_Grid.Items(CM_PATIENT_AUFRUFEN).Visible = False
        ContMen_RM_Grid.Items(CM_TERMINLISTE).Visible = False
        ContMen_RM_Grid.Items(CM_SEP_GANZUNTEN).Visible = False
        ContMen_RM_Grid.Items(CM_WOCHENANZEIGE).Visible = False
        INILoadViewList()
        BMP_Set_Settings()
        BMP_Vorbereiten()
        Call SettingsChangeEnd()


        AddLog("Fkt: Vor Zeichne Grid")
        ' First draw, using the settings prepared between SettingsChangeBegin and
        ' SettingsChangeEnd.
        ZeichneGrids(BMP_Count_Akt, True, bmp_Start_Datum)

        AddLog("Fkt: Nach zeichne Grid")

        Call SettingsChangeBegin()
        ' The grid settings are loaded again after the first draw, and the width and height are
        ' then fitted to them.
        Call LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)
        AddLog("Fkt: Vor breite und höhe")
        BreiteUndHoeheEinstellen()
        AddLog("Fkt: nach beite und höhe")

        AddLog("Fkt: Nach btn Anwenden")

        ' The archive and reorganise menu items are hidden for a MySQL database.
        If gibDatenbanktyp() = "MYSQL" Then
            ArchivdatenbankÖffnenToolStripMenuItem.Visible = False
            AlteTermineArchivierenToolStripMenuItem.Visible = False
            DatenbankReorganisierenToolStripMenuItem.Visible = False
        End If


        If ModuleGlobal.GlobaleTerminListe Then
            ' The form stays disabled until Timer_AlleTermineGeladen sees AlleTermineGeladen set.
            ' With -30 days back, the load starts 30 days before today.
            Me.Enabled = False
            Timer_AlleTermineGeladen.Enabled = True

            ml_StartDate = (Date.Now.Date()).AddDays(ComplAppList_DaysBackActual)
            ml_InitTerminList()
            StartCompleteAppList_RenewBackround(Date.Now.Date.AddDays(ComplAppList_DaysBackActual), ComplAppList_DaysToRead, True)
        End If
        AddLog("Fkt: Nach globale Terminliste")
        MenuStrip1.Visible = True
        Call StartMenueCheckItems()
        MenuStrip1.Visible = False
        AddLog("Fkt: Nach CheckItems")

        WebTermin_AutomatischeAktualisierung_An()
        ' TimerAkt, disabled early in the Shown handler, resumes only here, after the first draw.
        TimerAkt.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls the background load; on completion it re-enables the form once, gives it focus and
    ''' applies the view through btn_anwenden.
    ''' </summary>
    Private Sub Timer_AlleTermineGeladen_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_AlleTermineGeladen.Tick
        If AlleTermineGeladen = True Then
            Timer_AlleTermineGeladen.Enabled = False
            Me.Enabled = True
            Me.Activate()
            btn_anwenden.PerformClick()
        End If
    End Sub

    Private Sub FormKalenderNeu_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' AutoScrollPosition returns negative offsets but takes positive ones, so a saved Y of
        ' -240 is set back as 240.
        Me.Panel_Kalender.AutoScrollPosition = New Point(ScrollStateX * -1, ScrollStateY * -1)
        Call Start_Uhrzeit_AddOn()
        TimerAkt.Enabled = True
        If FormShown = True And StartFinished = True Then
            Aktualisieren()
        End If

        ' Without the global list, the periodic refresh runs once immediately instead of waiting
        ' for the timer.
        If GlobaleTerminListe = False Then TimerAkt_Tick(New Object(), New System.EventArgs)

    End Sub

    Private Sub FormKalenderNeu_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        ' Stored negative, exactly as returned; the Activated handler negates them.
        ScrollStateY = Me.Panel_Kalender.AutoScrollPosition.Y
        ScrollStateX = Me.Panel_Kalender.AutoScrollPosition.X
        Call Stop_Uhrzeit_AddOn()
        TimerAkt.Enabled = False

        FormIsActive = False
    End Sub

    ''' <summary>
    ''' While a background worker is drawing, the close is cancelled and the workers' close and
    ''' cancel flags are raised. Otherwise the window layout goes to MySettings and the database and
    ''' log are stopped. The view settings are saved in both cases.
    ''' </summary>
    Private Sub FormKalenderNeu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If CloseFast Then Exit Sub
        With e
            .Cancel = (WorkerCurrentBMPrunning Or WorkerArrayListrunning Or WorkerRefreshAllGrids_running)

            Call SetAnsichtSettings("Ansicht_Menue_Item")

            If .Cancel = True Then
                Call SettingsChangeBegin()

                WorkerCurrentBMPCloseAfter = True
                WorkerArrayListCloseAfter = True
                WorkerRefreshAllGrids_CloseAfter = True
                WorkerRefreshGridByDateInCurrentBMP_CloseAfter = True
                WorkerRefreshAllGridsByDate_cancel = True
                WorkerRefreshAllGrids_CloseAfter = True
                WorkerScrollToNextBMP_cancel = True
                WorkerScrollToNextBMP_CloseAfter = True
            Else

                ' Errors during workstation logout are ignored, so the settings below are still
                ' saved.
                Try
                    ModuleGlobal.MyWorkstation.Abmelden()
                Catch ex As Exception

                End Try

                ModuleGlobal.MySettings.WindowState = Me.WindowState
                ModuleGlobal.MySettings.FormLocation = Me.Location
                ModuleGlobal.MySettings.FormSize = Me.Size
                ModuleGlobal.MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen

                ModuleGlobal.MySettings.SplitterDistance = SplitContainer1.SplitterDistance

                DBStop()
                StopLog()

            End If
        End With
    End Sub


    ''' <summary>
    ''' Fills every slot of the three bitmap caches with a separate clone of haken.jpg and gives
    ''' every grid slot a new Class_Termin_Grid. Image.FromFile throws if the file is missing.
    ''' </summary>
    Public Sub BMP_Arrays_inizialize()
        Dim Bmp As System.Drawing.Image = Image.FromFile(Application.StartupPath & "/" + "haken.jpg")

        For I As Int32 = 0 To BMP_KalGrid.Length - 1
            If BMP_KalGrid(I) IsNot Nothing Then
                ' Locks the old bitmap before replacing it, so a thread holding that bitmap's lock
                ' finishes first.
                SyncLock BMP_KalGrid(I)
                    BMP_KalGrid(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
                End SyncLock
            Else
                BMP_KalGrid(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
            End If
        Next

        For I As Int32 = 0 To BMP_KalUeb.Length - 1
            If BMP_KalUeb(I) IsNot Nothing Then
                SyncLock BMP_KalUeb(I)
                    BMP_KalUeb(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
                End SyncLock
            Else
                BMP_KalUeb(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
            End If
        Next

        For I As Int32 = 0 To BMP_KalUebDat.Length - 1
            If BMP_KalUebDat(I) IsNot Nothing Then
                SyncLock BMP_KalUebDat(I)
                    BMP_KalUebDat(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
                End SyncLock
            Else
                BMP_KalUebDat(I) = CType(Bmp.Clone, System.Drawing.Bitmap)
            End If
        Next

        For I As Int32 = 0 To BMP_KalGridZuBMPArrays.Length - 1
            If BMP_KalGridZuBMPArrays(I) IsNot Nothing Then
                SyncLock BMP_KalGridZuBMPArrays(I)
                    BMP_KalGridZuBMPArrays(I) = New Class_Termin_Grid
                End SyncLock
            Else
                BMP_KalGridZuBMPArrays(I) = New Class_Termin_Grid
            End If
        Next
        ' The clones are separate images, so the source can be disposed here.
        Bmp.Dispose()
    End Sub

    Private Sub FormKalenderV2_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ResizeIsActive = True
    End Sub

    ''' <summary>
    ''' Redraws the cockpit on every resize once start-up has finished and the form is active. The
    ''' full apply runs only outside a drag, for example when the window is maximised.
    ''' </summary>
    Private Sub FormKalenderNeu_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If StartFinished = True And FormIsActive = True Then
            FormIsActive = True
            Call CockpitZeichnen()
            If ResizeIsActive = False Then
                Call btn_anwenden_Click(New System.Object(), New System.EventArgs())
            End If
        End If
    End Sub

    ''' <summary>
    ''' A drag resize applies the view once, at its end.
    ''' </summary>
    Private Sub FormKalenderV2_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ResizeIsActive = False
        Call btn_anwenden_Click(New System.Object(), New System.EventArgs())
    End Sub
#End Region

#Region "INit"

    ''' <summary>
    ''' Uses the language from Kalender.ini, or "de-de" when it is empty. It adds one checkable item
    ''' for each lang_* file in the application folder, or one disabled "(Empty)" item when there
    ''' are none.
    ''' </summary>
    Private Sub initSprachmenue()
        Dim tmp As String = ""
        tmp = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Sprachen", "Sprache")

        If tmp = "" Then
            ModuleLokalisierung.LANGUAGE = "de-de"
        Else
            ModuleLokalisierung.LANGUAGE = tmp
        End If

        Dim objDirInfo As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(ModuleGlobal.getAppPath)
        Dim objFileInfo() As System.IO.FileInfo = objDirInfo.GetFiles("lang_*")

        If objFileInfo.Length = 0 Then
            Dim noLang As New System.Windows.Forms.ToolStripMenuItem
            noLang.Text = ModuleLokalisierung.i18n("(Empty)")
            noLang.Enabled = False
            ToolStripMenuItem_Sprachen.DropDownItems.Add(noLang)
            Exit Sub
        End If


        Dim i As Integer

        For i = 0 To UBound(objFileInfo)
            Dim qm = New ClassSprachMenuV2
            Dim file As System.IO.FileInfo = objFileInfo(i)
            qm.Text = ModuleLokalisierung.getDescription(ModuleGlobal.getAppPath & file.Name)
            qm.setLanguage(ModuleLokalisierung.getLanguage(ModuleGlobal.getAppPath & file.Name))
            qm.Checked = False

            ToolStripMenuItem_Sprachen.DropDownItems.Add(qm)

            ' Marks the item whose language matches the current one; when several files share a
            ' language, each of them is checked.
            If qm.getLanguage() = ModuleLokalisierung.LANGUAGE Then
                qm.Checked = True
            End If

            AddHandler qm.Click, AddressOf HandleSprachmenue_Clicked
        Next


    End Sub

#End Region


End Class
