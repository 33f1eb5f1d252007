' Handles startup, layout and toolbar commands of the calendar main form. FormLoad reads
' command-line switches and checks pending update files, database settings and server updates, any
' of which can close the form early. It then restores font, instance and window settings from
' Kalender.ini and MySettings, gives the navigation buttons images from MaskStyle and positions
' the panels. Finally it calls CockpitZeichnen, which paints the cockpit side panel and places the
' month calendar, resource list and action buttons on it. GetDifMS and AddLog share msStart to log
' the time between steps, and MaskStyle must exist before any image or layout step reads it.
Imports System.IO
Imports SolvaNex
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Microsoft.Office.Interop    'Word4
Imports System.Net.WebClient
Imports MySql.Data.MySqlClient
Imports Qios.DevSuite.Components

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "Toolbar"

    ''' <summary>
    ''' Clears all four fixed height options, both the menu checkmarks and MySettings, before
    ''' triggering the optimal-height item, so no fixed size stays selected alongside it. It then
    ''' refreshes the checkmarks and clicks btn_anwenden to apply the view.
    ''' </summary>
    Private Sub _miOptimaleHoehe()
        mi_Hoehe_S.Checked = False
        mi_Hoehe_M.Checked = False
        mi_Hoehe_L.Checked = False
        mi_Hoehe_XL.Checked = False

        MySettings.Hoehe_S = False
        MySettings.Hoehe_M = False
        MySettings.Hoehe_L = False
        MySettings.Hoehe_XL = False

        SetAnsichtSettings("Ansicht_Menue_Item")
        TStripMenuItem_OptimaleHoehe.PerformClick()
        StartMenueCheckItems()
        btn_anwenden.PerformClick()
    End Sub

    ''' <summary>
    ''' Refreshes the checkmarks after the toggle so the menu matches the new side-by-side state.
    ''' </summary>
    Private Sub _miTageNebeneinander()
        TStripMenuItem_TageNebeneinander.PerformClick()
        StartMenueCheckItems()
    End Sub

    ''' <summary>
    ''' Forwards to the existing menu item's click handler through PerformClick. The other one-line
    ''' toolbar handlers below follow the same pattern, so their behavior lives only in the menu
    ''' handlers.
    ''' </summary>
    Private Sub _miAktualisieren()
        AktualisierenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miBenutzerAbmelden()
        AbmeldenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miBenutzerVerwaltung()
        ToolStripMenuItem_Benutzerverwaltung.PerformClick()
    End Sub

    Private Sub _miAlteTermineArchivieren()
        AlteTermineArchivierenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miDatenbankReorg()
        DatenbankReorganisierenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miUpdateLokal()
        Update_ToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' The clock add-on is stopped while the modal recall dialog is open. Because ShowDialog
    ''' blocks, Start_Uhrzeit_AddOn runs only after the dialog closes.
    ''' </summary>
    Private Sub _miRecallNeu()
        Dim rec As New frmNewRecall
        Stop_Uhrzeit_AddOn()
        rec.ShowDialog()
        Start_Uhrzeit_AddOn()
    End Sub

    ''' <summary>
    ''' Opens the recall window modeless, sized to the calendar panel and placed at the form's
    ''' position. Unlike _miRecallNeu, it leaves the clock add-on running.
    ''' </summary>
    Private Sub _miRecallSystem()
        Dim store As New Form_RecallStart
        store.Size = New Size(SplitContainer1.Panel1.Width, SplitContainer1.Panel1.Height)
        store.Location = Me.Location
        store.WindowState = FormWindowState.Normal
        store.Show()
    End Sub

    Private Sub _miEinstellungen()
        EinstellungenToolStripMenuItem2.PerformClick()
    End Sub

    Private Sub _miHilfe()
        HilfeToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miNeuesInIxnoVan()
        NeueFeaturesToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miKalenderINI()
        KalenderiniToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miQuickSupport()
        QuickSupportStartenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miOnlineUpdate()
        OnlineUpdateToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miLizenz()
        Lizenz_ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub _miInfo()
        Dim form As New Form_Info
        form.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Returns the milliseconds since the previous call by stamping the current time against a
    ''' fixed reference date and subtracting msStart. Example: if msStart holds 1000 and now is 1250
    ''' ms past the reference, it returns 250 and stores 1250. While msStart is still 0, the result
    ''' is the full time since the reference.
    ''' </summary>
    Private Function GetDifMS() As Double
        Dim tempMS As Double
        Dim d1 As DateTime = Now
        Dim d2 As DateTime = New DateTime(2013, 1, 1)
        tempMS = (d1 - d2).TotalMilliseconds
        ' The return value is taken before msStart is overwritten, so the difference uses the
        ' previous stamp.
        GetDifMS = tempMS - msStart
        msStart = tempMS
    End Function

    ''' <summary>
    ''' Appends a new line to Log with the text and the milliseconds since the previous stamp,
    ''' giving a per-step timing trace.
    ''' </summary>
    Private Sub AddLog(ByVal txt As String)
        Log = Log & vbCrLf & txt & ": " & GetDifMS()
    End Sub

    ''' <summary>
    ''' Runs the startup sequence in a fixed order. Every Me.Close followed by Exit Sub skips all
    ''' remaining setup, so anything that must always happen has to sit before the switch, update
    ''' and wizard checks.
    ''' </summary>
    Private Sub FormLoad()
        AddLog("Start")

        ' Turning off cross-thread checks lets background code touch controls without an
        ' exception. The trailing remark ties this to the database check task.
        CheckForIllegalCrossThreadCalls = False     'von thraeding zu checkdbtask

        ' The application button is hidden here and shown again only as the last step of FormLoad,
        ' after InitializeMenue.
        QRibbonApplicationButton1.Visible = False
        QColorScheme.Global.InheritCurrentThemeFromWindows = False
        QColorScheme.Global.CurrentTheme = "VistaBlack"
        ' MySettings is created before its first read below (RDP option, window geometry,
        ' splitter).
        MySettings = New Class_Settings

        'Deklarationen
        Dim args() As String = Environment.GetCommandLineArgs()
        Dim argsText As String

        'Programmparameter auswerten
        For Each argsText In args
            ' Switches are compared in upper case. /DBADMIN and /BACKUP each run their single
            ' task, set CloseFast and close without further startup. Every other argument,
            ' including the exe path, falls through without effect.
            Select Case argsText.ToUpper
                Case "/DBADMIN"
                    DBDateiAuswählen()
                    CloseFast = True
                    Me.Close()
                    Exit Sub
                Case "/BACKUP"
                    Dim mysqlad As New Form_MySQLAdmin
                    mysqlad.StartAutoBackup(True)
                    CloseFast = True
                    Me.Close()
                    Exit Sub
                Case Else
                    If argsText.Contains("exe") Then
                        'nicht auswerten, das ist der Programmpfad
                    End If
            End Select
        Next


        ' A leftover UpdateIxnoVan.zip in the startup folder leads to CopyUpdateFilesToServer,
        ' after which the form closes instead of starting.
        If System.IO.File.Exists(Application.StartupPath & "\UpdateIxnoVan.zip") Then
            CopyUpdateFilesToServer()
            Me.Close()
            Exit Sub
        End If
        ' The wizard checks the database settings. When its ok flag is False, the form closes
        ' before any update check.
        Dim f As New Form_DBWizard
        f.CheckSettings()
        If f.ok = False Then
            Me.Close()
            Exit Sub
        Else
            f.Dispose()
        End If

        'Check auf Updates vom Server/Client
        CheckUpdateFromServerFile()
        Dim answer As Integer = CheckForUpdateOnServer(True)
        ' Server update answers: 0 continues silently, 1 starts UpdateFromServer.exe from the
        ' startup folder and closes, 2 shows the mandatory-update notice and closes. Any other
        ' value shows a message and startup continues.
        Select Case answer
            Case 0      'keine Meldung
            Case 1      'machen
                Dim myProcess As New Process()
                myProcess.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "UpdateFromServer.exe")
                myProcess.Start()
                Me.Close()
                Exit Sub
            Case 2
                MessageBox.Show("Um Fehler in der Datenbank zu vermeiden, ist es zwingend nötig das Update durchzuführen. Sie werden beim nächsten Programmstart erneut auf das Update hingewiesen." & vbCrLf & vbCrLf &
                                "Der Kalender wird jetzt beendet.")
                Me.Close()
                Exit Sub
            Case Else
                MessageBox.Show("keine Auswahl")
        End Select

        'Kalender visuell disablen, siehe auch "startrdp" und FormActivate
        If MySettings.StartOptionForRDP = True Then
            ' With the RDP start option, the form is made fully opaque and the database is started
            ' here. The comment points to startrdp and FormActivate for the matching steps.
            Me.Opacity = 1
            DatenbankStarten()
        End If

        MaskStyle = New Class_Styles
        '11.04.2019 - FontSize bei Start laden, jetzt wieder der Vorherige
        Try
            ' Rebuilds the grid font with the size from Kalender.ini, keeping family, style and
            ' unit. If the entry cannot be converted to Single, 10 is written back to the ini and
            ' used instead.
            Grid_TerminFont = New Font(Grid_TerminFont.FontFamily.Name, CSng(getSetting(getAppPath() & "Kalender.ini", "Allgemein", "FontSizeApp")), Grid_TerminFont.Style, Grid_TerminFont.Unit)
        Catch ex As Exception
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "FontSizeApp", "10")
            Grid_TerminFont = New Font(Grid_TerminFont.FontFamily.Name, 10, Grid_TerminFont.Style, Grid_TerminFont.Unit)
        End Try

        initSprachmenue()
        setContext()

        'Anzahl der möglichen Instanzen checken (wird auch in DBCheck_UpdateStart durchgeführt)
        Dim dbSetting_MultiInstance As Object = getSetting(getAppPath() & "Kalender.ini", "Allgemein", "MultipleInstance")
        ' An entry that Convert.ToBoolean rejects becomes False and is written back, so a
        ' malformed value is repaired on this start.
        Try
            MultipleInstance = Convert.ToBoolean(dbSetting_MultiInstance)
        Catch ex As Exception
            MultipleInstance = False
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "MultipleInstance", "False")
        End Try
        ' Right after this, a calendar that is already running closes this instance unless
        ' multiple instances are allowed.
        KalenderMehrfachStartenToolStripMenuItem.Checked = MultipleInstance

        'kein Start Mehrfach + schon geöffnet:
        If isKalenderRunning() And Not MultipleInstance Then Me.Close() : Exit Sub

        'Fenstergröße festlegen
        Me.WindowState = MySettings.WindowState
        ' A saved minimized state is replaced by Maximized so the form never opens minimized.
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Maximized
        Me.Location = MySettings.FormLocation
        Me.Size = MySettings.FormSize

        'Splittercontainerposition festegen
        Try
            ' If the saved distance is rejected, 99 is set, which the check below treats as too
            ' small. The splitter then lands 245 pixels from the right edge; a width of 1200 gives
            ' 955.
            SplitContainer1.SplitterDistance = MySettings.SplitterDistance
        Catch ex As Exception
            SplitContainer1.SplitterDistance = 99
        End Try
        If SplitContainer1.SplitterDistance < 100 Then SplitContainer1.SplitterDistance = SplitContainer1.Width - 245

        'Grundwerte per Globaler Settings setzen
        GlobSett_LoadSettings()
        initGlobalValues()

        'Common
        MaskStyle.Color_Uhrzeit = QRibbonCaption1.ColorScheme.RibbonCaptionBackground2

        'Toolbar,Menübar invisible for cockpit
        MenuStrip1.Visible = False
        ' The menu, tool and status strips are hidden because the cockpit layout takes their
        ' place.
        ToolStrip1.Visible = False
        StatusStrip1.Visible = False

        'Datumsnavigation
        btn_1.Image = MaskStyle.Button_Nav_1
        ' Each range button gets normal, checked, hover and click images and is sized to its
        ' normal image. The position sums below depend on these sizes already being set.
        btn_1.ImageChecked = MaskStyle.Button_Nav_1_checked
        btn_1.ImageHover = MaskStyle.Button_Nav_1_hover
        btn_1.ImageClick = MaskStyle.Button_Nav_1_click
        btn_1.Size = MaskStyle.Button_Nav_1.Size

        btn_7.Image = MaskStyle.Button_Nav_7
        btn_7.ImageChecked = MaskStyle.Button_Nav_7_checked
        btn_7.ImageHover = MaskStyle.Button_Nav_7_hover
        btn_7.ImageClick = MaskStyle.Button_Nav_7_click
        btn_7.Size = MaskStyle.Button_Nav_7.Size

        btn_14.Image = MaskStyle.Button_Nav_14
        btn_14.ImageChecked = MaskStyle.Button_Nav_14_checked
        btn_14.ImageHover = MaskStyle.Button_Nav_14_hover
        btn_14.ImageClick = MaskStyle.Button_Nav_14_click
        btn_14.Size = MaskStyle.Button_Nav_14.Size

        btn_31.Image = MaskStyle.Button_Nav_31
        btn_31.ImageChecked = MaskStyle.Button_Nav_31_checked
        btn_31.ImageHover = MaskStyle.Button_Nav_31_hover
        btn_31.ImageClick = MaskStyle.Button_Nav_31_click
        btn_31.Size = MaskStyle.Button_Nav_31.Size

        ' The today, left and right buttons get no checked image, only normal, click and hover.
        btn_heute.Image = MaskStyle.Button_Nav_heute
        btn_heute.ImageClick = MaskStyle.Button_Nav_heute_click
        btn_heute.ImageHover = MaskStyle.Button_Nav_heute_hover
        btn_heute.Size = MaskStyle.Button_Nav_heute.Size

        btn_links.Image = MaskStyle.Button_Nav_links
        btn_links.ImageClick = MaskStyle.Button_Nav_links_click
        btn_links.ImageHover = MaskStyle.Button_Nav_links_hover
        btn_links.Size = MaskStyle.Button_Nav_links.Size

        btn_rechts.Image = MaskStyle.Button_Nav_rechts
        btn_rechts.ImageClick = MaskStyle.Button_Nav_rechts_click
        btn_rechts.ImageHover = MaskStyle.Button_Nav_rechts_hover
        btn_rechts.Size = MaskStyle.Button_Nav_rechts.Size

        btn_Cockpit_heute.Image = MaskStyle.Button_Cockpit_Nav_heute
        btn_Cockpit_heute.ImageClick = MaskStyle.Button_Cockpit_Nav_heute_click
        btn_Cockpit_heute.ImageHover = MaskStyle.Button_Cockpit_Nav_heute_hover
        btn_Cockpit_heute.Size = MaskStyle.Button_Cockpit_Nav_heute.Size

        btn_Cockpit_links.Image = MaskStyle.Button_Cockpit_Nav_links
        btn_Cockpit_links.ImageClick = MaskStyle.Button_Cockpit_Nav_links_click
        btn_Cockpit_links.ImageHover = MaskStyle.Button_Cockpit_Nav_links_hover
        btn_Cockpit_links.Size = MaskStyle.Button_Cockpit_Nav_links.Size

        btn_Cockpit_rechts.Image = MaskStyle.Button_Cockpit_Nav_rechts
        btn_Cockpit_rechts.ImageClick = MaskStyle.Button_Cockpit_Nav_rechts_click
        btn_Cockpit_rechts.ImageHover = MaskStyle.Button_Cockpit_Nav_rechts_hover
        btn_Cockpit_rechts.Size = MaskStyle.Button_Cockpit_Nav_rechts.Size

        pb_Trenner1.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner2.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner3.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner4.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner5.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner6.Image = MaskStyle.Button_Nav_Trenner
        pb_Trenner7.Image = MaskStyle.Button_Nav_Trenner

        ' Separator sizes are set before layout because their widths enter the position sums.
        pb_Trenner1.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner2.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner3.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner4.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner5.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner6.Size = MaskStyle.Button_Nav_Trenner.Size
        pb_Trenner7.Size = MaskStyle.Button_Nav_Trenner.Size

        'Buttons orientieren: von der rechten Seite aus setzen
        Dim btnheight As Integer = 3
        ' The 1, 7, 14 and 31 buttons are packed right-aligned against Panel_Navigation's right
        ' edge. Each X subtracts its own width and all widths to its right, using pb_Trenner1's
        ' width for every separator, which works because all separators share one image. Example:
        ' panel 600, buttons 40, separator 4 puts btn_31 at 560, btn_14 at 516, btn_7 at 472 and
        ' btn_1 at 428.
        btn_1.Location = New Point(Panel_Navigation.Width - btn_1.Width - pb_Trenner1.Width - btn_7.Width - pb_Trenner1.Width - btn_14.Width - pb_Trenner1.Width - btn_31.Width, btnheight)
        pb_Trenner3.Location = New Point(btn_1.Location.X + btn_1.Width, btnheight)
        btn_7.Location = New Point(Panel_Navigation.Width - btn_7.Width - pb_Trenner1.Width - btn_14.Width - pb_Trenner1.Width - btn_31.Width, btnheight)
        pb_Trenner4.Location = New Point(btn_7.Location.X + btn_7.Width, btnheight)
        btn_14.Location = New Point(Panel_Navigation.Width - btn_14.Width - pb_Trenner1.Width - btn_31.Width, btnheight)
        pb_Trenner5.Location = New Point(btn_14.Location.X + btn_14.Width, btnheight)
        btn_31.Location = New Point(Panel_Navigation.Width - btn_31.Width, btnheight)

        'Buttons orientieren: ab hier von der linken Seite aus setzen
        Dim posx As Integer = 0
        ' The left group chains left, separator, today, separator and right from X 0, each
        ' starting where the previous one ends.
        btn_links.Location = New Point(posx, btnheight)
        pb_Trenner1.Location = New Point(posx + btn_links.Width, btnheight)
        btn_heute.Location = New Point(posx + btn_links.Width + pb_Trenner1.Width, btnheight)
        pb_Trenner2.Location = New Point(posx + btn_links.Width + pb_Trenner1.Width + btn_heute.Width, btnheight)
        btn_rechts.Location = New Point(posx + btn_links.Width + pb_Trenner1.Width + btn_heute.Width + pb_Trenner2.Width, btnheight)
        txt_Nav_DatVonBis.Location = New Point(btn_rechts.Location.X + btn_rechts.Width + 10, btnheight)
        ' The date range box fills the gap from 10 pixels after btn_rechts up to btn_1's left
        ' edge.
        txt_Nav_DatVonBis.Width = btn_1.Location.X - txt_Nav_DatVonBis.Location.X

        'Ueberschrift Panal bisschen nach rechts setzen
        Dim magin As Integer
        Dim ypos As Integer
        ' The offset is the clock background width plus 2. The headline, calendar panel and
        ' navigation all shift right by it, leaving the clock strip free on the left.
        magin = MaskStyle.Cockpit_Uhr_HG_mitte.Width + 2 '41
        ypos = 60
        Panel_Ueberschrift.Location = New Point(magin, ypos)
        Panel_Ueberschrift.Width = (SplitContainer1.Panel1.Width - Panel_Ueberschrift.Location.X)

        'Kalenderoberfläche nach rechts setzen
        Panel_Kalender.Location = New Point(magin, Panel_Ueberschrift.Location.Y + MaskStyle.Head_Background.Height)
        Panel_Kalender.Width = Panel_Ueberschrift.Width
        Panel_Kalender.Height = (SplitContainer1.Panel1.Height - Panel_Kalender.Location.Y)

        'Panel_Navigation nach rechts setzen
        Panel_Navigation.Location = New Point(magin + 5, CInt((ypos / 2) - (Panel_Navigation.Height / 2)))
        Panel_Navigation.Size = New Size(Panel_Kalender.Width - 20, Panel_Navigation.Height)
        Panel_Navigation.Visible = True

        'Ausgrauungsfeld nach rechts setzen
        Panel_HideScrollbar.Location = New Point(Panel_Ueberschrift.Location.X + Panel_Ueberschrift.Width - 17, Panel_Ueberschrift.Location.Y)
        Panel_HideScrollbar.Size = New Size(17, MaskStyle.Head_Background.Height)      'nach unten

        'schließen zu Testzwecken
        Panel_Ueberschrift.Height = MaskStyle.Head_Background.Height + 25
        Panel_Ueb_datum.Visible = False

        'Uhrzeitpanel festlegen
        Panel_Uhrzeit.Location = New Point(0, Panel_Kalender.Location.Y)
        Panel_Uhrzeit.Width = MaskStyle.Cockpit_Uhr_HG_mitte.Width + 20
        Panel_Uhrzeit.Height = Panel_Kalender.Height
        picbox_Uhrzeit.Location = New Point(0, 0)
        ' The clock picture box has a fixed height of 2000 pixels, independent of the panel
        ' height.
        picbox_Uhrzeit.Height = 2000
        picbox_Uhrzeit.Width = MaskStyle.Cockpit_Uhr_HG_mitte.Width

        'Cockpit zeichnen
        CockpitZeichnen()

        ' The menu is built last, then the application button hidden at the start becomes visible.
        InitializeMenue()
        QRibbonApplicationButton1.Visible = True
    End Sub
    <STAThread()> _
    Private Sub FormKalenderNeu_Load(sender As Object, e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Composes the cockpit background in an off-screen bitmap sized to pb_HG_Cockpit and paints
    ''' the clock strip into Panel1's background image. It places the month calendar, its buttons,
    ''' the resource list and the action buttons on the painted areas, and clips ToolStripContainer1
    ''' with a path region. Any exception is shown in a message box, and the bitmap's Graphics is
    ''' disposed in Finally.
    ''' </summary>
    Private Sub CockpitZeichnen()
        'Cockpit
        Dim bmpCockpitAll As Bitmap
        Dim gCockpitAll As Graphics = Nothing
        Dim SetHead, SetFlaechen, SetNavTop, SetStartY, SetFahneredu As Integer

        Try
            'Ritualhintergrund konservieren + BG Einlesen
            bmpCockpitAll = New Bitmap(pb_HG_Cockpit.Width, pb_HG_Cockpit.Height)
            gCockpitAll = Graphics.FromImage(bmpCockpitAll)

            'Setzen der generellen Werte in Abhängigkeit zur Oberfläche
            SetHead = 60
            SetFlaechen = 0
            SetStartY = 60
            SetFahneredu = 30
            SetNavTop = 10

            Dim SetTopfahneDate, SetTopListCal, SetHeightList As Integer
            ' Leaves room above the month calendar for its caption flag. With a flag height of 20,
            ' the calendar top is 115, and the flag is drawn at calendar Y minus flag height minus
            ' 5, which is 90.
            SetTopfahneDate = 60 + MaskStyle.Head_Mask_Flaeche.Height + 5 + 30
            ' The resource list starts below the calendar's height, a 5-pixel gap, the navigation
            ' button height, another 5-pixel gap and 50 pixels for its own flag.
            SetTopListCal = SetTopfahneDate + MonthCalendar1.Height + 5 + MaskStyle.Button_Cockpit_Nav_rechts.Height + 5 + 50
            ' Height for the middle background tile: bitmap height minus head, top and bottom
            ' images and SetFlaechen, then 50 more.
            SetHeightList = (pb_HG_Cockpit.Height - SetHead - MaskStyle.Cockpit_HG_oben.Height - MaskStyle.Cockpit_HG_unten.Height - SetFlaechen)
            SetHeightList += 50

            'Explorerleiste bemalen
            Dim temppic As Bitmap
            ' The clock strip bitmap has the clock image width and Panel1's height. The top image
            ' is drawn at SetHead and the middle image stretched to the bottom plus 50. Using
            ' disposes only tempg; temppic stays assigned as the background.
            temppic = New Bitmap(MaskStyle.Cockpit_Uhr_HG_mitte.Width, SplitContainer1.Panel1.Height)
            Using tempg As Graphics = Graphics.FromImage(temppic)
            Dim targetrec As Rectangle
            targetrec = New Rectangle(0, SetHead, MaskStyle.Cockpit_Uhr_HG_oben.Width, MaskStyle.Cockpit_Uhr_HG_oben.Height)
            tempg.DrawImage(MaskStyle.Cockpit_Uhr_HG_oben, targetrec)
            targetrec = New Rectangle(0, SetHead + MaskStyle.Cockpit_Uhr_HG_oben.Height, MaskStyle.Cockpit_Uhr_HG_mitte.Width, SplitContainer1.Panel1.Height - SetHead - MaskStyle.Cockpit_Uhr_HG_oben.Height + 50)
            tempg.DrawImage(MaskStyle.Cockpit_Uhr_HG_mitte, targetrec)
            SplitContainer1.Panel1.BackgroundImage = temppic
            End Using

            'Hintergrund einlesen
            Dim targetrec3 = New Rectangle(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_oben.Width, SetHead, MaskStyle.Cockpit_HG_oben.Width, MaskStyle.Cockpit_HG_oben.Height)
            gCockpitAll.DrawImage(MaskStyle.Cockpit_HG_oben, targetrec3)
            targetrec3 = New Rectangle(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_mitte.Width, SetHead + MaskStyle.Cockpit_HG_oben.Height, MaskStyle.Cockpit_HG_mitte.Width, SetHeightList)
            gCockpitAll.DrawImage(MaskStyle.Cockpit_HG_mitte, targetrec3)

            'Kalendarstuff
            MonthCalendar1.Location = New Point(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_unten.Width + SetNavTop, SetTopfahneDate)

            'Kalender Daten Fahne vorbereiten
            MaskStyle.FahneZeichnen(gCockpitAll, New Point(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_unten.Width, MonthCalendar1.Location.Y - MaskStyle.Head_Mask_Flaeche.Height - 5),
                                    MaskStyle.Cockpit_HG_mitte.Width - SetFahneredu, MaskStyle.Color_Cockpit_HG, "Kalender")

            'Kalenderbuttons
            btn_Cockpit_links.Location = New Point(CInt(MonthCalendar1.Location.X + MonthCalendar1.Width / 2 - btn_Cockpit_links.Width - pb_Trenner6.Width - (btn_Cockpit_heute.Width / 2)), MonthCalendar1.Location.Y + MonthCalendar1.Height + 5)
            pb_Trenner6.Location = New Point(btn_Cockpit_links.Location.X + btn_Cockpit_links.Width, btn_Cockpit_links.Location.Y)
            btn_Cockpit_heute.Location = New Point(pb_Trenner6.Location.X + pb_Trenner6.Width, pb_Trenner6.Location.Y)
            pb_Trenner7.Location = New Point(btn_Cockpit_heute.Location.X + btn_Cockpit_heute.Width, btn_Cockpit_heute.Location.Y)
            btn_Cockpit_rechts.Location = New Point(pb_Trenner7.Location.X + pb_Trenner7.Width, pb_Trenner7.Location.Y)

            'Resourcenliste vorbereiten
            ListView_Ressourcen.Location = New Point(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_unten.Width + SetNavTop, SetTopListCal)
            ' The list height is measured from TabCont_Ress's Y, not from the list's own position.
            ListView_Ressourcen.Height = pb_HG_Cockpit.Height - TabCont_Ress.Location.Y - SetStartY

            'Ressources Daten Fahne vorbereiten
            MaskStyle.FahneZeichnen(gCockpitAll, New Point(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_unten.Width, ListView_Ressourcen.Location.Y - MaskStyle.Head_Mask_Flaeche.Height - 5),
                                    MaskStyle.Cockpit_HG_mitte.Width - SetFahneredu, MaskStyle.Color_Cockpit_HG, "Ressourcen")
            ' The apply and Outlook sync buttons stack 5 pixels apart below the resource list, so
            ' they move with its height.
            btn_anwenden.Location = New Point(pb_HG_Cockpit.Width - MaskStyle.Cockpit_HG_unten.Width + SetNavTop, ListView_Ressourcen.Location.Y + ListView_Ressourcen.Height + 5)
            btn_OutlookSync.Location = New Point(btn_anwenden.Location.X, btn_anwenden.Location.Y + btn_anwenden.Height + 5)

            ' The composed bitmap is assigned only after every draw call into gCockpitAll has run.
            pb_HG_Cockpit.Image = bmpCockpitAll

            'Abrunden der oberen ToolStripContainer-Ecken
            Dim gr As New Drawing2D.GraphicsPath()
            Dim width, height As Integer
            Dim x As Integer
            Dim y As Integer
            height = ToolStripContainer1.Height
            width = ToolStripContainer1.Width
            x = 0
            y = 0
            Dim bender As Integer
            bender = 70

            ' The path runs along the top edge, down the right edge to 70 pixels above the bottom,
            ' diagonally to 70 pixels left of the bottom-right corner, then back along the bottom.
            ' The region therefore cuts a 70-pixel diagonal off the bottom-right corner, using the
            ' form's size.
            gr.AddLine(x, y, x + Me.Width, y)
            gr.AddLine(x + Me.Width, y, x + Me.Width, y + Me.Height - bender)
            gr.AddLine(x + Me.Width, y + Me.Height - bender, x + Me.Width - bender, y + Me.Height)
            gr.AddLine(x + Me.Width - bender, y + Me.Height, x, y + Me.Height)
            gr.CloseFigure()

            Dim vrpolYExample As Region
            vrpolYExample = New Region(gr)
            ToolStripContainer1.Region = vrpolYExample
            gr.Dispose()

            FormTools.abrunden(MonthCalendar1, 3, 3, MonthCalendar1.Width - 6, MonthCalendar1.Height - 6, 10)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If gCockpitAll IsNot Nothing Then gCockpitAll.Dispose()
        End Try
    End Sub

    '*******************************************************************
    '* 05.01.2019 -  Kopiert
    '*******************************************************************
    Private Sub DBDateiAuswählen(Optional closeit As Boolean = False)
        ' The closeit argument is replaced by AddOn.Restart before use, so the outcome depends
        ' only on the dialog. Only OK with Restart set shows the restart notice and closes the
        ' form; any other result leaves it open.
        Dim AddOn As New Form_SelectDatabase
        If AddOn.ShowDialog() = Windows.Forms.DialogResult.OK Then
            closeit = AddOn.Restart
            If closeit Then
                MessageBox.Show("Die Anwendung muss neu gestartet werden und wird jetzt beendet")
                Me.Close()
            Else
                'nichts machen
            End If
        Else
            'es wurde nicht reagiert -> nix machen
        End If
    End Sub

    ''' <summary>
    ''' Reopening the database from the menu goes through the same selection dialog as the /DBADMIN
    ''' switch, but without closing the form afterward.
    ''' </summary>
    Private Sub NeuÖffnenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuÖffnenToolStripMenuItem.Click
        DBDateiAuswählen(True)
    End Sub
End Class
