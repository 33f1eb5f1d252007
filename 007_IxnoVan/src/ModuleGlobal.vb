''' <summary>
''' Werte und Hilfsfunktionen, die im ganzen Kalender gebraucht werden: die gemeinsamen Objekte
''' (Stile, Einstellungen, Lizenz, Benutzer, Arbeitsplatz), die Darstellungswerte (Grid_*), die
''' Regeln für Überschneidung und Höchstzahl pro Stunde, die Druckzeilen und der Start-Check.
''' </summary>
Module ModuleGlobal

#Region "Objekte"
    Private c_MaskStyle As Class_Styles
    ''' <summary>
    ''' Created on first use, because forms styled with Class_FormStyle (the database wizard) can
    ''' open before FormLoad sets it.
    ''' </summary>
    Public Property MaskStyle() As Class_Styles
        Get
            If c_MaskStyle Is Nothing Then c_MaskStyle = New Class_Styles
            Return c_MaskStyle
        End Get
        Set(ByVal value As Class_Styles)
            c_MaskStyle = value
        End Set
    End Property
    Public MySettings As Class_Settings
    Public lic As SolvaNex.Class_Licence
    ''' <summary>
    ''' Licence holder from license.key (company, name, city for print headers and the info box).
    ''' </summary>
    Public meineLizenz As License
    Public MyUser As ClassUser
    Public MyWorkstation As Class_Workstation
    ''' <summary>
    ''' HKCU\Software\Praxis-Projekt\&lt;ProductName&gt;, where UpdateFromServer reads ServerUNC too.
    ''' </summary>
    Public MyRegSettings As New SolvaNex.Class_SettingsRegistry(Application.ProductName)
    ''' <summary>
    ''' All resources of the database, also those the user may not see.
    ''' </summary>
    Public MyRessourceCollection As ClassRessourceCollection
    ''' <summary>
    ''' The refresh timer of the calendar window (initGlobalValues points it there); search forms
    ''' stop it while they edit an appointment.
    ''' </summary>
    Public globalerTimerAkt As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Resource of the week view; an empty resource (ID 0) matches no appointment.
    ''' </summary>
    Public wochenRes As New ClassRessource
#End Region

#Region "Lizenz"
    ''' <summary>
    ''' Demo until LizenzPruefen has checked the licence.
    ''' </summary>
    Public DEMO As Boolean = True
    Public LIC_MaxUser As Integer = 2
    Public LIC_MaxRess As Integer = 3
    Public LIC_DemoAppsMax As Integer = 300
#End Region

