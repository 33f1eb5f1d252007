''' <summary>
''' Dialog for turning an appointment into a recurring series, or for editing the pattern of an
''' existing series. On load it fills its controls with defaults taken from aktuellerTag and from
''' the configured time interval, then overwrites them with the values of the appointment handed in
''' through setTermin. setTermin therefore has to run before the form is shown. Radio buttons switch
''' between four pattern panels that share one screen position, and between three kinds of series
''' end. OK checks the begin and end time and, when an end date is chosen, the date range before
''' closing with DialogResult.OK.
''' </summary>
Public Class FormSerientermin
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Appointment being edited or converted, set by setTermin and read only in initMitTermin; if
    ''' it is still Nothing at load, the first getDatumVon call throws.
    ''' </summary>
    Private myTermin As ClassTermin
    Private MyFormStyle As Class_FormStyle
    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it and reports Cancel to the caller.
    ''' </summary>
    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Time order is checked through combo indexes, which works because initZeiten fills both
    ''' combos with the same ascending list, so a higher index is always a later time.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'Testen, ob Ende nach Beginn liegt
        If cmb_beginn_zeit.SelectedIndex >= cmb_ende_zeit.SelectedIndex Then
            ' Exit Sub leaves DialogResult unset, so the dialog stays open for correction.
            MessageBox.Show(ModuleLokalisierung.i18n("the endtime is not after the starttime!"), ModuleLokalisierung.i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The end date is checked only in "ends on" mode; the count and no-end modes ignore
        ' dt_datumBis.
        If rb_endeTermin.Checked = True Then
            With dt_datumVon.Value
                ' Only the date parts are compared and equality is rejected, so a series ending on
                ' its start day fails even if the times differ.
                If .Date >= dt_datumBis.Value.Date Then
                    MessageBox.Show(ModuleLokalisierung.i18n("the enddate is not after the startdate!"), ModuleLokalisierung.i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End With
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Keeps the end at least one slot after the begin by moving it, clamped to the last entry.
    ''' Example with a 30 minute grid: begin index 20 (10:00) and end 18 (09:00) gives end 21
    ''' (10:30). If begin is the last entry, end equals begin and btn_ok still rejects it.
    ''' </summary>
    Private Sub cmb_beginn_zeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_beginn_zeit.SelectedIndexChanged
        If cmb_beginn_zeit.SelectedIndex >= cmb_ende_zeit.SelectedIndex Then
            cmb_ende_zeit.SelectedIndex = Math.Min(cmb_ende_zeit.Items.Count - 1, cmb_beginn_zeit.SelectedIndex + 1)
        End If
    End Sub
    ''' <summary>
    ''' The four pattern handlers each show their own panel and hide the other three; initPanels
    ''' stacks the panels at one location, so only one is visible.
    ''' </summary>
    Private Sub rb_taeglich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_taeglich.CheckedChanged
        pnl_taeglich.Visible = True
        pnl_woechentlich.Visible = False
        pnl_monatlich.Visible = False
        pnl_jaehrlich.Visible = False
    End Sub
    Private Sub rb_woechentlich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_woechentlich.CheckedChanged
        pnl_taeglich.Visible = False
        pnl_woechentlich.Visible = True
        pnl_monatlich.Visible = False
        pnl_jaehrlich.Visible = False
    End Sub
    Private Sub rb_monatlich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_monatlich.CheckedChanged
        pnl_taeglich.Visible = False
        pnl_woechentlich.Visible = False
        pnl_monatlich.Visible = True
        pnl_jaehrlich.Visible = False
    End Sub
    Private Sub rb_jaehrlich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_jaehrlich.CheckedChanged
        pnl_taeglich.Visible = False
        pnl_woechentlich.Visible = False
        pnl_monatlich.Visible = False
        pnl_jaehrlich.Visible = True
    End Sub
    ''' <summary>
    ''' Order matters here: the defaults from aktuellerTag and the time list must exist before
    ''' initMitTermin, which selects items in the combos and overwrites the defaults with the
    ''' appointment's values.
    ''' </summary>
    Private Sub FormSerientermin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyFormStyle = New Class_FormStyle(Me, "Terminserie")

        initPanels()
        initMonate()
        initWochentag()
        initNumerics()
        ' The setting is read as text and converted implicitly, because initZeiten takes an
        ' Integer and the index maths below uses CInt.
        Dim intervall As String = System.Configuration.ConfigurationSettings.AppSettings("Intervall_Termin")
        initZeiten("00:00", "23:59", intervall)
        ' The default indexes are derived from the configured interval, so that begin and end
        ' point to 08:00 and 09:00 (or the nearest earlier entry) for any interval.
        cmb_beginn_zeit.SelectedIndex = 480 \ CInt(intervall)
        ' Example with an interval of 15: index 32 is 08:00 and 540 \ 15 = 36 is 09:00; with 30
        ' they are 16 and 18.
        cmb_ende_zeit.SelectedIndex = 540 \ CInt(intervall)
        ' The labels are set after the data so that the translated texts are applied whatever
        ' pattern initMitTermin selects.
        setContext()
        initMitTermin()
    End Sub
    Private Sub initMonate()
        ' Month names go through i18n so the yearly month combo shows localized names; list
        ' position 0 to 11 stands for January to December.
        Dim monate() As String = {i18n("January"), i18n("February"), i18n("March"), i18n("April"), i18n("May"), i18n("June"), i18n("July"), i18n("August"), i18n("September"), i18n("October"), i18n("November"), i18n("December")}
        cmb_j_monat.Items.Clear()
        For i As Integer = 0 To monate.Length - 1
            cmb_j_monat.Items.Add(monate(i))
        Next
        ' Month is 1 to 12, so subtracting 1 gives the matching index.
        cmb_j_monat.SelectedIndex = aktuellerTag.Month - 1
    End Sub
    ''' <summary>
    ''' The weekly, monthly and yearly panels are moved onto the daily panel's position, and the
    ''' separator box is sized to the same height and top, so switching patterns does not shift the
    ''' layout.
    ''' </summary>
    Private Sub initPanels()
        pnl_woechentlich.Location = pnl_taeglich.Location
        pnl_monatlich.Location = pnl_taeglich.Location
        pnl_jaehrlich.Location = pnl_taeglich.Location

        gbx_trenner.Height = pnl_taeglich.Height
        gbx_trenner.Top = pnl_taeglich.Top
    End Sub
    Private Sub initMitTermin()
        ' Selection works by matching the "HH:mm" text that initZeiten uses, so the appointment's
        ' time has to lie on the configured grid to be found.
        cmb_beginn_zeit.SelectedItem = Format(myTermin.getDatumVon(), "HH:mm")
        cmb_ende_zeit.SelectedItem = Format(myTermin.getDatumBis, "HH:mm")
        dt_datumVon.Value = myTermin.getDatumVon.Date
        ' The end date defaults to today and is only replaced when the series actually ends on a
        ' date.
        dt_datumBis.Value = Today
        If myTermin.istSerie Then
            Dim mySTermin As ClassSerienTermin = myTermin
            ' For the yearly pattern, getTagDesMonats fills the day field and getSchrittweite is
            ' used as the month number 1 to 12, hence the -1 for the combo index.
            Select Case mySTermin.getMuster
                Case ClassSerienTermin.musterwerte.taeglich
                    rb_taeglich.Checked = True
                    ' A daily series either runs on workdays only or every n days; the step is
                    ' loaded only in the second case.
                    If mySTermin.getNurAnArbeitstage Then
                        rb_t_arbeitstag.Checked = True
                    Else
                        rb_t_alle.Checked = True
                        num_t_alle.Value = mySTermin.getSchrittweite
                    End If
                Case ClassSerienTermin.musterwerte.woechentlich
                    rb_woechentlich.Checked = True
                    num_w_alle.Value = mySTermin.getSchrittweite
                    With mySTermin
                        cbx_mo.Checked = .istMontag
                        cbx_di.Checked = .istDienstag
                        cbx_mi.Checked = .istMittwoch
                        cbx_do.Checked = .istDonnerstag
                        cbx_fr.Checked = .istFreitag
                        cbx_sa.Checked = .istSamstag
                        cbx_so.Checked = .istSonntag
                    End With
                Case ClassSerienTermin.musterwerte.monatlich
                    rb_monatlich.Checked = True
                    num_m_tag.Value = mySTermin.getTagDesMonats
                    num_m_monat.Value = mySTermin.getSchrittweite
                Case ClassSerienTermin.musterwerte.jaehrlich
                    rb_jaehrlich.Checked = True
                    num_j_alle.Value = mySTermin.getTagDesMonats
                    cmb_j_monat.SelectedIndex = mySTermin.getSchrittweite - 1
            End Select
            Select Case mySTermin.getEnde
                Case ClassSerienTermin.endewerte.kein
                    rb_keinEnde.Checked = True
                Case ClassSerienTermin.endewerte.anzahl
                    rb_endeAnzahl.Checked = True
                    num_endeAnzahl.Value = mySTermin.getAnzahl
                Case ClassSerienTermin.endewerte.datum
                    ' The date is set before the radio button, so the picker already holds the
                    ' series end when rb_endeTermin_CheckedChanged makes it visible.
                    dt_datumBis.Value = myTermin.getDatumBis.Date
                    rb_endeTermin.Checked = True
            End Select
        Else
            ' Nutzer will einen Termin in eine Serie umwandeln.
            rb_woechentlich.Checked = True
            rb_keinEnde.Checked = True
        End If
    End Sub
    Private Sub initNumerics()
        ' The monthly and yearly day fields start at the day of aktuellerTag.
        num_m_tag.Value = aktuellerTag.Day
        num_j_alle.Value = aktuellerTag.Day
    End Sub
    Private Sub initWochentag()
        ' Exactly one checkbox, the weekday of aktuellerTag, is ticked as the default weekly
        ' pattern.
        Select Case aktuellerTag.DayOfWeek
            Case DayOfWeek.Friday
                cbx_fr.Checked = True
            Case DayOfWeek.Monday
                cbx_mo.Checked = True
            Case DayOfWeek.Saturday
                cbx_sa.Checked = True
            Case DayOfWeek.Sunday
                cbx_so.Checked = True
            Case DayOfWeek.Thursday
                cbx_do.Checked = True
            Case DayOfWeek.Tuesday
                cbx_di.Checked = True
            Case DayOfWeek.Wednesday
                cbx_mi.Checked = True
        End Select
    End Sub
    Private Sub initZeiten(ByVal start As DateTime, ByVal ende As DateTime, ByVal intervall As Integer)
        Dim i As DateTime = start
        ' Entries run from start in steps of intervall minutes while they stay strictly before
        ' ende. Example with 30: 00:00 to 23:30, 48 entries; 23:59 itself is never added.
        While (DateDiff("n", i, ende) > 0)
            cmb_beginn_zeit.Items.Add(Format(i, "HH:mm"))
            cmb_ende_zeit.Items.Add(Format(i, "HH:mm"))
            i = DateAdd("n", intervall, i)
        End While
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked; acting only when Checked is True
    ''' lets the newly chosen end mode decide. The count field is enabled only for "ends after", and
    ''' the date picker is shown only for "ends on".
    ''' </summary>
    Private Sub rb_keinEnde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_keinEnde.CheckedChanged
        Dim sendedBy As RadioButton = sender
        If sendedBy.Checked Then
            num_endeAnzahl.Enabled = False
            dt_datumBis.Visible = False
        End If
    End Sub
    Private Sub rb_endeAnzahl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_endeAnzahl.CheckedChanged
        Dim sendedBy As RadioButton = sender
        If sendedBy.Checked Then
            num_endeAnzahl.Enabled = True
            dt_datumBis.Visible = False
        End If
    End Sub
    Private Sub rb_endeTermin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_endeTermin.CheckedChanged
        Dim sendedBy As RadioButton = sender
        If sendedBy.Checked Then
            num_endeAnzahl.Enabled = False
            dt_datumBis.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The day step is editable only for "every n days"; the workday option disables it.
    ''' </summary>
    Private Sub rb_t_alle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_t_alle.CheckedChanged
        Dim sendedBy As RadioButton = sender
        If sendedBy.Checked Then
            num_t_alle.Enabled = True
        End If
    End Sub
    Private Sub rb_t_arbeitstag_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_t_arbeitstag.CheckedChanged
        Dim sendedBy As RadioButton = sender
        If sendedBy.Checked Then
            num_t_alle.Enabled = False
        End If
    End Sub
    Public Sub setTermin(ByVal newValue As ClassTermin)
        myTermin = newValue
    End Sub
    ''' <summary>
    ''' The keys passed to i18n are English texts, and each control gets its caption through the
    ''' localization module.
    ''' </summary>
    Private Sub setContext()
        Text = i18n("Date Series")
        btn_ok.Text = i18n("OK")
        btn_abbrechen.Text = i18n("Cancel")
        gbx_termin.Text = i18n("Date")
        lbl_beginn_zeit.Text = i18n("Start:")
        lbl_ende_zeit.Text = i18n("End:")
        gbx_serienmuster.Text = i18n("Seriespattern")
        rb_taeglich.Text = i18n("Daily")
        rb_t_alle.Text = i18n("All")
        lbl_t_alle.Text = i18n("Day(s)")
        rb_t_arbeitstag.Text = i18n("Each Workday (Mo-Fr)")
        rb_woechentlich.Text = i18n("Weekly")
        lbl_w_1.Text = i18n("Each/All")
        lbl_w_2.Text = i18n("Week(s) on")
        cbx_mo.Text = i18n("Monday")
        cbx_di.Text = i18n("Tuesday")
        cbx_mi.Text = i18n("Wednesday")
        cbx_do.Text = i18n("Thursday")
        cbx_fr.Text = i18n("Friday")
        cbx_sa.Text = i18n("Saturday")
        cbx_so.Text = i18n("Sunday")
        rb_monatlich.Text = i18n("Monthly")
        lbl_m_1.Text = i18n("On")
        lbl_m_2.Text = i18n(". Day of each")
        lbl_m_3.Text = i18n(". Month")
        rb_jaehrlich.Text = i18n("Yearly")
        lbl_j_1.Text = i18n("Each")
        lbl_j_2.Text = i18n(".")
        gbx_seriendauer.Text = i18n("Seriesduration")
        lbl_beginn_datum.Text = i18n("Start:")
        rb_keinEnde.Text = i18n("No Enddate")
        rb_endeAnzahl.Text = i18n("Ends after:")
        lbl_endeAnzahl.Text = i18n("Dates")
        rb_endeTermin.Text = i18n("Ends on:")
    End Sub
    ''' <summary>
    ''' In "ends on" mode, moving the start past the end pulls the end up to the start. Example:
    ''' start moved to the 12th while the end is the 10th gives a difference of -2, so the end
    ''' becomes the 12th. btn_ok still rejects that until the end is moved later.
    ''' </summary>
    Private Sub dt_datumVon_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_datumVon.ValueChanged
        If rb_endeTermin.Checked Then
            If DateDiff(DateInterval.Day, dt_datumVon.Value.Date, dt_datumBis.Value.Date) < 0 Then
                dt_datumBis.Value = dt_datumVon.Value
            End If
        End If
    End Sub
End Class
