' Edits one appointment in a dialog. Load reads the ClassTermin given through setTermin into date
' pickers, time combos, a resource list, colour, reminder and patient fields, and OK writes the
' edited values back and saves through DBSetTermin. The time combos hold slots at the configured
' interval, and several handlers turn minute durations into slot steps to move the end selection.
' Date or time changes start a background thread that marks each listed resource by overlap; OK,
' Cancel and each new check stop a running thread first. Further flows turn the appointment into a
' series, add a second appointment after this one, and link an online-booked appointment to a
' patient found over DDE.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Threading
Imports System.Configuration.ConfigurationManager

Public Class FormTermin
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm
    ''' <summary>
    ''' The appointment being edited. btn_serie_Click may replace it with a ClassSerienTermin, and
    ''' the combined-appointment save reuses it, so getTermin returns whatever object it holds at
    ''' close.
    ''' </summary>
    Private myTermin As ClassTermin
    ''' <summary>
    ''' Resource looked up from the appointment's first resource entry at load; despite the name it
    ''' may be primary, and its isPrimary decides which resource list the form builds.
    ''' </summary>
    Private mySecondaryRes As ClassRessource
    Public myPatient As ClassPPPatient
    ''' <summary>
    ''' True when that resource is not primary; then OK stores the resource itself as the only
    ''' resource and the checked list entries as its primary resources.
    ''' </summary>
    Private isSecondary As Boolean = False
    ''' <summary>
    ''' Set only by a fresh patient fetch; deleteGDTFile does nothing unless it is true.
    ''' </summary>
    Private hasPatClicked As Boolean = False
    ''' <summary>
    ''' Minutes between neighbouring time-combo entries, read in Load; every conversion from minutes
    ''' to combo steps divides by it, so it is zero until Load runs.
    ''' </summary>
    Private terminIntervall As Integer = 0

    ''' <summary>
    ''' True for an appointment with ID 0; together with istSerie it decides whether the series
    ''' button shows.
    ''' </summary>
    Private istNeu As Boolean = True
    ''' <summary>
    ''' Set by the caller before showing; for a new appointment it makes setIndexEnde take the
    ''' appointment's own end instead of start plus the resource interval.
    ''' </summary>
    Public isPasted As Boolean = False
    ''' <summary>
    ''' Lets only the first input-list pick on a new appointment measure its duration from the start
    ''' slot; later picks extend from the current end.
    ''' </summary>
    Private istErsteTätigkeit As Boolean = True
    Private bCheckRessourcen As Boolean
    ''' <summary>
    ''' When true, the first Activated event presses OK, so a caller can save without user input; it
    ''' is reset before the click so it fires once.
    ''' </summary>
    Public CloseFormFast As Boolean = False


    ''' <summary>
    ''' Builds the designer controls only; appointment data arrives later through setTermin and is
    ''' read in FormTermin_Load.
    ''' </summary>
    Public Sub New(ByVal CheckRessourcen As Boolean)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub
    Private Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Long, ByVal nIndex As Long) As Long
    Private Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Long, ByVal nIndex As Long, ByVal dwNewLong As Long) As Long
    ''' <summary>
    ''' Index of the window-class style word and the class style bit that asks for a drop shadow.
    ''' </summary>
    Const GCL_STYLE As Integer = (-26)
    Const CS_DROPSHADOW As Integer = &H20000
    Private MyFormStyle As Class_FormStyle
    Private Worker As Thread

    ''' <summary>
    ''' ORs the shadow bit into the existing class style, keeping the other bits; since it changes
    ''' the window class, it affects every window of that class.
    ''' </summary>
    Public Sub SetWindowShadow(ByVal hWnd As Long)
        SetClassLong(hWnd, GCL_STYLE, GetClassLong(hWnd, GCL_STYLE) Or CS_DROPSHADOW)
    End Sub
    ''' <summary>
    ''' Set after a patient search has been sent over DDE; the next Activated event then asks which
    ''' patient to assign and clears it again.
    ''' </summary>
    Dim WebTerminZuordnungAktiv As Boolean = False
    ''' <summary>
    ''' Search text built from the appointment text in FormTermin_Shown and reused when the search
    ''' is repeated from FormTermin_Activated.
    ''' </summary>
    Dim suche As String = ""
    ''' <summary>
    ''' Moves the end combo to start index plus newValue/terminIntervall steps, capped at the last
    ''' entry. The Double sum is rounded to an Integer index: interval 10, button 45, start index 8
    ''' gives 12.5, rounded to even 12, so the end is 40 minutes after the start. Interval 5, button
    ''' 12 gives 2.4 steps, so 10 minutes.
    ''' </summary>
    Private Sub addDauer(ByVal newValue As Integer)
        Dim addValue As Double = newValue / terminIntervall
        cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_beginn.SelectedIndex + addValue)
    End Sub

    ''' <summary>
    ''' Each duration button passes its minutes to addDauer; the end is measured from the start
    ''' slot, so repeated clicks replace rather than add up.
    ''' </summary>
    Private Sub btn_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6.Click
        addDauer(6)
    End Sub

    Private Sub btn_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_10.Click
        addDauer(10)
    End Sub

    Private Sub btn_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_12.Click
        addDauer(12)
    End Sub

    Private Sub btn_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_15.Click
        addDauer(15)

    End Sub

    Private Sub btn_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_30.Click
        addDauer(30)
    End Sub

    Private Sub btn_45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_45.Click
        addDauer(45)
    End Sub

    Private Sub btn_60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_60.Click
        addDauer(60)
    End Sub


    ''' <summary>
    ''' Stops a check thread that may still run, then closes with Cancel. StartCheck may already
    ''' have written text and dates into myTermin, so the object can differ from what was passed in.
    ''' </summary>
    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        If bCheckRessourcenVerfuegbarkeit Then
            If Worker IsNot Nothing AndAlso Worker.IsAlive = True Then
                Worker.Abort()
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The chosen colour is kept only as lbl_farbe's BackColor; btn_ok_Click reads it from there,
    ''' and a colour equal to the form's own BackColor means no colour.
    ''' </summary>
    Private Sub btn_farbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_farbe.Click
        If Me.ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            lbl_farbe.BackColor = ColorDialog1.Color
            lbl_farbe.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Runs only when both module flags are set. Each call stops an earlier thread that is still
    ''' running and starts a new one.
    ''' </summary>
    Private Sub CheckRessourcenVerfuegbarkeit()
        If Not GlobaleTerminListe Then Exit Sub
        If bCheckRessourcenVerfuegbarkeit Then
            If Worker IsNot Nothing AndAlso Worker.IsAlive = True Then
                Worker.Abort()
            End If
            Worker = New Thread(AddressOf StartCheck)
            ' A background thread lets the application exit without waiting for a check in
            ' progress.
            Worker.IsBackground = True
            Worker.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and sets the list items directly; this depends on the cross-thread
    ''' check being switched off in Load. Every item first gets image 1, then 0 where the edited
    ''' times overlap another appointment of that resource and 2 where they don't. Any exception is
    ''' swallowed, which leaves the remaining items on image 1.
    ''' </summary>
    Private Sub StartCheck()
        For Each elem As ListViewItem In lv_ressourcen.Items
            elem.ImageIndex = 1
        Next
        Dim tsa As String = Trim(txt_text.Text)
        Try
            ' The day comes from the date picker and the time of day from the selected combo
            ' entry; both are joined into one text and parsed into a DateTime.
            Dim terminmin As DateTime = DateTime.Parse(dt_datumVon.Value & " " & cmb_beginn.Items(cmb_beginn.SelectedIndex))
            Dim terminmax As DateTime = DateTime.Parse(dt_datumBis.Value & " " & cmb_ende.Items(cmb_ende.SelectedIndex))

            ' Equal start and end also count as invalid, since only a result below zero passes;
            ' the message is shown from the worker thread.
            If DateTime.Compare(terminmin, terminmax) >= 0 Then
                MessageBox.Show(i18n("the end is not after the start!"), i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The edited values are written into myTermin before the loop because
            ' isAppointmentOverlapping compares this appointment object, not the controls.
            myTermin.setText(tsa)
            myTermin.setDatumVon(terminmin)
            myTermin.setDatumBis(terminmax)

            For Each elem As ListViewItem In lv_ressourcen.Items
                Dim aktRes As ClassRessource = elem.Tag
                If isAppointmentOverlapping(myTermin, aktRes.getID) Then
                    elem.ImageIndex = 0
                Else
                    elem.ImageIndex = 2
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If bCheckRessourcenVerfuegbarkeit Then
            If Worker IsNot Nothing AndAlso Worker.IsAlive = True Then
                Worker.Abort()
            End If
        End If
        ' Trimming makes text made only of spaces count as missing.
        Dim tsa As String = Trim(txt_text.Text)
        Dim aktRes As ClassRessource
        If tsa = "" Then
            MessageBox.Show(i18n("missing text!"), i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If lv_ressourcen.CheckedItems.Count = 0 Then
            MessageBox.Show(i18n("no ressource selected!"), i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A non-primary resource needs at least getAnzahlPrimary of its primary resources checked:
        ' if it needs 2 and only 1 is checked, the save stops here.
        If isSecondary And lv_ressourcen.CheckedItems.Count < mySecondaryRes.getAnzahlPrimary Then
            MessageBox.Show(i18n("select at least %0 ressources!", mySecondaryRes.getAnzahlPrimary), i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The label is required because it becomes the first line of the second appointment's text
        ' below.
        If isKombiTermin And txt_KombiTerminText.Text = "" Then
            MessageBox.Show("Für Kombinationstermine muss eine Bezeichnung eingegeben werden.")
            Exit Sub
        End If

        ' Start and end are built again here from the controls, independent of what the check
        ' thread wrote.
        Dim terminmin As DateTime = DateTime.Parse(dt_datumVon.Value & " " & cmb_beginn.Items(cmb_beginn.SelectedIndex))
        Dim terminmax As DateTime = DateTime.Parse(dt_datumBis.Value & " " & cmb_ende.Items(cmb_ende.SelectedIndex))

        If DateTime.Compare(terminmin, terminmax) >= 0 Then
            MessageBox.Show(i18n("the end is not after the start!"), i18n("Input Date"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        myTermin.setText(tsa)

        myTermin.setDatumVon(terminmin)
        myTermin.setDatumBis(terminmax)

        ' A colour equal to the form's BackColor is saved as -1, which Load and the input list
        ' both read as "no colour".
        If lbl_farbe.BackColor.Equals(Me.BackColor) Then
            myTermin.setFarbe(-1)
        Else
            myTermin.setFarbe(lbl_farbe.BackColor.ToArgb)
        End If


        myTermin.setDone(cbx_erledigt.Checked)
        ' Only the checked state writes reminder values; with the box unchecked the stored
        ' reminder fields are left as they were.
        If cbx_erinnern.Checked Then
            myTermin.setReminder(True)
            myTermin.setErinnernZeit(cmb_erinnern.SelectedItem)
        End If
        ' Resources are rebuilt from the check marks on every save, so unchecked entries drop out.
        myTermin.clearRessourcen()
        myTermin.clearPrimaryRessourcen()
        Dim i As Integer

        ' Non-primary resource: it stays the only resource and the checked entries become primary
        ' resources. Primary resource: every checked entry becomes a resource, and aktRes, left on
        ' the last checked entry by the loop, becomes the single primary resource. Checked A and B
        ' give resources A, B and primary B.
        If isSecondary Then
            myTermin.addRessource(mySecondaryRes.getID)
            myTermin.clearPrimaryRessourcen()
            For i = 0 To lv_ressourcen.CheckedItems.Count - 1
                aktRes = CType(lv_ressourcen.CheckedItems.Item(i).Tag, ClassRessource)
                myTermin.addPrimaryRessource(aktRes.getID)
            Next
        Else
            For i = 0 To lv_ressourcen.CheckedItems.Count - 1
                aktRes = CType(lv_ressourcen.CheckedItems.Item(i).Tag, ClassRessource)
                myTermin.addRessource(aktRes.getID)
            Next

            myTermin.clearPrimaryRessourcen()
            myTermin.addPrimaryRessource(aktRes.getID)
        End If

        ' With an hourly limit configured, each checked resource is tested. startZeigen records
        ' whether any has reached the limit; after the first hit, later resources are still passed
        ' in but their results are ignored. Any hit cancels the save. An exception ends the loop
        ' with the result found so far.
        If ModuleGlobal.MySettings.Ressourcen_MaxTermineInStunde <> "" Then

            Dim startZeigen As Boolean = False

            Try
                For Each elem As ListViewItem In lv_ressourcen.CheckedItems
                    aktRes = elem.Tag
                    If startZeigen Then
                        ModuleGlobal.MaxTermineInStundeErreicht(aktRes, myTermin.getDatumVon, myTermin)
                    Else
                        startZeigen = ModuleGlobal.MaxTermineInStundeErreicht(aktRes, myTermin.getDatumVon, myTermin)
                    End If
                Next
            Catch ex As Exception
            End Try
            If startZeigen Then Exit Sub
        End If


        ' Series appointments skip the overlap question. Each overlapping resource asks once: No
        ' cancels the save, Yes moves on, so several questions can appear in a row.
        If mitKonfliktMeldung And Not myTermin.istSerie Then
            For Each elem As ListViewItem In lv_ressourcen.CheckedItems
                aktRes = CType(elem.Tag, ClassRessource)
                If isAppointmentOverlapping(myTermin, aktRes.getID) Then
                    Dim fraTxt As String = i18n("this date is in conflict with another date!")
                    fraTxt = fraTxt & vbNewLine & i18n("Do you want to create this date?")
                    If (MessageBox.Show(fraTxt, i18n("Input Date"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' Only the start slot on the start date is tested for each checked resource; a DarkGray
        ' background colour there is what this check treats as outside the defined times.
        If mitCoreMeldung Then
            For Each elem As ListViewItem In lv_ressourcen.CheckedItems
                aktRes = CType(elem.Tag, ClassRessource)
                If GetHintergrundFarbe(dt_datumVon.Value, cmb_beginn.Items(cmb_beginn.SelectedIndex), aktRes.getID) = Color.DarkGray.ToArgb Then
                    If (MessageBox.Show("Der Termin ist außerhalb der definierten Zeiten. Wollen Sie den Termin anlegen?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No) Then
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' For an existing appointment with a patient number and the DDE-backed source, the
        ' card-file line tied to this appointment ID is removed before saving, but only when
        ' UpdateQMed is set. A failed removal is reported and the save goes on.
        If myTermin.getID <> 0 And myTermin.Pat_NR_AIS <> -1 Then
            Dim sQuelle As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
            Select Case sQuelle
                Case "Q-Med"
                    If UpdateQMed Then
                        If Not Module_DDE.QMed_DelKarteikartenzeile(myTermin.Pat_NR_AIS, myTermin.getID) Then
                            MessageBox.Show("Der Karteieintrag konnte nicht gelöscht werden")
                        End If
                    End If
            End Select

        End If

        myTermin.PrivatPatient = cbx_PrivatPatient.Checked

        ' If DBSetTermin fails, nothing more happens and the dialog stays open.
        If DBSetTermin(myTermin, False) Then

            ' With write-back checked, the appointment goes to the card file with the patient
            ' already loaded. Otherwise, for the DDE-backed source and a patient number other than
            ' -1, the current patient is fetched over DDE first and then written.
            If cbx_tm_kartei.Checked Then
                writeDateData(myTermin, myPatient)
            Else
                Dim sQuelle As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
                Select Case sQuelle
                    Case "Q-Med"
                        Dim iTermin As Int32 = Convert.ToInt64(myTermin.Pat_NR_AIS)
                        If iTermin <> -1 Then
                            myPatient = Module_DDE.GetQMedPatient
                            writeDateData(myTermin, myPatient)
                        End If
                End Select
            End If
            ' The same object is reused for the second appointment: ID 0 makes DBSetTermin store a
            ' new record. The start comes from dtPick_StartDatum, the length is num_Len minutes,
            ' and the label goes before the text. First appointment ending at 10:00 with Std 1,
            ' Min 30 and Len 20 gives 11:30 to 11:50.
            If isKombiTermin = True Then
                myTermin.setID(0)
                myTermin.setDatumVon(dtPick_StartDatum.Value)
                myTermin.setDatumBis(dtPick_StartDatum.Value.AddMinutes(num_Len.Value))
                myTermin.setText(txt_KombiTerminText.Text & vbCrLf & myTermin.getText)

                If DBSetTermin(myTermin, False) Then
                    If cbx_tm_kartei.Checked Then
                        writeDateData(myTermin, myPatient)
                    Else
                        Dim sQuelle As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
                        Select Case sQuelle
                            Case "Q-Med"
                                Dim iTermin As Int32 = Convert.ToInt64(myTermin.Pat_NR_AIS)
                                If iTermin <> -1 Then
                                    writeDateData(myTermin, myPatient)
                                End If
                        End Select
                    End If
                End If
                ' Stores the offsets and label only after the combined save ran, so the next
                ' dialog opens with them.
                SetKombiSettings()
            End If

            ' Deletes the input file only after a successful save, and only when deleteGDTFile's
            ' own conditions hold.
            deleteGDTFile()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Fetches fresh patient data, then locks both patient buttons so only one patient is assigned
    ''' per dialog. It also clears the shared list of that patient's current appointments.
    ''' </summary>
    Public Sub btn_patient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_patient.Click
        btn_patienten_action(True)

        hasPatClicked = True
        btn_pat2.Enabled = False
        btn_patient.Enabled = False
        alleAktuellenTermineEinesPatienten.Clear()
    End Sub

    Private Sub btn_pat2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pat2.Click
        ' Reuses the patient data already read instead of reading the source again.
        btn_patienten_action(False)
    End Sub

    ''' <summary>
    ''' Nothing changes when the source returns no patient or an empty one. The VorNachname display
    ''' flag defaults to False, and the Geburtsdatum and Patientennummer flags default to True. A
    ''' non-empty value must parse as a Boolean.
    ''' </summary>
    Private Sub btn_patienten_action(ByVal patNeuLesen As Boolean)

        Cursor.Current = Cursors.WaitCursor
        myPatient = getPatientdata(patNeuLesen)
        Cursor.Current = Cursors.Default

        If myPatient Is Nothing Then Exit Sub
        If myPatient.istLeer Then Exit Sub

        Dim verschoben As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "VorNachname")
        Dim showvorname As Boolean
        If verschoben = "" Then
            showvorname = False
        Else
            showvorname = Boolean.Parse(verschoben)
        End If
        verschoben = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Geburtsdatum")
        Dim showgeburtsdatum As Boolean
        If verschoben = "" Then
            showgeburtsdatum = True
        Else
            showgeburtsdatum = Boolean.Parse(verschoben)
        End If
        verschoben = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Patientennummer")
        Dim shownummer As Boolean
        If verschoben = "" Then
            shownummer = True
        Else
            shownummer = Boolean.Parse(verschoben)
        End If

        Dim showQMedInfo As Boolean = False
        Dim sQuelle As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
        If sQuelle = "Q-Med" Then
            showQMedInfo = True
        End If

        verschoben = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")

        ' The DDE-backed source fills the patient box and copies name and patient number into
        ' myTermin. Every other source replaces the appointment text with getTermintext, which
        ' discards anything typed before.
        Select Case verschoben
            Case "Q-Med"
                With myPatient
                    txt_Patient.Text = .getNachname & " " & .getVorname & " - " & .getGeburtsdatum & " Tel: " & .getTel
                    myTermin.PatName_text = txt_Patient.Text
                    myTermin.Pat_NR_AIS = myPatient.getPatientennummer
                    lbl_Pat_ID.Text = myPatient.getPatientennummer
                    lbl_Pat_ID.Visible = True
                    lbl_PatID_text.Visible = True
                End With
            Case Else
                txt_text.Text = myPatient.getTermintext(showvorname, showgeburtsdatum, shownummer, showQMedInfo)
        End Select

        ' For the file and DDE sources, the write-back box shows and starts checked only after a
        ' fresh read, so reusing an older patient does not write back by default; "Request" always
        ' offers it and other sources hide it.
        Select Case verschoben
            Case "GDT"
                cbx_tm_kartei.Visible = patNeuLesen
                cbx_tm_kartei.Checked = patNeuLesen
            Case "TurboMed"
                cbx_tm_kartei.Visible = patNeuLesen
                cbx_tm_kartei.Checked = patNeuLesen
            Case "Q-Med"
                cbx_tm_kartei.Visible = patNeuLesen
                cbx_tm_kartei.Checked = patNeuLesen
            Case "Request"
                cbx_tm_kartei.Visible = True
                cbx_tm_kartei.Checked = True
            Case Else
                cbx_tm_kartei.Visible = False
                cbx_tm_kartei.Checked = False

        End Select

    End Sub

    ''' <summary>
    ''' The current start and end are stored first so the series dialog opens with them. On OK, an
    ''' existing series is updated in place. Otherwise a new ClassSerienTermin gets only the patient
    ''' fields here; text, dates, colour and resources reach it later in btn_ok_Click, because
    ''' myTermin points to it from then on. Cancel leaves myTermin untouched.
    ''' </summary>
    Private Sub btn_serie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Serie.Click
        Dim SerienDaten As New FormSerientermin

        Dim terminmin As DateTime = DateTime.Parse(dt_datumVon.Value & " " & cmb_beginn.Items(cmb_beginn.SelectedIndex))
        Dim terminmax As DateTime = DateTime.Parse(dt_datumBis.Value & " " & cmb_ende.Items(cmb_ende.SelectedIndex))

        myTermin.setDatumVon(terminmin)
        myTermin.setDatumBis(terminmax)

        SerienDaten.setTermin(myTermin)

        If SerienDaten.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim aktSerie As ClassSerienTermin
            If myTermin.istSerie Then
                aktSerie = CType(myTermin, ClassSerienTermin)
            Else
                aktSerie = New ClassSerienTermin
                aktSerie.Pat_NR_AIS = myTermin.Pat_NR_AIS
                aktSerie.PatName_text = myTermin.PatName_text
                aktSerie.PatWebID = myTermin.PatWebID
            End If

            ' Single-appointment details are locked once a series pattern applies.
            pnl_Einzeldaten.Enabled = False

            With SerienDaten
                dt_datumVon.Value = .dt_datumVon.Value
                dt_datumBis.Value = .dt_datumBis.Value
                cmb_beginn.SelectedIndex = .cmb_beginn_zeit.SelectedIndex
                cmb_ende.SelectedIndex = .cmb_ende_zeit.SelectedIndex

                ' Daily either uses working days only or a step of num_t_alle days; weekly clears
                ' all weekday flags before setting the checked ones, so days unchecked in the
                ' dialog drop out.
                If .rb_taeglich.Checked Then
                    aktSerie.setMuster(ClassSerienTermin.musterwerte.taeglich)
                    If .rb_t_arbeitstag.Checked Then
                        aktSerie.setNurAnArbeitstage(True)

                    Else
                        aktSerie.setSchrittweite(.num_t_alle.Value)
                        aktSerie.setNurAnArbeitstage(False)
                    End If

                ElseIf .rb_woechentlich.Checked Then

                    aktSerie.setMuster(ClassSerienTermin.musterwerte.woechentlich)
                    aktSerie.setSchrittweite(.num_w_alle.Value)
                    aktSerie.loescheWochentage()
                    If .cbx_mo.Checked Then aktSerie.setzeMontag()
                    If .cbx_di.Checked Then aktSerie.setzeDienstag()
                    If .cbx_mi.Checked Then aktSerie.setzeMittwoch()
                    If .cbx_do.Checked Then aktSerie.setzeDonnerstag()
                    If .cbx_fr.Checked Then aktSerie.setzeFreitag()
                    If .cbx_sa.Checked Then aktSerie.setzeSamstag()
                    If .cbx_so.Checked Then aktSerie.setzeSonntag()

                ElseIf .rb_monatlich.Checked Then
                    aktSerie.setMuster(ClassSerienTermin.musterwerte.monatlich)
                    aktSerie.setSchrittweite(.num_m_monat.Value)
                    aktSerie.setTagDesMonats(.num_m_tag.Value)

                ' For yearly series the step field carries the month number, taken as the combo
                ' index plus 1, and num_j_alle gives the day of the month.
                ElseIf .rb_jaehrlich.Checked Then
                    aktSerie.setMuster(ClassSerienTermin.musterwerte.jaehrlich)
                    aktSerie.setSchrittweite(.cmb_j_monat.SelectedIndex + 1)
                    aktSerie.setTagDesMonats(.num_j_alle.Value)

                End If

                ' The count is reset first and set again only for the end-by-count choice.
                aktSerie.setAnzahl(0)

                If .rb_keinEnde.Checked Then
                    aktSerie.setEnde(ClassSerienTermin.endewerte.kein)
                    dt_datumBis.Value = "31.12.9998"
                    dt_datumBis.Visible = False
                ElseIf .rb_endeAnzahl.Checked Then
                    aktSerie.setEnde(ClassSerienTermin.endewerte.anzahl)
                    dt_datumBis.Value = "31.12.9998"
                    aktSerie.setAnzahl(.num_endeAnzahl.Value)
                    dt_datumBis.Visible = False
                ' Only an end by date keeps the end date picker visible; the other two end choices
                ' hide it.
                ElseIf .rb_endeTermin.Checked Then
                    aktSerie.setEnde(ClassSerienTermin.endewerte.datum)
                    dt_datumBis.Visible = True
                End If
            End With

            myTermin = aktSerie
        End If


    End Sub
    Private Sub cbx_erinnern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_erinnern.CheckedChanged
        ' The reminder-time combo is enabled only while the reminder box is checked.
        cmb_erinnern.Enabled = CType(sender, CheckBox).Checked
    End Sub
    ''' <summary>
    ''' The availability check starts before the end is adjusted, but moving the end raises
    ''' cmb_ende's own handler, which starts another check. The end is kept at least one slot after
    ''' the start: start index 20 with end 18 becomes end 21. At the last slot the cap leaves end
    ''' equal to start, which OK then rejects.
    ''' </summary>
    Private Sub cmb_beginn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_beginn.SelectedIndexChanged
        CheckRessourcenVerfuegbarkeit()
        If cmb_beginn.SelectedIndex >= cmb_ende.SelectedIndex Then

            cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_beginn.SelectedIndex + 1)
            cmb_ende.Text = cmb_ende.SelectedItem
        End If


    End Sub
    Private Sub cmb_eintrag_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmb_eintrag.DrawItem
        ' An index of -1 means there is no item to paint, so nothing is drawn.
        If e.Index <> -1 Then
            e.DrawBackground()
            drawEingabelisteItem(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Each pick appends the entry text plus a line break, so picks add up. Dauer must be numeric
    ''' text; Fix drops partial slots, so Dauer 25 with a 10-minute interval moves the end by 2
    ''' slots, or 20 minutes.
    ''' </summary>
    Private Sub cmb_eintrag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_eintrag.SelectedIndexChanged
        Dim klasseselect As ClassEingabelisteItem = cmb_eintrag.SelectedItem
        txt_text.Text += klasseselect.Text & vbCrLf
        If (myTermin.getID = 0) And (istErsteTätigkeit) Then 'bei neuen Terminen erstes Element nimmt immer Startzeit als Basis
            istErsteTätigkeit = False
            cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_beginn.SelectedIndex + Fix(Integer.Parse(klasseselect.Dauer) / terminIntervall))
        Else
            cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_ende.SelectedIndex + Fix(Integer.Parse(klasseselect.Dauer) / terminIntervall))
        End If


        ' Only primary resources take the entry's colour, matching Load where the colour button is
        ' hidden for non-primary ones; -1 means no colour.
        If Not isSecondary Then
            If klasseselect.Farbe <> -1 Then
                lbl_farbe.BackColor = Color.FromArgb(klasseselect.Farbe)
                lbl_farbe.Visible = True
            End If

        End If
    End Sub
    Private Sub dt_datumVon_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dt_datumVon.ValueChanged
        CheckRessourcenVerfuegbarkeit()
        ' An end date earlier than the new start date is pulled up to the start date; equal dates
        ' are allowed.
        If DateAndTime.DateDiff(DateInterval.Day, dt_datumVon.Value.Date, dt_datumBis.Value.Date) < 0 Then dt_datumBis.Value = dt_datumVon.Value
    End Sub
    ''' <summary>
    ''' Reads the second-appointment offsets, length and label from Kombi.ini in the program folder.
    ''' Val returns 0 for empty or non-numeric text, and any exception, such as a value outside a
    ''' NumericUpDown's range, falls back to 0 or empty. Setting num_Std and num_Min already
    ''' recalculates through their handlers; the final call covers the case where no value changed.
    ''' </summary>
    Private Sub GetKombiSettings()
        Dim KombiIni As String = System.Windows.Forms.Application.StartupPath & "\Kombi.ini"
        Dim sTmp As String

        Try
            sTmp = ModINI.IniReadString("Main", "Std", KombiIni)
            num_Std.Value = Val(sTmp)
        Catch ex As Exception
            num_Std.Value = 0
        End Try

        Try
            sTmp = ModINI.IniReadString("Main", "Min", KombiIni)
            num_Min.Value = Val(sTmp)
        Catch ex As Exception
            num_Min.Value = 0
        End Try

        Try
            sTmp = ModINI.IniReadString("Main", "Len", KombiIni)
            num_Len.Value = Val(sTmp)
        Catch ex As Exception
            num_Len.Value = 0
        End Try

        Try
            txt_KombiTerminText.Text = ModINI.IniReadString("Main", "Text", KombiIni)
        Catch ex As Exception
            txt_KombiTerminText.Text = ""
        End Try

        CalculateKombiTerminGUI()


    End Sub

    Private Sub SetKombiSettings()
        Dim KombiIni As String = System.Windows.Forms.Application.StartupPath & "\Kombi.ini"

        ModINI.IniWriteString("Main", "Std", num_Std.Value.ToString, KombiIni)
        ModINI.IniWriteString("Main", "Min", num_Min.Value.ToString, KombiIni)
        ModINI.IniWriteString("Main", "Len", num_Len.Value.ToString, KombiIni)
        ModINI.IniWriteString("Main", "Text", txt_KombiTerminText.Text, KombiIni)
    End Sub


    ''' <summary>
    ''' The second appointment starts at the first one's end date and end slot plus num_Std hours
    ''' and num_Min minutes: end 09:45 with 0 hours and 30 minutes gives 10:15. Errors, such as no
    ''' end slot selected, leave the picker unchanged.
    ''' </summary>
    Private Sub CalculateKombiTerminGUI()

        Try
            dtPick_StartDatum.Value = System.DateTime.Parse(dt_datumBis.Value & " " & cmb_ende.Items(cmb_ende.SelectedIndex))
            dtPick_StartDatum.Value = dtPick_StartDatum.Value.AddHours(num_Std.Value).AddMinutes(num_Min.Value)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub num_Min_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_Min.ValueChanged
        CalculateKombiTerminGUI()
    End Sub

    Private Sub num_Std_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_Std.ValueChanged
        CalculateKombiTerminGUI()
    End Sub

    ''' <summary>
    ''' Activated also fires when the user comes back from the external program after a DDE search,
    ''' which is when a pending web assignment is asked about.
    ''' </summary>
    Private Sub FormTermin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If CloseFormFast Then
            CloseFormFast = False
            btn_OK.PerformClick()

        End If


        If WebTerminZuordnungAktiv Then
            WebTerminZuordnungAktiv = False
            ' Reads the patient the source currently provides. The loop runs until Yes or Cancel,
            ' or until no patient comes back.
            Dim lPat As ClassPPPatient = getPatientdata(True)
            Dim ask As Boolean = True
            While ask
                If lPat Is Nothing Then Exit While
                Select Case MessageBox.Show("Patient: " & lPat.getNachname & " " & lPat.getVorname & " eintragen?" & vbCrLf & vbCrLf &
                                "Ja - trägt den angezeigten Patienten ein" & vbCrLf &
                                "Nein - lädt den aktuellen QMed-Patienten in dieses Fenster" & vbCrLf &
                                "Abbrechen - Beim nächsten Öffnen des Termins wird erneut gefragt", "Patient wählen", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    ' Yes saves the patient number and name into the appointment right away, then
                    ' marks the patient as online-linked to the appointment's web ID and saves the
                    ' patient too.
                    Case Windows.Forms.DialogResult.Yes
                        myTermin.Pat_NR_AIS = lPat.getPatientennummer
                        myTermin.PatName_text = lPat.getNachname & " " & lPat.getVorname & " Geb:" & lPat.getGeburtsdatum & " Tel:" & lPat.getTel
                        DBSetTermin(myTermin, False)
                        lPat.OnlineTransfer = True
                        lPat.Online = True
                        lPat.OnlineID = myTermin.PatWebID
                        DBPat_Save(lPat)
                        If myTermin.PatName_text.Trim.Length > 0 Then
                            lbl_Pat_ID.Visible = True
                            lbl_PatID_text.Visible = True
                            lbl_Pat_ID.Text = myTermin.Pat_NR_AIS
                        End If
                        txt_Patient.Text = myTermin.PatName_text
                        txt_text.Text = myTermin.getText
                        ask = False

                        Me.Activate()
                        Me.BringToFront()

                    ' No repeats the stored search in the external program, reads the patient
                    ' again and asks again in the same loop.
                    Case Windows.Forms.DialogResult.No
                        BringQMedProcessToFront()
                        Module_DDE.SendDDECommand("Call Procedure SBPRAXIS.M_PATIENT/44 ('" & suche & "')")
                        lPat = ModulePatientendaten.getPatientdata(True)
                        WebTerminZuordnungAktiv = True
                    Case Windows.Forms.DialogResult.Cancel
                        'tu nix                  
                        ask = False
                End Select
            End While
            ' Cleared after the loop in every case, so the question comes back only through
            ' FormTermin_Shown on a later opening.
            WebTerminZuordnungAktiv = False
        End If
        
    End Sub
    Private Sub FormTermin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Applies only to web appointments that have a web ID but still carry patient number "-1".
        If myTermin.isWebTermin And myTermin.Pat_NR_AIS = "-1" And myTermin.PatWebID <> "-1" Then
            Select Case MessageBox.Show("Dieser Termin wurde im Internet von einem neuen Benutzer erstellt." &
                                        " Möchten Sie in QMed nach diesem Patienten suchen?" & vbCrLf & vbCrLf &
                                        "JA - Öffnet das QMed-Suchfenster" & vbCrLf &
                                        "NEIN - Es wird keine Zuordung erstellt" & vbCrLf &
                                        "Abbrechen - Beim nächsten Öffnen des Termins wird erneut gefragt",
                                        "WebPatient zuordnen", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Asterisk,
                                        MessageBoxDefaultButton.Button1)

                Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Abort, Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.Ignore
                    'Abbruch tu nix    
                Case Windows.Forms.DialogResult.Yes
                    ' The search text is what lies between the first and second colon of the
                    ' appointment text, minus the character just before the second colon. Spaces
                    ' become commas and apostrophes are dropped: "X: Abc Def :x" gives "Abc,Def".
                    suche = myTermin.getText.Substring(myTermin.getText.IndexOf(":") + 1)
                    suche = suche.Substring(0, suche.IndexOf(":") - 1)
                    suche = suche.Trim.Replace(" ", ",").Replace("'", "")
                    BringQMedProcessToFront()
                    Module_DDE.SendDDECommand("Call Procedure SBPRAXIS.M_PATIENT/44 ('" & suche & "')")
                    ' Arms FormTermin_Activated to ask for the found patient once the user returns
                    ' to this form.
                    WebTerminZuordnungAktiv = True

                ' Patient number "0" stops this question from coming back, because the condition
                ' above tests for "-1"; Cancel keeps "-1" so it is asked again.
                Case Windows.Forms.DialogResult.No
                    myTermin.Pat_NR_AIS = "0"
                    DBSetTermin(myTermin, False)

            End Select
        End If
    End Sub
    Private Sub FormTermin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Width 360 is the compact layout without the combined-appointment group;
        ' btn_KombiTermin_Click switches between 360 and 600.
        Me.Width = 360
        MyFormStyle = New Class_FormStyle(Me, "Termineingabe")
        Me.GetKombiSettings()

        fwQMedFile.EnableRaisingEvents = False
        Control.CheckForIllegalCrossThreadCalls = False 'für die Abfrage aus der CheckThreadFunktion  

        setContext()

        ' For sources other than the DDE-backed one, an appointment without a patient name has no
        ' patient box; the text box grows upward into its place.
        Dim verschoben As String = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
        Select Case verschoben
            Case "Q-Med"
                btn_pat2.Visible = True
            Case Else
                If myTermin.PatName_text.Trim.Length > 0 Then
                    btn_pat2.Visible = False
                Else
                    txt_text.Size = New Size(txt_text.Width, txt_text.Height + txt_text.Location.Y - txt_Patient.Location.Y)
                    txt_text.Location = txt_Patient.Location
                    txt_Patient.Visible = False
                End If
        End Select

        ' Slots run from 00:00 up to 23:59 at the configured minute interval; every minute-to-slot
        ' conversion in this form relies on it.
        terminIntervall = CInt(System.Configuration.ConfigurationManager.AppSettings("Intervall_termin"))

        initZeiten("00:00", "23:59", terminIntervall)
        initErinnern()

        ' The appointment's first resource decides the title and whether the list shows all
        ' primary resources or only this resource's own primary resources.
        mySecondaryRes = getRessourceZuID(myTermin.itemRessource(0))
        Me.Text = i18n("Input Date ") & mySecondaryRes.getName

        If mySecondaryRes.isPrimary Then
            isSecondary = False
            btn_farbe.Visible = True
            initRessourcenPrimary()
        Else
            isSecondary = True
            btn_farbe.Visible = False
            initRessourcenSecondary()
        End If

        If myTermin.getID = 0 Then
            istNeu = True
            btn_Serie.Visible = True
        Else
            istNeu = False
            If myTermin.istSerie Then
                btn_Serie.Visible = True
                Me.Text = i18n("Series") & " " & Me.Text
            Else
                btn_Serie.Visible = False
            End If

        End If

        ' Pickers take only the date part; the times of day are selected in the combos by
        ' setIndexBeginn and setIndexEnde.
        dt_datumVon.Value = DateValue(myTermin.getDatumVon)
        dt_datumBis.Value = DateValue(myTermin.getDatumBis)
        cbx_erledigt.Checked = myTermin.isDone
        setIndexBeginn()
        setIndexEnde()
        If myTermin.PatName_text.Trim.Length > 0 Then
            lbl_Pat_ID.Visible = True
            lbl_PatID_text.Visible = True
            lbl_Pat_ID.Text = myTermin.Pat_NR_AIS
        End If
        txt_Patient.Text = myTermin.PatName_text
        txt_text.Text = myTermin.getText

        If myTermin.getFarbe <> -1 Then
            lbl_farbe.BackColor = Color.FromArgb(myTermin.getFarbe)
            lbl_farbe.Visible = True
        Else
            lbl_farbe.Visible = False
        End If

        If myTermin.istSerie Then
            pnl_Einzeldaten.Enabled = False

            If CType(myTermin, ClassSerienTermin).getEnde = ClassSerienTermin.endewerte.datum Then
                dt_datumBis.Visible = True
            Else
                dt_datumBis.Visible = False
            End If
        End If
        If myTermin.isReminder Then
            cbx_erinnern.Checked = True
            cmb_erinnern.SelectedItem = myTermin.getErinnernZeit.ToString
        End If

        ' The last-patient button is enabled only when patient data is already on hand and not
        ' empty.
        btn_pat2.Enabled = Not getPatientdata(False) Is Nothing
        If getPatientdata(False) Is Nothing Then
            btn_pat2.Enabled = False
        Else
            If getPatientdata(False).istLeer Then
                btn_pat2.Enabled = False
            End If
        End If
        initEingabeliste(cmb_eintrag)

        cbx_PrivatPatient.Checked = (myTermin.PrivatPatient)
        ' An appointment with a patient number above zero already has its patient, so fetching
        ' another is blocked; the number must be numeric text.
        If Convert.ToInt64(myTermin.Pat_NR_AIS) > 0 Then
            btn_patient.Enabled = False
        End If


        ' The filter is a ";"-separated list of "resource:prefix" entries. If this resource is
        ' named in any entry, only input-list items starting with one of its prefixes remain. With
        ' "R1:Ex;R1:Con" for resource R1, "Exam" stays and "Other" is removed. An item shorter
        ' than a prefix throws inside the Try and is removed.
        Dim filter As String = IniReadString("Global", "Filter", gibDatenbankpfad() & "RessourcenFilter.ini")

        Dim filterArr() As String = filter.Split(";")
        Dim signalGruendeArr() As String
        Dim terminFilterOK As Boolean = True

        For Each elem As String In filterArr
            signalGruendeArr = elem.Split(":")
            If mySecondaryRes.getName = signalGruendeArr(0) Then
                terminFilterOK = False
            End If
        Next

        If filterArr.Length > 0 And Not terminFilterOK Then
            Dim found As Boolean
            Dim loeschen As Boolean

            ' Walks backwards so RemoveAt doesn't shift items that are still to be checked.
            For i As Integer = cmb_eintrag.Items.Count - 1 To 0 Step -1
                found = False
                loeschen = True
                For Each elem As String In filterArr
                    signalGruendeArr = elem.Split(":")
                    If mySecondaryRes.getName = signalGruendeArr(0) Then
                        If Not found Then
                            Try
                                If cmb_eintrag.Items.Item(i).ToString.Substring(0, signalGruendeArr(1).Length) = signalGruendeArr(1) Then
                                    loeschen = False
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next
                If loeschen Then
                    cmb_eintrag.Items.RemoveAt(i)
                End If

            Next
        End If

        btn_Serie.Visible = getWithSeries()
        ' This later assignment decides: the series button ends up visible for new appointments
        ' and existing series.
        btn_Serie.Visible = istNeu OrElse myTermin.istSerie

        ' The first availability check runs only after every control is filled.
        CheckRessourcenVerfuegbarkeit()
        ToolTip1.SetToolTip(lbl_LastChange, myTermin.LastChange.ToString)
    End Sub

    ''' <summary>
    ''' Deletes the patient input file only after a fresh fetch and for the file-based source.
    ''' Dateiloeschen defaults to True, and the path comes from Input-Datei.
    ''' </summary>
    Private Sub deleteGDTFile()
        If Not hasPatClicked Then Exit Sub
        If ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle") = "GDT" Then
            Dim bKill As Boolean
            Dim Dir As String
            Dim verschoben As Object = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Dateiloeschen")
            If verschoben = "" Then
                bKill = True
            Else
                bKill = Boolean.Parse(verschoben)
            End If
            If bKill Then
                Dir = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Input-Datei")
                If IO.File.Exists(Dir) Then
                    IO.File.Delete(Dir)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reminder lead times in minutes; the first entry is the default, and the combo stays disabled
    ''' until the reminder box is checked.
    ''' </summary>
    Private Sub initErinnern()
        cmb_erinnern.Items.Add("5")
        cmb_erinnern.Items.Add("10")
        cmb_erinnern.Items.Add("15")
        cmb_erinnern.Items.Add("20")
        cmb_erinnern.Items.Add("30")
        cmb_erinnern.Items.Add("45")
        cmb_erinnern.SelectedIndex = 0
        cmb_erinnern.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists every primary resource in both lists, starting on image 1. Entries are checked by name
    ''' against the appointment's resources, not by ID, so resources sharing a name are all checked.
    ''' </summary>
    Private Sub initRessourcenPrimary()
        Dim aktRes, secRes As ClassRessource
        Dim aktResColl As ClassRessourceCollection

        clst_ressourcen.Items.Clear()
        lv_ressourcen.Items.Clear()
        gbox_ressourcen.Text = i18n("Ressources")

        aktResColl = getAlleRessourcen()

        For i As Integer = 0 To aktResColl.Count - 1
            aktRes = aktResColl.Item(i)
            If aktRes.isPrimary Then
                clst_ressourcen.Items.Add(aktRes, False)
                Dim Item As New ListViewItem
                Item.Text = aktRes.getName
                Item.Tag = aktRes
                Item.ImageIndex = 1
                Item.Checked = False
                lv_ressourcen.Items.Add(Item)
            End If
        Next

        For i As Integer = 0 To clst_ressourcen.Items.Count - 1
            aktRes = CType(clst_ressourcen.Items(i), ClassRessource)
            For j As Integer = 0 To myTermin.countRessourcen - 1
                secRes = getRessourceZuID(myTermin.itemRessource(j))
                If aktRes.getName = secRes.getName Then
                    clst_ressourcen.SetItemChecked(i, True)
                End If
            Next
        Next


        For i As Integer = 0 To lv_ressourcen.Items.Count - 1
            aktRes = CType(lv_ressourcen.Items(i).Tag, ClassRessource)
            For j As Integer = 0 To myTermin.countRessourcen - 1
                secRes = getRessourceZuID(myTermin.itemRessource(j))
                If aktRes.getName = secRes.getName Then
                    lv_ressourcen.Items(i).Checked = True
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Lists this resource's primary resources and checks those whose names match the appointment's
    ''' stored primary resources. Index i points to the same resource in both lists because each
    ''' resource is added to both in the same pass.
    ''' </summary>
    Private Sub initRessourcenSecondary()
        Dim aktRes As ClassRessource
        Dim primRes As ClassRessource

        clst_ressourcen.Items.Clear()
        lv_ressourcen.Items.Clear()
        gbox_ressourcen.Text = i18n("Primary Ressources (%0)", mySecondaryRes.getAnzahlPrimary)

        For i As Integer = 0 To mySecondaryRes.getPrimaryRessourcen.Count - 1
            aktRes = mySecondaryRes.getPrimaryRessourcen.Item(i)
            clst_ressourcen.Items.Add(aktRes, False)
            Dim Item As New ListViewItem
            Item.Text = aktRes.getName
            Item.Tag = aktRes
            Item.ImageIndex = 1
            Item.Checked = False
            lv_ressourcen.Items.Add(Item)

            For j As Integer = 0 To myTermin.countPrimaryRessourcen - 1
                primRes = getRessourceZuID(myTermin.itemPrimaryRessource(j))
                If aktRes.getName = primRes.getName Then
                    clst_ressourcen.SetItemChecked(i, True)
                    lv_ressourcen.Items.Item(i).Checked = True
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Adds times while the minutes left to the end are above zero. With interval 15 the entries
    ''' run from 00:00 to 23:45, 96 in all: 23:45 is 14 minutes before 23:59, and the next step
    ''' passes the end. Both combos get the same array, so a begin index and an end index mean the
    ''' same time, which the index arithmetic elsewhere relies on.
    ''' </summary>
    Private Sub initZeiten(ByVal start As DateTime, ByVal ende As DateTime, ByVal intervall As Integer)
        Dim tmpDate As DateTime
        Dim Zeiten(-1) As String
        tmpDate = start
        Do While DateAndTime.DateDiff("n", tmpDate, ende) > 0
            ReDim Preserve Zeiten(Zeiten.Length)
            Zeiten(Zeiten.Length - 1) = Format(tmpDate, "HH:mm")

            tmpDate = DateAndTime.DateAdd("n", intervall, tmpDate)
        Loop
        cmb_beginn.Items.AddRange(Zeiten)
        cmb_ende.Items.AddRange(Zeiten)
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads myTermin throughout.
    ''' </summary>
    Public Sub setTermin(ByVal aktTermin As ClassTermin)
        myTermin = aktTermin
    End Sub

    ''' <summary>
    ''' Also arms CloseFormFast, so the first activation saves through OK without user input.
    ''' </summary>
    Public Sub setTermin(ByVal aktTermin As ClassTermin, ByVal CloseFast As Boolean)
        myTermin = aktTermin
        CloseFormFast = CloseFast
    End Sub

    Public Function getTermin() As ClassTermin
        Return myTermin
    End Function
    ''' <summary>
    ''' Selects the last slot not later than the start time. Fixed-width "HH:mm" strings sort like
    ''' times: start 10:07 with 15-minute slots stops at "10:15" and selects "10:00". A start later
    ''' than every slot leaves the selection unchanged.
    ''' </summary>
    Private Sub setIndexBeginn()
        Dim suchText As String = Format(myTermin.getDatumVon, "HH:mm")

        For i As Integer = 0 To cmb_beginn.Items.Count - 1
            If cmb_beginn.Items(i) > suchText Then
                cmb_beginn.SelectedIndex = i - 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ends are matched the same way. A new appointment that wasn't pasted ends after the
    ''' resource's own interval, and an existing one keeps its stored end.
    ''' </summary>
    Private Sub setIndexEnde()
        Dim suchText As String

        If myTermin.getID = 0 Then 'neuer Termin
            If isPasted Then
                suchText = Format(myTermin.getDatumBis, "HH:mm")
            Else
                suchText = Format(DateAndTime.DateAdd(DateInterval.Minute, mySecondaryRes.getIntervall, myTermin.getDatumVon), "HH:mm")
            End If
        Else 'termin existiert schon
            suchText = Format(myTermin.getDatumBis, "HH:mm")
        End If


        For i As Integer = 0 To cmb_ende.Items.Count - 1
            If cmb_ende.Items(i) > suchText Then
                cmb_ende.SelectedIndex = i - 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets control captions through i18n.
    ''' </summary>
    Private Sub setContext()
        btn_abbrechen.Text = i18n("Cancel")
        btn_OK.Text = i18n("OK")
        btn_farbe.Text = i18n("Color")
        btn_Serie.Text = i18n("Series")
        lbl_farbe.Text = i18n("Color")
        btn_patient.Text = i18n("Patient holen")
        btn_pat2.Text = i18n("Letzter Pat.")
        lbl_dauer.Text = i18n("Duration:")
        gbox_eingabeliste.Text = i18n("Inputlist")
        cbx_tm_kartei.Text = i18n("Write back?")
        cbx_erledigt.Text = i18n("Done?")
        cbx_erinnern.Text = i18n("Remind?")
    End Sub

    Private Sub txt_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_text.TextChanged

    End Sub


    ''' <summary>
    ''' An end date change rechecks availability and moves the second appointment's start, which
    ''' depends on the end.
    ''' </summary>
    Private Sub dt_datumBis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dt_datumBis.ValueChanged
        CheckRessourcenVerfuegbarkeit()
        CalculateKombiTerminGUI()
    End Sub

    ''' <summary>
    ''' Same reasons as the end date: availability and the second appointment's start both depend on
    ''' the end slot.
    ''' </summary>
    Private Sub cmb_ende_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ende.SelectedIndexChanged
        CheckRessourcenVerfuegbarkeit()
        CalculateKombiTerminGUI()
    End Sub

    ''' <summary>
    ''' Shows the full patient text in a tooltip on click.
    ''' </summary>
    Private Sub txt_Patient_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_Patient.MouseClick
        ToolTip1.Show(txt_Patient.Text, txt_Patient)
    End Sub

    ''' <summary>
    ''' Reloads the complete input list, which also brings back the entries removed by the resource
    ''' filter at load.
    ''' </summary>
    Private Sub btn_EingabelisteKomplett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EingabelisteKomplett.Click
        cmb_eintrag.Items.Clear()
        initEingabeliste(cmb_eintrag)
    End Sub

    ''' <summary>
    ''' Splits QMed_RequestFile at its last backslash into a folder, including the backslash, and a
    ''' file-name filter; raising events is left as it is.
    ''' </summary>
    Private Sub StartFileWatcher()
        fwQMedFile.Path = QMed_RequestFile.Substring(0, QMed_RequestFile.LastIndexOf("\") + 1)
        fwQMedFile.Filter = QMed_RequestFile.Substring(QMed_RequestFile.LastIndexOf("\") + 1)
    End Sub

    Private Sub StopFileWatcher()
        fwQMedFile.EnableRaisingEvents = False
    End Sub
   
    ''' <summary>
    ''' Watching stops first so later changes to the file raise no more messages.
    ''' </summary>
    Private Sub fwQmedFile_changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fwQMedFile.Changed

        StopFileWatcher()


        MessageBox.Show("FileWatcher hat eine Datei entdeckt")

    End Sub

    ''' <summary>
    ''' Shows or hides the combined-appointment group, switching the width between 600 and 360;
    ''' btn_ok_Click reads isKombiTermin to decide whether to save a second appointment.
    ''' </summary>
    Private Sub btn_KombiTermin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KombiTermin.Click

        If isKombiTermin Then
            Me.Width = 360
            isKombiTermin = False
            grp_KombiTermin.Visible = isKombiTermin
        Else
            Me.Width = 600
            isKombiTermin = True
            grp_KombiTermin.Visible = isKombiTermin
        End If

    End Sub

    Dim isKombiTermin As Boolean = False
    ''' <summary>
    ''' Opens the combined-appointment settings dialog modally.
    ''' </summary>
    Private Sub lbl_CalcualtedKombiTermin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_CalcualtedKombiTermin.Click

        Dim newIni As New FormKombiTerminSettings
        newIni.ShowDialog()

    End Sub


   
End Class