#Region "Arbeitsplatz und Anbindung"
    ''' <summary>
    ''' Station name under which per-workstation rows of tbl_Settings are stored.
    ''' </summary>
    Public ThisWorkstationName As String = getComputerName()
    ''' <summary>
    ''' Patientendaten/Quelle of Kalender.ini, e.g. "Q-Med".
    ''' </summary>
    Public AnbindungAIS As String = ""
    ''' <summary>
    ''' File into which Q-Med writes the requested patient data (DDE $evalExpression).
    ''' </summary>
    Public QMed_RequestFile As String = getAppPath() & "QMed_Request.txt"
    Public QMedCodePage As Integer = 0
    Public UpdateQMed As Boolean = True
    Public IXXconceptGDT As Boolean = False
    Public PatientenverwaltungAktiv As Boolean = False
    Public istLOKAL As Boolean = False
    Public ArchivDBopen As Boolean = False
#End Region

#Region "Termineingabe"
    Public mitKonfliktMeldung As Boolean = True
    Public mitCoreMeldung As Boolean = False
    Public lokaleEingabeliste As Boolean = True
    Public bCheckRessourcenVerfuegbarkeit As Boolean = True
    Public AddDateLineToApp As Boolean = False
    Public AddUserToApp As Boolean = False
    ''' <summary>
    ''' IDs of the appointments of the patient last opened.
    ''' </summary>
    Public alleAktuellenTermineEinesPatienten As New ArrayList
    Public alleTermineMitErinnerungHeute As New ArrayList
    Public alleTermineProTag As New ArrayList
    ''' <summary>
    ''' 7 lists (days of the week); initGlobalValues creates them.
    ''' </summary>
    Public alleTermineProWoche As New ArrayList
    ''' <summary>
    ''' 31 lists (days of the month); initGlobalValues creates them.
    ''' </summary>
    Public alleTermineProMonat As New ArrayList
    Public aktuellerTag As Date = Date.Today
    Public aktuellerMonat As Integer = Date.Today.Month
    ''' <summary>
    ''' Refresh interval in seconds set with FormAktualisierungswert.
    ''' </summary>
    Public aktualisierungswert As Integer = 60
#End Region

#Region "Darstellung"
    Public Termin_ForecolorIsBlack As Boolean = False
    Public Termin_HoherKontrast As Boolean = False
    Public Termin_HeuteWieAlleTage As Boolean = False
    Public Termin_FontSize As Integer = 10
    Public TermineVollfarbig As Boolean = False
    Public RecallFontHeight As Integer = 10
    Public IsSlowMachine As Boolean = False
    Public HighlitePatID As String = ""
    Public ForceChange As Boolean = False

    ''' <summary>
    ''' Time grid of the background editor (FormHintergrund): one row per interval from start to
    ''' end, "HH:mm".
    ''' </summary>
    Public Startzeit_g As String = "00:00"
    Public Endezeit_g As String = "23:59"
    Public Intervall_g() As Integer = {15}

    ' Werte der Kalenderansicht; LoadINIGridSettingByDay und LoadINIGlobalSetting laden sie aus der
    ' Datenbank, die Vorgaben hier sind deren Vorgaben.
    Public Grid_RessourceAnzeigen As Boolean = False
    Public Grid_UhrAnzeigen As Boolean = False
    Public Grid_DatumAnzeigen As Boolean = False
    Public Grid_BalkeBreiteInProzentL As Single = 0.2F
    Public Grid_BalkeBreiteInProzentR As Single = 0
    Public Grid_AnzahlTerminBalken As Integer = 1
    Public Grid_RasterInStunde As Integer = 4
    Public Grid_UhrzeitAnzahlInStunde As Integer = 0
    Public Grid_Style As Integer = 0
    Public Grid_StartUhrAnzeige As Integer = 7
    Public Grid_EndeUhrAnzeige As Integer = 20
    Public Grid_ErledigtAnzeigen As Boolean = True
    ''' <summary>
    ''' Minutes between automatic refreshes; 0 switches the refresh off.
    ''' </summary>
    Public Grid_Aktualisierung As Decimal = 6
    Public Grid_TerminFont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel)
    Public Grid_MaxSpalten As Integer = 35
    Public Grid_FeiertageAnzeigen As Boolean = True
    Public Grid_HintergrundDeaktivieren As Boolean = True
    Public Grid_ErlaubteFeiertage_str As String = ""
    Public Grid_FeiertagsTerminStartUhr As Integer = 7
    Public Grid_FeiertagsTerminEndeUhr As Integer = 19
    Public Grid_AktuellesFeiertagsJahr As Integer
    Public Grid_AlleFeiertage() As TypeFeiertag
    Public Grid_ErlaubteFeiertageDesJahres() As TypeFeiertag
    Public Grid_UhrzeitAddOn As Boolean = True
    Public Grid_UhrzeitAddOnFont As New Font("Arial", 8.25F)
#End Region

#Region "Globale Terminliste und Synchronisation"
    ''' <summary>
    ''' All appointments are held in Module_CompleteAppList.colAlleTermine_pub instead of being
    ''' read per grid. Stored by GlobSett_SaveSettings.
    ''' </summary>
    Public GlobaleTerminListe As Boolean = False
    ''' <summary>
    ''' True once the calendar may refresh: at once without the global list, otherwise after the
    ''' list has been loaded.
    ''' </summary>
    Public StartFinished As Boolean = False
    Public AlleTermineGeladen As Boolean = False

    Public SyncAktiv As Boolean = False
    Public SyncKalender As String = ""
    Public SyncRessource As String = ""
    Public SyncZeitZ As String = ""
    Public SyncZeitV As String = ""
    Public SyncQMedPat As Boolean = False
