''' <summary>
''' Edits the free-date search settings kept in the "Suche" section of Kalender.ini. On load it
''' captions the controls, fills the combo boxes and then selects the stored values, falling back to
''' defaults for empty keys. OK writes each choice back to the INI and closes with DialogResult.OK,
''' while Cancel closes without writing anything. Filling must come before selecting, because
''' selection only matches items already in the lists.
''' </summary>
Public Class FormFreierTermin
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    Private terminliste As ArrayList
    Private neuerTermin As ClassTermin
    Private aktuellerIndex As Integer = 0
    Private aktuelleResID As Integer = -1
    Private aktuellesResIntervall As Integer = 0

    Private startDatum As Date = CDate("01.01.1900")
    Private endeDatum As Date = CDate("01.01.1900")

    Private startZeit As Date = CDate("00:00")
    Private endeZeit As Date = CDate("00:00")

    ''' <summary>
    ''' Minutes between entries of the start and end time lists; with the range 00:00 to 23:59 this
    ''' yields 288 entries, from 00:00 to 23:55.
    ''' </summary>
    Private Const ZEITINTERVALL As Integer = 5

    Private MyStyle As Class_FormStyle

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'Starttag
        If cmb_start.SelectedIndex = 0 Then
            ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Start", "auto")
        Else
            ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Start", CStr(cmb_start.SelectedItem))
        End If

        'Suchintervall (Monate)
        ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Suchintervall", CStr(cmb_dauer.SelectedItem))
        ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Startzeit", CStr(cmb_beginn.SelectedItem))
        ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Endezeit", CStr(cmb_ende.SelectedItem))

        'Länge
        If cmb_length.SelectedIndex = 0 Then
            ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Terminintervall", "auto")
        Else
            ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Terminintervall", CStr(cmb_length.SelectedItem))
        End If

        ' CStr of a Boolean writes "True" or "False", which Boolean.Parse in selectValues reads
        ' back.
        ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Kernzeit", CStr(cbx_kernzeit.Checked))
        ModuleINI.setSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Suche", "Meldung", CStr(cbx_meldung.Checked))

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' No setting is written, so the INI keeps its previous values.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FormFreierTermin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This is a shared property, so it turns off the cross-thread check for every control in
        ' the process, not only this form.
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Sucheinstellungen")
        setContext()
        ' The time lists must exist before selectValues runs selectTime on them.
        initZeiten(CDate("00:00"), CDate("23:59"), ZEITINTERVALL)
        initLengthCmb()
        initStart()
        initDauer()
        selectValues()
    End Sub

    ''' <summary>
    ''' Entry order matters: btn_ok_Click and selectValues treat index 0 as the localized entry.
    ''' </summary>
    Private Sub initLengthCmb()
        cmb_length.Items.Add(i18n("Ressource"))
        cmb_length.Items.Add("10")
        cmb_length.Items.Add("15")
        cmb_length.Items.Add("30")
        cmb_length.Items.Add("45")
    End Sub

    ''' <summary>
    ''' Index 0 is the localized entry saved as "auto"; the numbers are saved as their text.
    ''' </summary>
    Private Sub initStart()
        cmb_start.Items.Add(i18n("Today"))
        cmb_start.Items.Add("1")
        cmb_start.Items.Add("3")
        cmb_start.Items.Add("6")
    End Sub

    Private Sub initDauer()
        cmb_dauer.Items.Add("1")
        cmb_dauer.Items.Add("3")
        cmb_dauer.Items.Add("6")
    End Sub

    Private Sub initZeiten(ByVal start As Date, ByVal ende As Date, ByVal intervall As Integer)
        Dim neueZeit As Date

        neueZeit = start

        ' Adding stops once a step reaches or passes ende. From 23:55 the difference to 23:59 is 4
        ' minutes, so 23:55 is added; the next step lands on the following day, the difference
        ' turns negative, and the loop ends.
        Do While DateDiff("n", neueZeit, ende) > 0
            cmb_beginn.Items.Add(Format(neueZeit, "HH:mm"))
            cmb_ende.Items.Add(Format(neueZeit, "HH:mm"))
            neueZeit = DateAdd("n", intervall, neueZeit)
        Loop
    End Sub

    ''' <summary>
    ''' Selects the last entry not later than newTime, so a time between two steps snaps down: 08:07
    ''' selects "08:05", since "08:10" is the first greater entry. Zero-padded "HH:mm" makes string
    ''' order equal time order. A time of 23:55 or later finds no greater entry and selects the
    ''' last entry.
    ''' </summary>
    Private Sub selectTime(ByVal cmb As Qios.DevSuite.Components.QComboBox, ByVal newTime As Date)
        Dim index As Integer
        Dim selectedTime As String

        selectedTime = Format(newTime, "HH:mm")

        cmb.SelectedIndex = cmb.Items.Count - 1
        For index = 0 To cmb.Items.Count - 1
            If cmb.Items(index) > selectedTime Then
                cmb.SelectedIndex = index - 1
                Exit For
            End If

        Next
    End Sub

    Private Sub selectValues()
        Dim temp As String

        ' An empty or non-numeric value such as "auto" selects the localized first entry; a
        ' numeric value selects the matching item.
        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Start")
        If temp = "" Then
            cmb_start.SelectedIndex = 0
        Else
            If IsNumeric(temp) Then
                cmb_start.SelectedItem = temp
            Else
                cmb_start.SelectedIndex = 0
            End If
        End If

        ' There is no numeric check here; an empty key selects "1", the first entry.
        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Suchintervall")
        If temp = "" Then
            cmb_dauer.SelectedIndex = 0
        Else
            cmb_dauer.SelectedItem = temp
        End If

        ' Defaults are 08:00 for the start and 16:00 for the end. A stored time off the 5-minute
        ' grid snaps down through selectTime, so 08:07 selects "08:05".
        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Startzeit")
        If temp = "" Then
            selectTime(cmb_beginn, CDate("08:00"))
        Else
            selectTime(cmb_beginn, CDate(temp))
        End If

        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Endezeit")
        If temp = "" Then
            selectTime(cmb_ende, CDate("16:00"))
        Else
            selectTime(cmb_ende, CDate(temp))
        End If

        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Terminintervall")
        If temp = "" Then
            cmb_length.SelectedIndex = 0
        Else
            If IsNumeric(temp) Then
                cmb_length.SelectedItem = temp
            Else
                cmb_length.SelectedIndex = 0
            End If
        End If

        ' Both check boxes default to checked when their key is empty. Otherwise Boolean.Parse
        ' reads the "True" or "False" text that btn_ok_Click writes.
        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Kernzeit")

        If temp = "" Then
            cbx_kernzeit.Checked = True
        Else
            cbx_kernzeit.Checked = Boolean.Parse(temp)
        End If

        temp = getSetting(getAppPath() + "Kalender.ini", "Suche", "Meldung")
        If temp = "" Then
            cbx_meldung.Checked = True
        Else
            cbx_meldung.Checked = Boolean.Parse(temp)
        End If
    End Sub

    ''' <summary>
    ''' Both month labels get the same localized text.
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Settings Free Date Search")

        btn_ok.Text = i18n("OK")
        btn_cancel.Text = i18n("Cancel")

        lbl_von.Text = i18n("Start Search")
        lbl_zeit.Text = i18n("Time from/till:")
        lbl_dauer.Text = i18n("Period")
        cbx_kernzeit.Text = i18n("consider coretimes?")
        cbx_meldung.Text = i18n("show message if no free date can be found?")
        lbl_length.Text = i18n("Date Length")

        lbl_monat1.Text = i18n("Month(s)")
        lbl_monat2.Text = i18n("Month(s)")
    End Sub
End Class
