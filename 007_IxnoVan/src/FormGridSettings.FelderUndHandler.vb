' Event handlers for a settings form that controls how a calendar grid is laid out and drawn. Most
' combo, checkbox and trackbar handlers follow the same path: put a help text into
' lbl_Beschreibung, parse the control's text, clamp or snap the value, write the result to a
' public field or shared setting, then call ZeichneDemoGrid so the preview shows the change. The
' buttons open other dialogs modally; the resource order and background lists are refreshed after
' their dialogs close. A few choices are saved at once, through GlobSett_SaveSettings,
' Kalender.ini or Mod_Synchronisation.SaveSyncSettings, while the rest stay in fields. Invalid
' input is either written back to the control as a fallback value or ignored by an empty Catch.
Imports Qios.DevSuite.Components

Partial Public Class FormGridSettings
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Public fields hold the current grid choices. The handlers below write them, and the preview
    ''' drawing and other callers read them.
    ''' </summary>
    Public RessourceAnzeigen As Boolean = False
    Public UhrAnzeigen As Boolean = True
    Public DatumAnzeigen As Boolean = True
    Public FeiertageAnzeigen As Boolean = False
    ''' <summary>
    ''' Border widths are stored as fractions of the width, so 0.2 stands for a combo entry of 20.
    ''' </summary>
    Public BalkeBreiteInProzentL As Single = 0.2F
    Public BalkeBreiteInProzentR As Single = 0.1F
    Public AnzahlTerminBalken As Integer = 1
    ''' <summary>
    ''' Holds the chosen grid count minus one. The default of 3 matches a selection of 4 grids per
    ''' hour.
    ''' </summary>
    Public RasterInStunde As Integer = 3
    Public UhrzeitAnzahlInStunde As Integer = 1
    Public Style As Integer = 0
    Public StartUhrAnzeige As Integer = 3
    Public EndeUhrAnzeige As Integer = 19
    Public ErledigtAnzeigen As Boolean = False
    Public UhrzeitAddOnFont As New Font("Arial", 10)

    'Wählt die offene Tabpage aus und macht passende Einstellungsvorschläge
    Public SelectTabPage As Integer = 1
    ''' <summary>
    ''' Gates the warning about short refresh intervals. Once the user answers Yes, it turns True
    ''' and the prompt is not shown again.
    ''' </summary>
    Private MeldungAktualisierungGelesen As Boolean = True


    ''' <summary>
    ''' Validates the start hour against the current end hour. The start hour is only stored when it
    ''' lies between 0 and 22 and is below the end.
    ''' </summary>
    Private Sub combo_StartUhr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo_StartUhr.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select Calendar Start Time")
        Dim ende As Integer
        Dim start As Integer
        Try
            ' Non-numeric start text is replaced by 0 and the handler returns without redrawing.
            start = Convert.ToInt32(combo_StartUhr.Text)
        Catch ex As Exception
            start = 0 ' Um 0:00 Uhr
            combo_StartUhr.Text = start
            Return
        End Try
        Try
            ' An unreadable end hour falls back to 23, so the comparison below still has a bound.
            ende = Convert.ToInt32(combo_EndeUhr.Text)
        Catch ex As Exception
            ende = 23
            combo_EndeUhr.Text = ende
        End Try


        Try
            If start >= 0 And start <= 22 Then 'Größer als Mitternacht 00:00
                ' Example: with start 19 and end 19, the combo text becomes 18 and StartUhrAnzeige
                ' keeps its old value for this call.
                If start >= ende Then
                    combo_StartUhr.Text = (ende - 1).ToString ' Wenn Startuhrzeit nicht kleiner als Endeuhrzeit stelle Startuhrzeit eine Stunde vor Endeuhrzeit
                Else
                    Me.StartUhrAnzeige = start
                End If


            Else
                ' Out-of-range values such as 23 or -1 reset the text to 0 and do not update
                ' StartUhrAnzeige.
                combo_StartUhr.Text = 0
            End If

        Catch ex As Exception
            ' Fehlingabe => nicht beachten!
        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Mirror of the start-hour handler. Only an end hour from 1 to 23 that lies after the start
    ''' hour is stored in EndeUhrAnzeige.
    ''' </summary>
    Private Sub combo_EndeUhr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo_EndeUhr.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select Calendar End Time")
        Dim ende As Integer
        Dim start As Integer

        Try
            start = Convert.ToInt32(combo_StartUhr.Text)
        Catch ex As Exception
            start = 0
            combo_StartUhr.Text = start
        End Try
        Try
            ende = Convert.ToInt32(combo_EndeUhr.Text)
        Catch ex As Exception
            ende = 23
            combo_EndeUhr.Text = ende
            ' Unlike the start handler, a bad end text returns here, while a bad start text only
            ' falls back to 0 and continues.
            Return
        End Try

        Try
            If ende >= 1 And ende <= 23 Then

                ' Example: with start 8 and end 8, the text becomes 9 and EndeUhrAnzeige stays
                ' unchanged in this call.
                If ende <= start Then
                    combo_EndeUhr.Text = (start + 1).ToString 'Wenn Endeuhrzeit nicht größer als Startuhrzeit stelle Endeuhrzeit eine Stunde nach Startuhrzeit
                Else
                    Me.EndeUhrAnzeige = ende
                End If
            Else
                combo_EndeUhr.Text = 23
            End If
        Catch ex As Exception
            ' Fehleingabe => nicht beachten
        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Clamps the left border to 0..45 percent and stores it as a fraction. For example, 30 is
    ''' stored as 0.3 and 60 becomes 45, then 0.45.
    ''' </summary>
    Private Sub Combo_linkerRand_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_linkerRand.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select left Border-Width (in percent)")
        Try
            Dim wert As Integer = Convert.ToInt32(Combo_linkerRand.Text)
            If wert < 0 Then wert = 0 ' Start bei Min.
            If wert > 45 Then wert = 45 ' Ende bei Max
            Combo_linkerRand.Text = wert
            ' Integer divided by 100 with / yields a Double, so 20 gives 0.2 before it is narrowed
            ' to Single.
            Me.BalkeBreiteInProzentL = wert / 100
        Catch ex As Exception

        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Same clamping as the left border. Text that cannot be parsed leaves BalkeBreiteInProzentR
    ''' unchanged, but the grid is still redrawn.
    ''' </summary>
    Private Sub Combo_rechterRand_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_rechterRand.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select right Border-Width (in percent)")
        Try
            Dim wert As Integer = Convert.ToInt32(Combo_rechterRand.Text)
            If wert < 0 Then wert = 0 ' Start bei Min.
            If wert > 45 Then wert = 45 ' Ende bei Max
            Combo_rechterRand.Text = wert
            Me.BalkeBreiteInProzentR = wert / 100
        Catch ex As Exception

        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Each checkbox handler copies its Checked state into the matching field and redraws the
    ''' preview. Their help texts are set separately by the Click handlers.
    ''' </summary>
    Private Sub cbx_UhrAnzeigen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_UhrAnzeigen.CheckedChanged
        UhrAnzeigen = cbx_UhrAnzeigen.Checked
        ZeichneDemoGrid()
    End Sub

    Private Sub cbx_DatumAnzeigen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_DatumAnzeigen.CheckedChanged
        DatumAnzeigen = cbx_DatumAnzeigen.Checked
        ZeichneDemoGrid()
    End Sub

    Private Sub cbx_RessAnzeigen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_RessAnzeigen.CheckedChanged
        RessourceAnzeigen = cbx_RessAnzeigen.Checked
        ZeichneDemoGrid()
    End Sub

    Private Sub cbx_ErledigtAnzeigen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_ErledigtAnzeigen.CheckedChanged
        ErledigtAnzeigen = cbx_ErledigtAnzeigen.Checked
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Snaps the number of time labels per hour. Below 1 becomes 1, 5 becomes 4 and above 6 becomes
    ''' 6, while 1, 2, 3, 4 and 6 pass through unchanged.
    ''' </summary>
    Private Sub Combo_AnzahlUhr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_AnzahlUhr.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select the count of shown times in an hour")
        Try
            Dim wert As Integer = Convert.ToInt32(Combo_AnzahlUhr.Text)
            Select Case wert
                Case Is < 1
                    wert = 1
                Case 5
                    wert = 4 'Entweder 2; 4 oder 6 Uhrzeiten anzeigen
                Case Is > 6
                    wert = 6
            End Select
            Combo_AnzahlUhr.Text = wert
            Me.UhrzeitAnzahlInStunde = wert
        Catch ex As Exception
            ' On a parse failure only the text is reset to 1. UhrzeitAnzahlInStunde keeps its
            ' previous value.
            Combo_AnzahlUhr.Text = 1
        End Try
        ZeichneDemoGrid()
    End Sub
    ''' <summary>
    ''' Snaps the grid count per hour and stores it minus one. Examples: 5 becomes 4 and is stored
    ''' as 3; 8 becomes 6 and is stored as 5; 30 becomes 12 and is stored as 11; 61 becomes 60 and
    ''' is stored as 59. The values 1, 2, 3, 4, 6, 10, 12 and 60 pass through unchanged.
    ''' </summary>
    Private Sub Combo_RasterInStunde_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_RasterInStunde.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select the count of Grids in an hour")
        Try
            Dim wert As Integer = Convert.ToInt32(Combo_RasterInStunde.Text)
            Select Case wert
                Case Is < 1
                    wert = 1
                Case 5                ' Entweder 2, 4, 6, 12 oder 60
                    wert = 4
                Case 7 To 9
                    wert = 6
                Case 10
                    wert = 10

                Case 11
                    wert = 12
                Case 13 To 59
                    wert = 12

                Case Is > 60
                    wert = 60
            End Select
            Combo_RasterInStunde.Text = wert
            ' The stored value is one below the displayed count, so code that reads RasterInStunde
            ' must add 1 to get the count.
            Me.RasterInStunde = wert - 1
        Catch ex As Exception
            Combo_RasterInStunde.Text = 1
        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Clamps the number of appointment columns to the range 1..6.
    ''' </summary>
    Private Sub Combo_Terminspalten_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_Terminspalten.SelectedIndexChanged
        lbl_Beschreibung.Text = i18n("Select the count of appointment rows. The next row will change the view")
        Try
            Dim wert As Integer = Convert.ToInt32(Combo_Terminspalten.Text)
            Select Case wert
                Case Is < 1
                    wert = 1
                Case Is > 6
                    wert = 6
            End Select
            Combo_Terminspalten.Text = wert
            Me.AnzahlTerminBalken = wert
        Catch ex As Exception
            Combo_Terminspalten.Text = 1
        End Try
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' Redraws the preview whenever the form size changes, so the grid fits the new client area.
    ''' </summary>
    Private Sub FormGridSettings_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ZeichneDemoGrid()
    End Sub

    Private Sub TrackBar_Style_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Style.Scroll
        Style = TrackBar_Style.Value
        ZeichneDemoGrid()
    End Sub

    ''' <summary>
    ''' The Click handlers only update the help text. The state change itself is handled by the
    ''' CheckedChanged handlers above.
    ''' </summary>
    Private Sub cbx_UhrAnzeigen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_UhrAnzeigen.Click
        lbl_Beschreibung.Text = i18n("If checked, the Time will be displayed in the grid")
    End Sub

    Private Sub cbx_DatumAnzeigen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_DatumAnzeigen.Click
        lbl_Beschreibung.Text = i18n("If checked, the Date will be displayed in the grid")
    End Sub

    Private Sub cbx_RessAnzeigen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_RessAnzeigen.Click
        lbl_Beschreibung.Text = i18n("If checked, the ressource-name will be displayed in the grid")
    End Sub

    Private Sub cbx_ErledigtAnzeigen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_ErledigtAnzeigen.Click
        lbl_Beschreibung.Text = i18n("Use the 'Toggle finished/open' function")
    End Sub

    ''' <summary>
    ''' Wired to TextChanged, so it runs on every edit of the control. When a value below 6 is
    ''' entered while the flag is False, the user is asked to confirm. Answering No puts the value
    ''' back to 6.
    ''' </summary>
    Private Sub NumUpDown_Timer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumUpDown_Timer.TextChanged
        lbl_Beschreibung.Text = i18n("Select refresh intervall in minutes - 0 disable refresh")

        If NumUpDown_Timer.NumericValue < 6 And MeldungAktualisierungGelesen = False Then
            Dim Mbox = MessageBox.Show("Achtung! Werte kleiner 6 können zu Fehlern beim Aktualisieren der Anzeige führen. Wollen Sie wirklich fortfahren?", "Achtung", _
                          MessageBoxButtons.YesNo, _
                          MessageBoxIcon.Warning, _
                          MessageBoxDefaultButton.Button2)

            If Mbox = Windows.Forms.DialogResult.Yes Then
                MeldungAktualisierungGelesen = True
            Else
                NumUpDown_Timer.NumericValue = 6
            End If
        End If
        ' Reads the control again after any reset, so a declined value is stored as 6.
        AktualisierungMinuten = NumUpDown_Timer.NumericValue
    End Sub

    ''' <summary>
    ''' Copies the number of cached grid views straight into GecachteElemente. No clamping or redraw
    ''' happens here.
    ''' </summary>
    Private Sub NumUpDown_Cache_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumUpDown_Cache.TextChanged
        lbl_Beschreibung.Text = i18n("Select the count of cached Calendar-Grid-Views") & vbNewLine & i18n("INFO: a higher value will use more system-ressources")
        GecachteElemente = NumUpDown_Cache.NumericValue
    End Sub

    ''' <summary>
    ''' Only values from 1 to 99 reach MaxSpalten. Anything outside that range is pushed back into
    ''' the control as 1 or 99 instead.
    ''' </summary>
    Private Sub numUpDwn_MaxSpalten_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numUpDwn_MaxSpalten.TextChanged
        lbl_Beschreibung.Text = "Maximale Anzahl der Spalten in der Kalenderanzeige"
        If numUpDwn_MaxSpalten.NumericValue > 0 And numUpDwn_MaxSpalten.NumericValue < 100 Then
            MaxSpalten = Convert.ToInt32(numUpDwn_MaxSpalten.NumericValue)
        ElseIf numUpDwn_MaxSpalten.NumericValue < 1 Then
            numUpDwn_MaxSpalten.NumericValue = 1
        Else
            numUpDwn_MaxSpalten.NumericValue = 99
        End If

    End Sub

    ''' <summary>
    ''' Holiday display, background, time add-on and holiday time handlers only set their flags and
    ''' do not redraw the preview.
    ''' </summary>
    Private Sub cbx_Feiertage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_Feiertage.CheckedChanged
        lbl_Beschreibung.Text = "Deutsche Feiertage anzeigen"
        FeiertageAnzeigen = cbx_Feiertage.Checked
    End Sub

    Private Sub cbx_HintergrDeaktivieren_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_HintergrDeaktivieren.CheckedChanged
        HintergrundDeaktivieren = cbx_HintergrDeaktivieren.Checked
    End Sub

    Private Sub cbx_Uhrzeit_AddOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_Uhrzeit_AddOn.CheckedChanged
        UhrzeitAddOn = cbx_Uhrzeit_AddOn.Checked
    End Sub

    ''' <summary>
    ''' Opens the font dialog with the current appointment font preselected. The font is replaced
    ''' and the preview redrawn only when the dialog returns OK.
    ''' </summary>
    Private Sub btn_TerminFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_TerminFont.Click

        Dim Fonts As New FontDialog
        Fonts.ShowEffects = False
        Fonts.AllowSimulations = True
        Fonts.Font = TerminFont
        If Fonts.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TerminFont = Fonts.Font
            ZeichneDemoGrid()
        End If

    End Sub

    ''' <summary>
    ''' The holiday appointment start hour is parsed as Int64. Unreadable text stores 0.
    ''' </summary>
    Private Sub combo_Feiertagstermin_StartUhr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo_Feiertagstermin_StartUhr.SelectedIndexChanged
        Try
            FeiertagsTerminStartUhr = (Convert.ToInt64(combo_Feiertagstermin_StartUhr.Text))
        Catch ex As Exception
            FeiertagsTerminStartUhr = 0
        End Try
    End Sub

    ''' <summary>
    ''' The holiday appointment end hour is parsed the same way. Unreadable text stores 23.
    ''' </summary>
    Private Sub combo_Feiertagstermin_EndeUhr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo_Feiertagstermin_EndeUhr.SelectedIndexChanged
        Try
            FeiertagsTerminEndeUhr = (Convert.ToInt64(combo_Feiertagstermin_EndeUhr.Text))
        Catch ex As Exception
            FeiertagsTerminEndeUhr = 23
        End Try
    End Sub

    Private Sub btn_Ressourcen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Ressourcen.Click
        Dim form As New Form_RessourcenAdmin
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Resources are reloaded only when the order dialog is closed with OK.
    ''' </summary>
    Private Sub btn_Reihenfolge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reihenfolge.Click
        Dim Aufruf As New FormReihenfolge
        If Aufruf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            updateRessourcen()
        End If
    End Sub

    Private Sub btn_Patientendaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Patientendaten.Click
        Dim Aufruf As New FormPatientendaten
        If Aufruf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    ''' <summary>
    ''' The background list is refreshed after the dialog closes, whatever result it returns.
    ''' </summary>
    Private Sub btn_Hintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Hintergrund.Click

        Dim formOptik As New HintergrundOptik
        formOptik.ShowDialog()

        Update_Liste_HintergrundOptik()

    End Sub

    ''' <summary>
    ''' The same refresh follows the dialog for a new background.
    ''' </summary>
    Private Sub btn_Hintergrund_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Hintergrund_neu.Click

        Dim formNeu As New FormHintergrund
        formNeu.ShowDialog()

        Update_Liste_HintergrundOptik()

    End Sub

    Private Sub btn_Termineingabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Termineingabe.Click
        Dim Aufruf As New FormEingabe

        If Aufruf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub btn_Sucheinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sucheinstellungen.Click
        Dim Aufruf As New FormFreierTermin
        Aufruf.ShowDialog()
    End Sub

    Private Sub btn_Druckeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Druckeinstellungen.Click
        Dim formDruck As New FormDruckeinstellungen

        If formDruck.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    ''' <summary>
    ''' The chosen time add-on font is kept only on OK and does not trigger a redraw.
    ''' </summary>
    Private Sub btn_Uhrzeit_AddOn_Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uhrzeit_AddOn_Font.Click
        Dim Fonts As New FontDialog
        Fonts.Font = UhrzeitAddOnFont
        If Fonts.ShowDialog() = Windows.Forms.DialogResult.OK Then
            UhrzeitAddOnFont = Fonts.Font
        End If

    End Sub
    ''' <summary>
    ''' Opened with Show rather than ShowDialog, so this form stays usable while patient management
    ''' is open.
    ''' </summary>
    Private Sub btn_Patientenverwaltung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Patientenverwaltung.Click
        Dim pv As New Form_PatientenVerwaltung
        pv.Show()
    End Sub
    ''' <summary>
    ''' Cancel is the default button, so pressing Enter does not start the database run by accident.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reorg.Click
        Dim AntiDoubleStops As MessageBoxDefaultButton = MessageBoxDefaultButton.Button2

        If MessageBox.Show("Datenbank aktualisieren?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.None, AntiDoubleStops) = Windows.Forms.DialogResult.OK Then
            Dim frm As New Form_ReorgEldevik
            frm.ShowDialog()
        End If
    End Sub

    Private Sub btn_ImportDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportDB.Click
        Dim frm As New Form_StartImport
        frm.ShowDialog()

    End Sub


    ''' <summary>
    ''' Puts MySettings into the property grid so its properties can be edited there.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        PropGrid_MySettings.SelectedObject = MySettings
    End Sub

    ''' <summary>
    ''' Switches the unit text next to the refresh control between 10-second and one-minute steps.
    ''' The choice is saved at once.
    ''' </summary>
    Private Sub cbx_GlobaleTerminlsite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_GlobaleTerminliste.CheckedChanged
        If cbx_GlobaleTerminliste.Checked Then
            Label_MinuteRefresh.Text = "x 10 Sekunden Akt."
            GlobaleTerminListe = True
        Else
            Label_MinuteRefresh.Text = "x 1 Minute(n) Akt."
            GlobaleTerminListe = False
        End If
        GlobSett_SaveSettings()
    End Sub

    ''' <summary>
    ''' A checked box writes SlowMachine=False to Kalender.ini and clears IsSlowMachine. An
    ''' unchecked box writes True and sets it.
    ''' </summary>
    Private Sub cbx_SlowMachine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_SlowMachine.CheckedChanged
        If cbx_SlowMachine.Checked Then
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "SlowMachine", "False")
            IsSlowMachine = False
        Else
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "SlowMachine", "True")
            IsSlowMachine = True
        End If
    End Sub


    ''' <summary>
    ''' Copies the current sync values into the dialog. Only when the dialog returns OK are they
    ''' copied back and saved through SaveSyncSettings; Cancel leaves every sync field unchanged.
    ''' </summary>
    Private Sub btn_OutlookSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OutlookSync.Click
        Dim frm As New FormSyncSettings
        frm.SyncAktiv = SyncAktiv
        frm.SelectedRessource = SyncRessource
        frm.SelectedKalender = SyncKalender
        frm.ZeitZurueck = SyncZeitZ
        frm.ZeitVor = SyncZeitV
        frm.QMedPatSync = SyncQMedPat
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SyncAktiv = frm.SyncAktiv
            SyncKalender = frm.SelectedKalender
            SyncRessource = frm.SelectedRessource
            SyncZeitV = frm.ZeitVor
            SyncZeitZ = frm.ZeitZurueck
            SyncQMedPat = frm.QMedPatSync
            Mod_Synchronisation.SaveSyncSettings()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' After a Yes, calls DBSettings_Del with the pattern "SettingsDays%" and this workstation's
    ''' name, then closes the form so the deleted values are not shown anymore.
    ''' </summary>
    Private Sub btn_EinstellungenLöschen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_EinstellungenLöschen.Click
        If MessageBox.Show("Wollen Sie die Einstellungen auf die Standardwerte zurücksetzen?", "Standardeinstellugnen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            DBSettings_Del("SettingsDays%", ThisWorkstationName)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the list of all appointments modally.
    ''' </summary>
    Private Sub btn_AlleTermine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_AlleTermine.Click
        Dim frm As New Form_AlleTermine
        frm.ShowDialog()
    End Sub
End Class