#End Region

    Private Const INI_DATEI As String = "Kalender.ini"
    Private offeneErinnerungen As New List(Of Integer)

#Region "Pfade und Namen"
    ''' <summary>
    ''' Program folder with a trailing separator, so file names can be appended directly.
    ''' </summary>
    Public Function getAppPath() As String
        Dim appPath As String = Application.StartupPath
        If Not appPath.EndsWith(IO.Path.DirectorySeparatorChar) Then appPath &= IO.Path.DirectorySeparatorChar
        Return appPath
    End Function

    ''' <summary>
    ''' In a Remote Desktop session CLIENTNAME holds the client machine; at the console (empty or
    ''' "Console") the local machine name is used.
    ''' </summary>
    Public Function getComputerName() As String
        Dim strComputerName As String = Environment.GetEnvironmentVariable("CLIENTNAME")
        If String.IsNullOrEmpty(strComputerName) OrElse strComputerName = "Console" Then
            Return SystemInformation.ComputerName
        End If
        Return strComputerName
    End Function
#End Region

#Region "Texte"
    ''' <summary>
    ''' Texts of the web service mark line breaks with &lt;br&gt;; for editing they become CrLf.
    ''' </summary>
    Public Function ConvertText2CrLf(ByVal Text As String) As String
        If Text Is Nothing Then Return ""
        Return Text.Replace("<br>", vbCrLf)
    End Function

    ''' <summary>
    ''' Inverse of ConvertText2CrLf: every CrLf (a Lf from a Mono text box) becomes &lt;br&gt;.
    ''' </summary>
    Public Function ConvertCrLf2Text(ByVal Text As String) As String
        If Text Is Nothing Then Return ""
        Return Text.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>")
    End Function
#End Region

#Region "Drucken"
    Private Function getPrintSetting(ByVal Key As String) As Boolean
        Dim Wert As Boolean = False
        Boolean.TryParse(getSetting(getAppPath() & INI_DATEI, "Druckdaten", Key), Wert)
        Return Wert
    End Function

    ''' <summary>
    ''' Druckdaten/Trennlinien, set in FormDruckeinstellungen.
    ''' </summary>
    Public Function getPrintSettingWithLines() As Boolean
        Return getPrintSetting("Trennlinien")
    End Function

    Public Function getPrintSettingWithHeader() As Boolean
        Return getPrintSetting("Kopfzeile")
    End Function

    ''' <summary>
    ''' End printed as duration in minutes instead of as date.
    ''' </summary>
    Public Function getPrintSettingEnddateAsDuration() As Boolean
        Return getPrintSetting("Dauer")
    End Function

    Public Function getPrintSettingEnddateOnlyTime() As Boolean
        Return getPrintSetting("Uhrzeit")
    End Function

    ''' <summary>
    ''' Licence holder (if known) and the time of printing.
    ''' </summary>
    Public Function getPrintHeader() As String
        Dim Kopf As String = ""
        Try
            Kopf = (meineLizenz.getCompany & " " & meineLizenz.getName & " " & meineLizenz.getCity).Trim
        Catch ex As Exception
        End Try
        If Kopf <> "" Then Kopf &= " - "
        Return Kopf & i18n("Printed on") & " " & Format(Date.Now, "dd.MM.yyyy HH:mm")
    End Function

    ''' <summary>
    ''' Turns appointments into print rows (String(3): start, end, text, resources) in the given
    ''' order, with the end as the print settings ask for. With Trennlinien a row {"-", ...} stands
    ''' between two appointments, which the print routines draw as a rule. Nothing when there is no
    ''' appointment.
    ''' </summary>
    Public Function convertToPrintlines(ByVal Termine As ArrayList) As ArrayList
        If Termine Is Nothing OrElse Termine.Count = 0 Then Return Nothing

        Dim alsDauer As Boolean = getPrintSettingEnddateAsDuration()
        Dim nurUhrzeit As Boolean = getPrintSettingEnddateOnlyTime()
        Dim mitLinien As Boolean = getPrintSettingWithLines()
        Dim Zeilen As New ArrayList

        For i As Integer = 0 To Termine.Count - 1
            If i > 0 And mitLinien Then
                Zeilen.Add(New String() {"-", "-", "-", "-"})
            End If
            Zeilen.AddRange(CType(Termine(i), ClassTermin).getEintragListe(alsDauer, nurUhrzeit))
        Next
        Return Zeilen
    End Function
#End Region

#Region "Termine"
    ''' <summary>
    ''' An appointment belongs to a resource through its resources or its primary resources, as
    ''' in Tbl_TermineRessourcen and Tbl_TerminePrimaryRessourcen.
    ''' </summary>
    Private Function hatRessource(ByVal Termin As ClassTermin, ByVal RessID As Integer) As Boolean
        For i As Integer = 0 To Termin.countRessourcen - 1
            If Termin.itemRessource(i) = RessID Then Return True
        Next
        For i As Integer = 0 To Termin.countPrimaryRessourcen - 1
            If Termin.itemPrimaryRessource(i) = RessID Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Appointments of a resource touching the days Von to Bis: from the loaded global list when
    ''' it is in use, otherwise from the database.
    ''' </summary>
    Private Function geladeneTermine(ByVal RessID As Integer, ByVal Von As Date, ByVal Bis As Date) As ClassTerminCollection
        If Not (GlobaleTerminListe And AlleTermineGeladen) Then
            Return DBGetTermineZuRessourceUndDatumsintervall(RessID, Von.Date, Bis.Date.AddDays(1).AddSeconds(-1), Nothing, False)
        End If

        Dim Ergebnis As New ClassTerminCollection
        Dim Liste As ClassTerminCollection = colAlleTermine_pub
        SyncLock Liste
            For Each t As ClassTermin In Liste
                If t.getDatumVon < Bis.Date.AddDays(1) And t.getDatumBis >= Von.Date Then
                    If hatRessource(t, RessID) Then Ergebnis.Add(t)
                End If
            Next
        End SyncLock
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Appointments of the grid's resource on the grid's day. Series are returned with their whole
    ''' run; the callers move a matching series onto the shown day, so from the global list they get
    ''' a copy of it and the list keeps its own dates.
    ''' </summary>
    Public Function GetTerminezuRessourceUndDatum(ByVal Grid As Class_Termin_Grid) As ClassTerminCollection
        If Not (GlobaleTerminListe And AlleTermineGeladen) Then
            Return DBGetTermineZuRessourceUndDatumNeu(Grid.RessourceID, Grid.Datum.Date, Nothing, False)
        End If

        Dim Ergebnis As New ClassTerminCollection
        For Each t As ClassTermin In geladeneTermine(Grid.RessourceID, Grid.Datum, Grid.Datum)
            If t.istSerie Then
                Ergebnis.Add(CType(t.Clone, ClassTermin))
            Else
                Ergebnis.Add(t)
            End If
        Next
        Return Ergebnis
    End Function

    ''' <summary>
    ''' True when a loaded single appointment of the resource overlaps Termin. The appointment
    ''' itself (same ID) does not count; stored series are not compared, as in isDateOverlapping.
    ''' </summary>
    Public Function isAppointmentOverlapping(ByVal Termin As ClassTermin, ByVal RessID As Integer) As Boolean
        Return isAppointmentOverlapping(Termin, RessID, geladeneTermine(RessID, Termin.getDatumVon, Termin.getDatumBis))
    End Function

    Public Function isAppointmentOverlapping(ByVal Termin As ClassTermin, ByVal RessID As Integer, ByVal Termine As ClassTerminCollection) As Boolean
        For Each t As ClassTermin In Termine
            If t.getID <> Termin.getID And Not t.istSerie And hatRessource(t, RessID) Then
                ' Only days both appointments run on are compared.
                If t.getDatumVon.Date <= Termin.getDatumBis.Date And Termin.getDatumVon.Date <= t.getDatumBis.Date Then
                    If Termin.isOverlapping(t, t.getDatumVon.Date) Then Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the rule "RessID:AnzahlTermine:Überschreiben;..." (Class_Settings
    ''' .Ressourcen_MaxTermineInStunde). Returns the maximum per hour for RessID, or -1 when the
    ''' resource has no limit; Ueberschreiben tells whether the user may still save.
    ''' </summary>
    Public Function MaxTermineInStunde(ByVal Regel As String, ByVal RessID As Integer, ByRef Ueberschreiben As Boolean) As Integer
        Ueberschreiben = False
        If Regel Is Nothing Then Return -1
        For Each Eintrag As String In Regel.Split(";"c)
            Dim Teile() As String = Eintrag.Split(":"c)
            Dim ID As Integer
            Dim Anzahl As Integer
            If Teile.Length >= 2 AndAlso Integer.TryParse(Teile(0).Trim, ID) AndAlso ID = RessID AndAlso Integer.TryParse(Teile(1).Trim, Anzahl) Then
                If Teile.Length >= 3 Then Boolean.TryParse(Teile(2).Trim, Ueberschreiben)
                Return Anzahl
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Number of appointments of the resource that begin in the hour of Zeitpunkt (10:00 to
    ''' 10:59 for 10:20). A series counts on the days it occurs; Termin itself (same ID) does not
    ''' count.
    ''' </summary>
    Public Function AnzahlTermineInStunde(ByVal RessID As Integer, ByVal Zeitpunkt As Date, ByVal Termin As ClassTermin, ByVal Termine As ClassTerminCollection) As Integer
        Dim Anzahl As Integer = 0
        For Each t As ClassTermin In Termine
            If t.getID <> Termin.getID And hatRessource(t, RessID) And t.getDatumVon.Hour = Zeitpunkt.Hour Then
                If t.istSerie Then
                    If CType(t, ClassSerienTermin).findetStattAm(Zeitpunkt.Date) Then Anzahl += 1
                ElseIf t.getDatumVon.Date = Zeitpunkt.Date Then
                    Anzahl += 1
                End If
            End If
        Next
        Return Anzahl
    End Function

    ''' <summary>
    ''' True when the hour of Zeitpunkt already holds as many appointments of the resource as the
    ''' rule allows, so Termin would exceed it.
    ''' </summary>
    Public Function MaxTermineInStundeErreicht(ByVal Regel As String, ByVal RessID As Integer, ByVal Zeitpunkt As Date, ByVal Termin As ClassTermin, ByVal Termine As ClassTerminCollection, ByRef Ueberschreiben As Boolean) As Boolean
        Dim Max As Integer = MaxTermineInStunde(Regel, RessID, Ueberschreiben)
        If Max < 0 Then Return False
        Return AnzahlTermineInStunde(RessID, Zeitpunkt, Termin, Termine) >= Max
    End Function

    ''' <summary>
    ''' True when the hourly limit of the resource is reached and the appointment must not be
    ''' saved. Where the rule allows overwriting, the user is asked and may save anyway.
    ''' </summary>
    Public Function MaxTermineInStundeErreicht(ByVal Ress As ClassRessource, ByVal Zeitpunkt As Date, ByVal Termin As ClassTermin) As Boolean
        Dim Ueberschreiben As Boolean
        Dim Regel As String = MySettings.Ressourcen_MaxTermineInStunde
        If Not MaxTermineInStundeErreicht(Regel, Ress.getID, Zeitpunkt, Termin, geladeneTermine(Ress.getID, Zeitpunkt, Zeitpunkt), Ueberschreiben) Then Return False

        Dim Meldung As String = "Für die Ressource " & Ress.getName & " ist zwischen " & Format(Zeitpunkt, "HH") & ":00 und " & _
                                Format(Zeitpunkt.AddHours(1), "HH") & ":00 Uhr die Höchstzahl von " & MaxTermineInStunde(Regel, Ress.getID, Ueberschreiben) & " Terminen erreicht."
        If Ueberschreiben Then
            Return MessageBox.Show(Meldung & vbCrLf & vbCrLf & "Wollen Sie den Termin trotzdem anlegen?", "Maximale Termine pro Stunde", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes
        End If
        MessageBox.Show(Meldung, "Maximale Termine pro Stunde", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return True
    End Function
#End Region

#Region "Formulare"
    ''' <summary>
    ''' Adds a check box for the resource below the Position earlier ones. MitKategorie shows
    ''' "name, category"; without it the text is the name, which the search forms look up again.
    ''' </summary>
    Public Sub initCheckBox(ByVal Container As Control, ByVal Ress As ClassRessource, ByVal Checked As Boolean, ByVal Position As Integer, ByVal MitKategorie As Boolean)
        Dim cbx As New CheckBox
        If MitKategorie Then
            cbx.Text = Ress.getNameKat
        Else
            cbx.Text = Ress.getName
        End If
        cbx.Name = "cbx_Ress_" & Ress.getID
        cbx.Tag = Ress
        cbx.Checked = Checked
        cbx.Location = New Point(3, 3 + Position * cbx.Height)
        cbx.AutoSize = True
        Container.Controls.Add(cbx)
    End Sub

    ''' <summary>
    ''' Reminder windows open at the moment, by appointment ID.
    ''' </summary>
    Public Function isOpen(ByVal TerminID As Integer) As Boolean
        Return offeneErinnerungen.Contains(TerminID)
    End Function

    Public Sub addRemindWindow(ByVal TerminID As Integer)
        If Not offeneErinnerungen.Contains(TerminID) Then offeneErinnerungen.Add(TerminID)
    End Sub

    Public Sub removeRemindWindow(ByVal TerminID As Integer)
        offeneErinnerungen.Remove(TerminID)
    End Sub

    Public Sub Wait(ByVal Seconds As Integer)
        System.Threading.Thread.Sleep(Seconds * 1000)
    End Sub
#End Region

#Region "Einstellungen"
    ''' <summary>
    ''' Refresh only while the calendar's refresh interval is set (see SetTimer).
    ''' </summary>
    Public ReadOnly Property mitAktualisierung() As Boolean
        Get
            Return Grid_Aktualisierung <> 0
        End Get
    End Property

    ''' <summary>
    ''' Global settings of this installation, read before the database is started: the global
    ''' appointment list (Kalender.ini, Allgemein/GlobaleTerminListe). A new installation uses it:
    ''' quick search and reminders read only that list, and FormGridSettings' box for it is disabled.
    ''' </summary>
    Public Sub GlobSett_LoadSettings()
        If Not Boolean.TryParse(getSetting(getAppPath() & INI_DATEI, "Allgemein", "GlobaleTerminListe"), GlobaleTerminListe) Then
            GlobaleTerminListe = True
            GlobSett_SaveSettings()
        End If
    End Sub

    Public Sub GlobSett_SaveSettings()
        setSetting(getAppPath() & INI_DATEI, "Allgemein", "GlobaleTerminListe", GlobaleTerminListe.ToString)
    End Sub

    ''' <summary>
    ''' Start values: the entry options of FormEingabe, the licence holder, the day lists, and the
    ''' refresh timer of the calendar window. Runs after GlobSett_LoadSettings.
    ''' </summary>
    Public Sub initGlobalValues()
        Dim Pfad As String = getAppPath() & INI_DATEI
        Dim Wert As Boolean

        If Boolean.TryParse(getSetting(Pfad, "Allgemein", "KonfliktMeldungAn"), Wert) Then mitKonfliktMeldung = Wert
        If Boolean.TryParse(getSetting(Pfad, "Allgemein", "KernzeitMeldungAn"), Wert) Then mitCoreMeldung = Wert
        If Boolean.TryParse(getSetting(Pfad, "Allgemein", "LokaleEingabeliste"), Wert) Then lokaleEingabeliste = Wert

        aktuellerTag = Date.Today
        aktuellerMonat = aktuellerTag.Month

        alleTermineProTag = New ArrayList
        alleTermineProWoche = New ArrayList
        For i As Integer = 1 To 7
            alleTermineProWoche.Add(New ArrayList)
        Next
        alleTermineProMonat = New ArrayList
        For i As Integer = 1 To 31
            alleTermineProMonat.Add(New ArrayList)
        Next

        ' Without the global list there is nothing to wait for before refreshing.
        StartFinished = Not GlobaleTerminListe

        Dim Loader As New LicenseLoader
        Try
            Loader.load(getAppPath() & "license.key")
        Catch ex As Exception
        End Try
        meineLizenz = Loader.getLicence

        For Each f As Form In Application.OpenForms
            If TypeOf f Is FormKalenderV2 Then globalerTimerAkt = CType(f, FormKalenderV2).TimerAkt
        Next
    End Sub
#End Region

#Region "Start"
    ''' <summary>
    ''' Another calendar of this session is already running.
    ''' </summary>
    Public Function isKalenderRunning() As Boolean
        Dim Ich As Process = Process.GetCurrentProcess
        For Each p As Process In Process.GetProcessesByName(Ich.ProcessName)
            If p.Id <> Ich.Id Then
                Try
                    If p.SessionId <> Ich.SessionId Then Continue For
                Catch ex As Exception
                End Try
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The running process of a program given by name or path ("C:\Praxis\prog.exe" looks for
    ''' "prog"), or Nothing.
    ''' </summary>
    Public Function isProgramRunning(ByVal Programm As String) As Process
        If String.IsNullOrEmpty(Programm) Then Return Nothing
        Dim Name As String = Programm.Substring(Programm.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        If Name.ToLower.EndsWith(".exe") Then Name = Name.Substring(0, Name.Length - 4)
        Dim Laufend() As Process = Process.GetProcessesByName(Name)
        If Laufend.Length = 0 Then Return Nothing
        Return Laufend(0)
    End Function

    Private Function serverBinPfad() As String
        Dim ServerUNC As String = MyRegSettings.GetStr("ServerUNC", "")
        If ServerUNC = "" Then Return ""
        Return IO.Path.Combine(ServerUNC, "bin")
    End Function

    Private Function dateiVersion(ByVal Datei As String) As String
        Return FileVersionInfo.GetVersionInfo(Datei).FileVersion
    End Function

    ''' <summary>
    ''' Copies a newer UpdateFromServer.exe from &lt;ServerUNC&gt;\bin into the program folder,
    ''' since the updater cannot replace itself.
    ''' </summary>
    Public Sub CheckUpdateFromServerFile()
        Try
            Dim Bin As String = serverBinPfad()
            If Bin = "" Then Exit Sub
            Dim ServerDatei As String = IO.Path.Combine(Bin, "UpdateFromServer.exe")
            Dim LokaleDatei As String = getAppPath() & "UpdateFromServer.exe"
            If Not IO.File.Exists(ServerDatei) Then Exit Sub
            If IO.File.Exists(LokaleDatei) AndAlso SolvaNex.compareVersionsnummern(dateiVersion(ServerDatei), dateiVersion(LokaleDatei)) <= 0 Then Exit Sub
            IO.File.Copy(ServerDatei, LokaleDatei, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Compares &lt;ServerUNC&gt;\bin\IxnoVan.exe with the running program. 0: no newer version
    ''' (or no server); 1: update now (UpdateFromServer.exe is started by the caller); 2: the user
    ''' declined. Without MitNachfrage a newer version gives 1 at once.
    ''' </summary>
    Public Function CheckForUpdateOnServer(ByVal MitNachfrage As Boolean) As Integer
        Dim ServerVersion As String = ""
        Try
            Dim Bin As String = serverBinPfad()
            If Bin = "" Then Return 0
            Dim ServerDatei As String = IO.Path.Combine(Bin, "IxnoVan.exe")
            If Not IO.File.Exists(ServerDatei) Then Return 0
            ServerVersion = dateiVersion(ServerDatei)
            If SolvaNex.compareVersionsnummern(ServerVersion, dateiVersion(Application.ExecutablePath)) <= 0 Then Return 0
        Catch ex As Exception
            Return 0
        End Try

        If Not MitNachfrage Then Return 1
        If MessageBox.Show("Auf dem Server liegt eine neue Version des Kalenders (" & ServerVersion & ")." & vbCrLf & vbCrLf & _
                           "Wollen Sie das Update jetzt durchführen?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Return 1
        End If
        Return 2
    End Function

    ''' <summary>
    ''' Brings the Q-Med window (process OMNIS7) to the front; nothing happens when it is not
    ''' running.
    ''' </summary>
    Public Sub BringQMedProcessToFront()
        Try
            Dim QMed() As Process = Process.GetProcessesByName("OMNIS7")
            If QMed.Length > 0 Then AppActivate(QMed(0).Id)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Module
