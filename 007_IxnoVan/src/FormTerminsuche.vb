' Searches appointments by text or patient number within a date range, filters them by the checked
' resources and optionally by a time-of-day window, and lets the user edit, delete and print the
' results. A search fills myTerminList and adds one entry per appointment to the checked list box
' clst_ergebnis in the same order, so a list index always points to the matching appointment. The
' print handlers read the checked rows back by that index through aufbereiten. Both print
' documents share globalerZeilenCounter, which is set to zero before each print or preview so the
' page handlers begin at the first row. Margins, orientation, duplex and the last printer are
' stored in Kalender.ini under the section DruckenSuche.
Option Strict Off
Option Explicit On

Imports System.Drawing.Text

Public Class FormTerminsuche : Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Used for measuring and drawing in both print handlers; the font dialog replaces it, so the
    ''' next print or preview uses the new font.
    ''' </summary>
    Private myFont As New System.Drawing.Font("Arial", 10)
    ''' <summary>
    ''' Index of the next row or appointment to print; it carries over from one PrintPage call to
    ''' the next so each page continues where the last one stopped.
    ''' </summary>
    Private globalerZeilenCounter As Integer
    ''' <summary>
    ''' Sorts myTerminList before it is shown, so list order, print order and indexes all follow
    ''' this comparer.
    ''' </summary>
    Private myComparer As New ClassTerminComparer 'Comparer object
    Private storedPageSettings As System.Drawing.Printing.PageSettings  'enthält alle Druckereinstellungen, bspw. ob liegend gedruckt werden soll

    'Gibt an ob ein Termin verschoben, gelöscht oder geändert wurde
    Public istGeaendert As Boolean = False

    'Contextmenu
    Private terminSucheContextMenu As System.Windows.Forms.ContextMenu

    'Liste aller ausgewählten Termine
    Dim myTerminList As System.Collections.ArrayList

    ''' <summary>
    ''' Step between the choices in the two time combo boxes; with 00:00 to 23:59 this gives 288
    ''' entries, 00:00 through 23:55.
    ''' </summary>
    Const ZEITINTERVALL As Integer = 5 'Intervall der Zeítangaben (Wert in Minuten!)

    ''' <summary>
    ''' Filled by updateCheckedResList from the checked resource boxes and read by filterTermine; it
    ''' is rebuilt on each search.
    ''' </summary>
    Dim checkedResList As New System.Collections.ArrayList

    ''' <summary>
    ''' When set before the form loads, the result list is filled from
    ''' alleAktuellenTermineEinesPatienten instead of waiting for a search.
    ''' </summary>
    Public withPatDates As Boolean = False
    Dim MyStyle As Class_FormStyle


    ''' <summary>
    ''' When set before the form is shown, the Shown handler loads the current patient, prints an
    ''' appointment slip without a dialog and closes the form.
    ''' </summary>
    Public PrintTerminZettel As Boolean = False
    ''' <summary>
    ''' Number of months added to the start date for the slip search range in the Shown handler.
    ''' </summary>
    Public PrintMonate As Integer = 1
#Region " Bitmuster auf neue Seite übertragen"

    Private Sub FormTerminsuche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is a shared setting, so it switches off cross-thread call detection for every
        ' control in the process, not just this form.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Suche")
        setContext()

        ' Page settings are loaded before any print dialog can use them; the printer check below
        ' only decides which buttons are available.
        loadPageSettings()
        If Not Me.pd_terminsuche.PrinterSettings.IsValid Then
            Me.btn_seite.Enabled = False ' Drucker ist nicht installiert!
            Me.btn_preview.Enabled = False
            Me.btn_schrift.Enabled = False
        Else
            Me.btn_seite.Enabled = True
            Me.btn_preview.Enabled = True
            Me.btn_schrift.Enabled = True
        End If

        ' The combo boxes must be filled before the default times are selected, otherwise the
        ' SelectedItem assignments would match nothing.
        Me.initZeiten(CType("00:00", Date), CType("23:59", Date), ZEITINTERVALL)
        cmb_beginn.SelectedItem = "08:00"
        cmb_ende.SelectedItem = "16:00"
        cbx_mitUhrzeit.Checked = False
        Me.initPnlResCheckBoxen()

        ' Resource checkboxes already exist at this point, so a later search can use them
        ' alongside the preloaded patient list.
        If Me.withPatDates Then
            Me.initTermineWithPatDates()
        End If

        ' Gives a default range of one week from the start date.
        dt_datumBis.Value = dt_datumVon.Value.AddDays(7)

        Dim QMedaktiv As String
        ' The patient source setting decides whether the patient number controls are shown; their
        ' visibility also decides in btn_suche_Click whether a search pattern is required.
        QMedaktiv = ModuleINI.getSetting(ModuleGlobal.getAppPath & "Kalender.ini", "Patientendaten", "Quelle")

        Select Case QMedaktiv

            Case "Q-Med"
                Me.lbl_QMedPatID.Visible = True
                Me.txt_QMedPatID.Visible = True
                Me.txt_QMedPatID.Visible = True
                Me.btn_aktuellenPatLaden.Visible = True

            Case Else
                Me.lbl_QMedPatID.Visible = False
                Me.txt_QMedPatID.Visible = False
                Me.txt_QMedPatID.Visible = False
                Me.btn_aktuellenPatLaden.Visible = False

        End Select


    End Sub

#End Region

#Region " Methoden "

    ''' <summary>
    ''' Collects the appointments whose list entry is checked, relying on clst_ergebnis and
    ''' myTerminList having the same order and length. With NichtAufbereiten set it returns
    ''' ClassTermin objects for the slip print; otherwise it returns convertToPrintlines output,
    ''' which pd_PrintPage reads as one String array per row.
    ''' </summary>
    Private Function aufbereiten(Optional ByVal NichtAufbereiten As Boolean = False) As ArrayList

        Dim A As Integer
        Dim ausgewaehlteTermine As New ArrayList

        'Nur die angehakten Termine übernehmen
        For A = 0 To clst_ergebnis.Items.Count - 1
            If clst_ergebnis.GetItemChecked(A) Then
                ausgewaehlteTermine.Add(myTerminList.Item(A))
            End If
        Next

        If NichtAufbereiten Then
            Return ausgewaehlteTermine
        End If

        Return convertToPrintlines(ausgewaehlteTermine)

    End Function

    Private Sub btn_1Woche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1Woche.Click
        Me.dt_datumBis.Value = DateAdd(DateInterval.Day, 7, Me.dt_datumVon.Value)
    End Sub

    Private Sub btn_2Wochen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2Wochen.Click
        Me.dt_datumBis.Value = DateAdd(DateInterval.Day, 14, Me.dt_datumVon.Value)
    End Sub

    Private Sub btn_1Monat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1Monat.Click
        ' DateAdd by month clamps to the last valid day, so 31 January becomes the end of
        ' February.
        Me.dt_datumBis.Value = DateAdd(DateInterval.Month, 1, Me.dt_datumVon.Value)

    End Sub

    ''' <summary>
    ''' Applies the stored page settings and the last used printer before the dialog opens, so the
    ''' dialog starts with them; the chosen printer is saved only after a confirmed print.
    ''' </summary>
    Private Sub btn_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_drucken.Click
        Dim Dlg As New PrintDialog
        If Not (storedPageSettings Is Nothing) Then

            Me.pd_terminsuche.DefaultPageSettings = storedPageSettings

        End If
        Dim LastPrinter As String

        LastPrinter = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "SelectedPrinter")
        If Not (LastPrinter = "") Then

            Me.pd_terminsuche.PrinterSettings.PrinterName = LastPrinter

        End If

        Dlg.Document = Me.pd_terminsuche
        If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Reset so the first page starts at row zero.
            globalerZeilenCounter = 0
            Me.pd_terminsuche.Print()

            ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "SelectedPrinter", Dlg.PrinterSettings.PrinterName)

        End If
    End Sub

    ''' <summary>
    ''' The preview renders the same document as printing; the counter is reset first so the preview
    ''' starts at the first row. The dialog result is not used.
    ''' </summary>
    Private Sub btn_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_preview.Click

        Dim Vorsch As New Windows.Forms.PrintPreviewDialog

        If Not (storedPageSettings Is Nothing) Then

            Me.pd_terminsuche.DefaultPageSettings = storedPageSettings

        End If

        Vorsch.Document = Me.pd_terminsuche

        globalerZeilenCounter = 0

        If (Vorsch.ShowDialog(Me) = DialogResult.OK) Then

        End If
        Vorsch.Dispose()

    End Sub

    ''' <summary>
    ''' Handles both documents, so every print run, including each preview render, starts its rows
    ''' from zero.
    ''' </summary>
    Private Sub pd_terminsuche_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pd_terminsuche.BeginPrint, pd_Terminzettel.BeginPrint
        globalerZeilenCounter = 0
    End Sub

    Private Sub btn_schrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schrift.Click

        Dim Dlg As New FontDialog
        Dlg.Font = Me.myFont

        If Dlg.ShowDialog(Me) = DialogResult.OK Then

            Me.myFont = Dlg.Font
        End If


    End Sub

    ''' <summary>
    ''' On metric regions the margins are converted from display units (hundredths of an inch) to
    ''' tenths of a millimetre before the dialog shows them. For example, 100 becomes 254. If the
    ''' dialog is cancelled they are converted back, so the stored values are unchanged; on OK the
    ''' values are written to the ini file.
    ''' </summary>
    Private Sub btn_seite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_seite.Click
        Dim DLG As New PageSetupDialog

        If Me.storedPageSettings Is Nothing Then

            Me.storedPageSettings = New System.Drawing.Printing.PageSettings

        End If

        'Tenth of a millimeter -- two decimal places
        'One-hundredth of an inch -- two decimal places

        If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
            Me.storedPageSettings.Margins = Printing.PrinterUnitConvert.Convert(Me.storedPageSettings.Margins, _
                                                                          Printing.PrinterUnit.Display, _
                                                                          Printing.PrinterUnit.TenthsOfAMillimeter)
        End If

        DLG.PageSettings = Me.storedPageSettings

        If DLG.ShowDialog(Me) = DialogResult.OK Then

            Me.savePageSettings()

        ElseIf System.Globalization.RegionInfo.CurrentRegion.IsMetric Then

            Me.storedPageSettings.Margins = Printing.PrinterUnitConvert.Convert(Me.storedPageSettings.Margins, _
                                                                          Printing.PrinterUnit.TenthsOfAMillimeter, _
                                                                          Printing.PrinterUnit.Display)
        End If

    End Sub

    ''' <summary>
    ''' The button is disabled for the whole search and enabled again on every exit path, including
    ''' each validation failure.
    ''' </summary>
    Private Sub btn_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_suche.Click
        Dim bis As Date
        Dim von As Date
        Dim NesteA As Integer
        Dim search As String = ""

        Me.btn_suche.Enabled = False

        Call updateCheckedResList() 'Checked Ressourcen-Array aktualisieren
        If checkedResList.Count = 0 Then
            MessageBox.Show(i18n("no ressource selected!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.btn_suche.Enabled = True
            Exit Sub
        End If

        von = dt_datumVon.Value.Date
        bis = dt_datumBis.Value.Date
        If von > bis Then
            MessageBox.Show(i18n("the end is not after the start!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.btn_suche.Enabled = True
            Exit Sub
        End If
        search = txt_suche1.Text.Trim
        ' A pattern is only required when the patient number field is hidden; with it visible, an
        ' empty pattern plus a patient number is a valid search.
        If (search = "") And (Me.txt_QMedPatID.Visible = False) Then
            MessageBox.Show(i18n("missing searchpattern!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.btn_suche.Enabled = True
            Exit Sub
        End If

        pd_terminsuche.DocumentName = "Terminsuche: '" & search & "' von " & Format(von, "dd.MM.yyyy") & " bis " & Format(bis, "dd.MM.yyyy")


        ' Without a patient number the database query is called with True; with one, it is called
        ' with False and the rows are then narrowed to that patient below.
        If Me.txt_QMedPatID.Text = "" Then
            'Termine aus der Datenbank laden
            myTerminList = DBGetTermineZuInhaltUndDatumsintervall((txt_suche1.Text.Trim()), von, bis, True)
        Else
            'Termine aus der Datenbank laden
            myTerminList = DBGetTermineZuInhaltUndDatumsintervall((txt_suche1.Text.Trim()), von, bis, False)
            ' Runs backwards so RemoveAt does not shift entries that have not been checked yet.
            For i As Integer = myTerminList.Count - 1 To 0 Step -1

                Dim termin As ClassTermin = myTerminList.Item(i)
                If termin.getText.Trim & "" = "Stop" Then

                End If
                ' Compares the trimmed appointment patient number with the untrimmed text in the
                ' field.
                If Not termin.Pat_NR_AIS.Trim = Me.txt_QMedPatID.Text Then

                    myTerminList.RemoveAt(i)

                End If

            Next

        End If


        'Nur die Termine anzeigen, die auch den ausgewählten Ressourcen zugeordnet sind

        myTerminList = filterTermine(myTerminList)


        'Liste byDatum sortieren
        myTerminList.Sort(myComparer)

        'myTerminList in L65böx eintragen
        clst_ergebnis.Items.Clear()
        ' Every result is added checked, so by default all found appointments are printed.
        For NesteA = 0 To myTerminList.Count - 1

            Dim oneTermin As ClassTermin = myTerminList.Item(NesteA)
            clst_ergebnis.Items.Add(oneTermin.getEintragListeKurz, True)

        Next

        'Kontextmenü einbinden, wenn Liste mehr als 0 Elemente enthält
        If myTerminList.Count > 0 Then clst_ergebnis.ContextMenu = Me.getTerminSucheContextMenu()

        'Such-Button einschalten
        btn_suche.Enabled = True

    End Sub

    ''' <summary>
    ''' The time window only applies when this box is checked; filterTermine reads the same
    ''' checkbox.
    ''' </summary>
    Private Sub cbx_mitUhrzeit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_mitUhrzeit.CheckedChanged
        cmb_beginn.Enabled = cbx_mitUhrzeit.Checked
        cmb_ende.Enabled = cbx_mitUhrzeit.Checked
    End Sub

    ''' <summary>
    ''' Keeps the end after the begin by moving it one step past the begin. For example, begin 16:40
    ''' (index 200) against end 16:00 (index 192) sets the end to 16:45 (index 201); at the last
    ''' entry the Math.Min cap leaves both on 23:55.
    ''' </summary>
    Private Sub cmb_beginn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_beginn.SelectedIndexChanged

        'Sorgen dafür, dass der Beginn nicht höher als das Endedatum ges3litzt ist.
        If cmb_beginn.SelectedIndex >= cmb_ende.SelectedIndex Then

            cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_beginn.SelectedIndex + 1)

        End If

    End Sub

    ''' <summary>
    ''' Pulls the end date up to the start date when the start moves past it, so the range never
    ''' runs backwards.
    ''' </summary>
    Private Sub dt_datumVon_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_datumVon.ValueChanged
        If DateDiff(Microsoft.VisualBasic.DateInterval.Day, Me.dt_datumVon.Value.Date, Me.dt_datumBis.Value.Date) < 0 Then

            Me.dt_datumBis.Value = Me.dt_datumVon.Value

        End If
    End Sub

    ''' <summary>
    ''' Keeps an appointment if at least one checked resource is assigned to it; Exit For stops
    ''' after the first match so an appointment is never added twice. The time-of-day filter then
    ''' runs on the kept list.
    ''' </summary>
    Private Function filterTermine(ByVal myList As ArrayList) As ArrayList

        Dim cleanList As New ArrayList
        Dim badList As New ArrayList

        'Alle ungewünschten herausfiltern
        For A As Integer = 0 To myList.Count - 1

            Dim currentTermin As ClassTermin = myList.Item(A)

            For C As Integer = 0 To checkedResList.Count - 1

                Dim currentRessource As ClassRessource = checkedResList.Item(C)

                If currentTermin.isVorhanden(currentRessource) Then

                    cleanList.Add(currentTermin) 'Dieses Element soll bleiben
                    Exit For

                End If

            Next

        Next

        'Entsprechend des Uhrzeitfilters ungewünschte Termine aus der myList löschen
        If cbx_mitUhrzeit.Checked Then

            For i As Integer = cleanList.Count - 1 To 0 Step -1

                Dim currentTermin As ClassTermin = cleanList.Item(i)
                ' Only the time of day is compared, dates are ignored. With a window of 08:00 to
                ' 16:00, an appointment from 07:30 to 08:30 gives diffBeginn -30 and is dropped,
                ' while one from 09:00 to 15:00 gives 60 and 60 and is kept.
                Dim diffBeginn As Long = DateDiff(DateInterval.Minute, TimeValue(cmb_beginn.SelectedItem), TimeValue(currentTermin.getDatumVon()))
                Dim diffEnde As Long = DateDiff(DateInterval.Minute, TimeValue(currentTermin.getDatumBis()), TimeValue(cmb_ende.SelectedItem))

                If diffBeginn < 0 Or diffEnde < 0 Then
                    cleanList.RemoveAt(i) 'Termin entfernen, weil Anfang zu früh oder Ende zu spät
                End If

            Next

        End If

        Return cleanList

    End Function

    Private Sub initPnlResCheckBoxen()

        ' Creates one checkbox per known resource and passes its position as the index; the
        ' resource list is fetched again on every pass.
        For A As Integer = 0 To getAlleRessourcen().Count - 1
            Call initCheckBox(pnl_cbx_ressourcen, getAlleRessourcen().Item(A), True, A, False)
        Next

    End Sub

    ''' <summary>
    ''' Zeitwerte für die jeweiligen ComboBoxen festlegen
    ''' </summary>
    ''' <param name="start">Die früheste anzuzeigende Zeit</param>
    ''' <param name="ende">Die späteste anzuzeigende Zeit</param>
    ''' <param name="intervall">Intervall der Zeíteinheiten in [Minuten]</param>
    ''' <remarks></remarks>
    Private Sub initZeiten(ByVal start As Date, ByVal ende As Date, ByVal intervall As Integer)

        Dim tmp As Date

        tmp = start
        ' Stops once tmp reaches or passes ende; adding to 23:55 rolls over to the next day, the
        ' difference turns negative, and the loop ends without adding 23:59.
        Do Until DateDiff("n", tmp, ende) <= 0 'Solange tmp<Ende
            cmb_beginn.Items.Add(Format(tmp, "HH:mm")) 'Zeiteinheit in das cmb_Beginn einfügen
            cmb_ende.Items.Add(Format(tmp, "HH:mm")) 'Dasselbe in das cmb_Ende
            tmp = DateAdd("n", intervall, tmp) 'tmp um das Intervall [Minuten] erhöen
        Loop

    End Sub

    ''' <summary>
    ''' Maps each checked checkbox caption back to a resource by name. The empty Catch skips any
    ''' panel control that cannot be handled this way, such as one that is not a CheckBox and fails
    ''' the implicit cast.
    ''' </summary>
    Private Sub updateCheckedResList()

        Dim currentCheck As CheckBox

        checkedResList.Clear()

        For A As Integer = 0 To pnl_cbx_ressourcen.Controls.Count - 1
            Try
                currentCheck = pnl_cbx_ressourcen.Controls.Item(A)
                If currentCheck.Checked Then
                    checkedResList.Add(getRessourceZuName(currentCheck.Text))
                End If
            Catch

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Builds the result list from the IDs in alleAktuellenTermineEinesPatienten; IDs that return
    ''' no appointment are skipped, and an empty result shows a message and leaves the list box
    ''' untouched.
    ''' </summary>
    Private Sub initTermineWithPatDates()
        Dim term As ClassTermin

        myTerminList = New ArrayList

        For A As Integer = 0 To alleAktuellenTermineEinesPatienten.Count - 1

            Dim id As Integer = alleAktuellenTermineEinesPatienten.Item(A)
            term = DBGetTerminZuID(id, Nothing, False)

            If Not term Is Nothing Then
                myTerminList.Add(term)
            End If

        Next

        If myTerminList.Count = 0 Then

            MessageBox.Show(ModuleLokalisierung.i18n("the actual datelist is empty"))
            Exit Sub

        End If

        'Liste byDatum sortieren
        myTerminList.Sort(myComparer)

        'myTerminList in L65böx eintragen
        clst_ergebnis.Items.Clear()
        For A As Integer = 0 To myTerminList.Count - 1

            term = myTerminList.Item(A)
            clst_ergebnis.Items.Add(term.getEintragListeKurz, True)

        Next

        'Kontextmenü einbinden, wenn Liste mehr als 0 Elemente enthält
        If myTerminList.Count > 0 Then clst_ergebnis.ContextMenu = getTerminSucheContextMenu()
    End Sub

    ''' <summary>
    ''' The menu is built once and reused; its item order (0 = Change, 1 = Delete) is what the Popup
    ''' handler relies on.
    ''' </summary>
    Private Function getTerminSucheContextMenu() As ContextMenu

        If terminSucheContextMenu Is Nothing Then

            terminSucheContextMenu = New ContextMenu
            Dim CMChange As New MenuItem
            Dim CMDelete As New MenuItem

            CMChange.Text = i18n("Change")
            AddHandler CMChange.Click, AddressOf terminSucheChangeMenuClick
            CMDelete.Text = i18n("Delete")
            AddHandler CMDelete.Click, AddressOf terminSucheDeleteMenuClick

            terminSucheContextMenu.MenuItems.Add(CMChange)
            terminSucheContextMenu.MenuItems.Add(CMDelete)


            'Ändern und Löschen nur aktivieren wenn in der L65böx ein Eintrag selektiert ist
            AddHandler terminSucheContextMenu.Popup, AddressOf terminSucheContextMenu_Popup

        End If

        Return terminSucheContextMenu

    End Function

    ''' <summary>
    ''' Runs each time the menu opens, so the items follow the current list selection.
    ''' </summary>
    Private Sub terminSucheContextMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        If clst_ergebnis.SelectedIndex = -1 Then

            'Kein Item ist selektiert: Also Menüpunkte ausgrauen
            terminSucheContextMenu.MenuItems(0).Enabled = False
            terminSucheContextMenu.MenuItems(1).Enabled = False

        Else

            'Ein Item ist selektiert: Alle Menüpunkte aktivieren
            terminSucheContextMenu.MenuItems(0).Enabled = True
            terminSucheContextMenu.MenuItems(1).Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Opens the selected appointment for editing. Updates from globalerTimerAkt are paused for the
    ''' dialog and then restored to mitAktualisierung. istGeaendert is set when the appointment lies
    ''' in the current day view or week view either before or after the edit, so a move into or out
    ''' of a view still triggers a refresh.
    ''' </summary>
    Private Sub terminSucheChangeMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Forma As FormTermin
        Dim selIndex As Integer
        Dim aktuell As Boolean
        Dim woche As Boolean

        selIndex = clst_ergebnis.SelectedIndex


        'Ein selektiertes Item in der L65böx ist nötig
        If selIndex = -1 Then Exit Sub

        'Ein Termin muÃ„ ausgewählt sein
        If myTerminList.Count = 0 Then Exit Sub

        'Der Index muÃ„ in den MyTerminList-Bereich fallen (sonst OutOfBounds-Fehler)
        If selIndex > myTerminList.Count Then Exit Sub

        'Globaler Termicounter soll keine Aktualisierungen zulassen
        globalerTimerAkt.Enabled = False

        'Termin-Formular öffnen und die Werte des Termins in das FormTermin übertragen
        Forma = New FormTermin(ModuleGlobal.bCheckRessourcenVerfuegbarkeit)

        ' The list selection index is used directly on myTerminList, which holds because both
        ' lists are filled and trimmed in the same order.
        Dim termin As ClassTermin = myTerminList.Item(selIndex)
        aktuell = False : woche = False

        'Termin ins Formular übertragen
        Forma.setTermin(termin)

        'Prüfen, ob der Termin im aktuellen puddingbalkendiagramm liegt
        If termin.isValidAt(ModuleGlobal.aktuellerTag) Then aktuell = True

        'Prüfen, ob der Termin im wochendiagramm liegt
        If termin.isVorhanden(ModuleGlobal.wochenRes) Then
            ' Counts as part of the week view when it has the week resource and its start or end
            ' month equals aktuellerMonat.
            If (ModuleGlobal.aktuellerMonat = termin.getDatumVon.Month) Or (ModuleGlobal.aktuellerMonat = termin.getDatumBis.Month) Then
                woche = True
            End If
        End If

        If Forma.ShowDialog(Me.ParentForm) = DialogResult.OK Then

            If aktuell Or woche Then
                Me.istGeaendert = True
            End If
            'Prüfen, ob der Termin im aktuellen Budingbalkendiagramm liegt oder im Wochendiagramm
            If termin.isValidAt(ModuleGlobal.aktuellerTag) Then aktuell = True
            If termin.isVorhanden(ModuleGlobal.wochenRes) Then
                If (ModuleGlobal.aktuellerMonat = termin.getDatumVon.Month) Or (ModuleGlobal.aktuellerMonat = termin.getDatumBis.Month) Then
                    woche = True
                End If
            End If
            If aktuell Or woche Then
                Me.istGeaendert = True
            End If

            Call Log(i18n("Changed: ") & termin.getEintragListeKurz) 'Termin in Protokoll eintragen

            ' Only the display text is replaced; the appointment object in myTerminList was
            ' changed by the dialog.
            clst_ergebnis.Items.Item(selIndex) = termin.getEintragListeKurz 'Eintrag in der L65böx ändern

        End If

        Forma.Dispose()

        'Aktualisierungen wieder zulassen
        globalerTimerAkt.Enabled = mitAktualisierung

    End Sub

    ''' <summary>
    ''' Asks for confirmation (series or single wording by istSerie) and deletes through
    ''' DBDeleteTermin. In DEMO mode it only runs the licence check and deletes nothing. The view
    ''' check happens before deletion, since the appointment data is what decides it.
    ''' </summary>
    Private Sub terminSucheDeleteMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aktuell As Boolean
        Dim woche As Boolean
        Dim selIndex As Integer
        Dim text As String, title As String

        selIndex = clst_ergebnis.SelectedIndex

        'Ein selektiertes Item in der L65böx ist nötig
        If selIndex = -1 Then Exit Sub

        'Ein Termin muÃ„ ausgewählt sein
        If myTerminList.Count = 0 Then Exit Sub

        'Der Index muÃ„ in den MyTerminList-Bereich fallen (sonst OutOfBounds-Fehler)
        If selIndex > myTerminList.Count Then Exit Sub

        If myTerminList.Item(selIndex).istSerie Then 'Wiederholung löschen?
            title = ModuleLokalisierung.i18n("Delete date series")
            text = ModuleLokalisierung.i18n("Are you sure to delete this date series?")
        Else 'Nur einen Termin löschen?
            title = ModuleLokalisierung.i18n("Delete date")
            text = ModuleLokalisierung.i18n("Are you sure to delete this date?")
        End If

        If DEMO Then
            ModuleGlobal.lic.CheckIt(False, False)
            Exit Sub
        Else
            If MessageBox.Show(text, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                'Termicounter soll ab jetzt keine Aktualisierungen mehr zulassen
                globalerTimerAkt.Enabled = False

                'Prüfen, ob der Termin im aktuellen Budingbalkendiagramm liegt oder im Wochendiagramm
                Dim Term As ClassTermin = myTerminList.Item(selIndex)
                aktuell = False : woche = False
                If Term.isValidAt(ModuleGlobal.aktuellerTag) Then aktuell = True
                If Term.isVorhanden(ModuleGlobal.wochenRes) Then
                    If (ModuleGlobal.aktuellerMonat = Term.getDatumVon.Month) Or (ModuleGlobal.aktuellerMonat = Term.getDatumBis.Month) Then
                        woche = True
                    End If
                End If

                If DBDeleteTermin(Term) Then 'Beim Löschen der Termine auch die Historie bedenken (commDelete)
                    If aktuell Or woche Then
                        Me.istGeaendert = True
                    End If
                    Call Log(i18n("Deleted: ") & Term.getEintragListeKurz) 'Termin in Protokoll eintragen
                    ' Both lists are shortened at the same index so later selections still point
                    ' to the right appointment.
                    clst_ergebnis.Items.RemoveAt(selIndex)
                    myTerminList.RemoveAt(selIndex)
                End If

                'Termine danach wieder aktualisieren (denn es könnte ein Termin gelöscht worden sein
                globalerTimerAkt.Enabled = mitAktualisierung

            End If
        End If


    End Sub

    ''' <summary>
    ''' Margins are written in the units currently held in storedPageSettings; Landscape and Duplex
    ''' go in as given, Duplex as its integer enum value.
    ''' </summary>
    Private Sub savePageSettings()


        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandLinks", Me.storedPageSettings.Margins.Left)
        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandRechts", Me.storedPageSettings.Margins.Right)
        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandOben", Me.storedPageSettings.Margins.Top)
        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandUnten", Me.storedPageSettings.Margins.Bottom)
        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "Orientierung", Me.storedPageSettings.Landscape)
        ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "Duplex", CInt(Me.storedPageSettings.PrinterSettings.Duplex))


    End Sub

    ''' <summary>
    ''' Missing keys leave the defaults of a new PageSettings in place, except Duplex, which falls
    ''' back to Duplex.Default. A non-numeric margin or duplex value makes Parse throw during form
    ''' load.
    ''' </summary>
    Private Sub loadPageSettings()

        If Me.storedPageSettings Is Nothing Then

            Me.storedPageSettings = New System.Drawing.Printing.PageSettings

        End If

        Dim myWert As String
        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandLinks")
        If Not myWert = "" Then

            Me.storedPageSettings.Margins.Left = System.Integer.Parse(myWert)

        End If

        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandRechts")
        If Not myWert = "" Then

            Me.storedPageSettings.Margins.Right = System.Integer.Parse(myWert)

        End If

        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandOben")
        If Not myWert = "" Then

            Me.storedPageSettings.Margins.Top = System.Integer.Parse(myWert)

        End If

        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "RandUnten")
        If Not myWert = "" Then

            Me.storedPageSettings.Margins.Bottom = System.Integer.Parse(myWert)

        End If
        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "Orientierung")
        If Not myWert = "" Then

            ' A stored "0" is mapped to True and "-1" to False before parsing; the text "True" or
            ' "False" is parsed as it stands.
            Me.storedPageSettings.Landscape = System.Boolean.Parse(myWert.Replace("0", "True").Replace("-1", "false"))

        End If

        myWert = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "Duplex")
        If Not myWert = "" Then

            Me.storedPageSettings.PrinterSettings.Duplex = System.Int32.Parse(myWert)

        Else
            Me.storedPageSettings.PrinterSettings.Duplex = System.Drawing.Printing.Duplex.Default
        End If

    End Sub

    ''' <summary>
    ''' Lays out the checked rows in up to four columns sized to their widest text, with an optional
    ''' header and grid lines. Rows are taken from globalerZeilenCounter onward until the page is
    ''' full, and HasMorePages asks for another call while rows remain. aufbereiten is called again
    ''' for every page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd_terminsuche.PrintPage
        Dim y As Single
        Dim i As Integer
        Dim lines As Single = 0
        Dim zaeler As Integer = 0
        Dim BoxRect As RectangleF
        Dim LinePityer As Single
        Dim xLeft As Single
        Dim yTop As Single
        Dim lineCount As Integer
        Dim LineIsDelimiter As Boolean
        Dim zeilenInhalt As String()
        Dim maxLaenge As Single
        Dim aktZelle As Integer

        ' Column offsets are recalculated below from the measured widths; only the 0 of the first
        ' column stays.
        Dim Spalten() As Single = New Single() {0.0, 400.0, 800.0, 1600.0}
        Dim maximaleStringLaengen() As Single = New Single() {0.0, 0.0, 0.0, 0.0}

        xLeft = ev.MarginBounds.Left
        yTop = ev.MarginBounds.Top

        BoxRect = New RectangleF
        LineIsDelimiter = False
        lineCount = 2

        Dim withGridLines As Boolean = getPrintSettingWithLines

        'Max zeilen pro Seite; verfügbare Höhe des Druckbereichs durch die Höhe einer Zeile
        lines = ev.MarginBounds.Height / myFont.GetHeight(ev.Graphics)
        ' For example, a printable height of 1000 and a font height of 16 give 62.5, floored to 62
        ' rows; the header then takes 2 of them.
        lines = Math.Floor(lines) '(Abgrunden)


        'Die zu druckenden Ressourcen holen
        Dim zuDruckendeRessourcen As ArrayList = Me.aufbereiten(False)
        If zuDruckendeRessourcen Is Nothing Then Exit Sub


        'Berechnen der größten vorkommenden Strings--------------------------------------------------------------
        For i = 0 To zuDruckendeRessourcen.Count - 1

            zeilenInhalt = CType(zuDruckendeRessourcen.Item(i), String())
            For cell As Integer = 0 To CInt(UBound(zeilenInhalt))

                maxLaenge = ev.Graphics.MeasureString(zeilenInhalt(cell), myFont).ToSize.Width

                If maxLaenge > maximaleStringLaengen(cell) Then

                    maximaleStringLaengen(cell) = maxLaenge

                End If

            Next

        Next

        'Avoid overlapping of strings
        For aktZelle = 0 To UBound(Spalten)
            ' Ten units of padding per column. Widths 80, 120, 300 and 60 become 90, 130, 310 and
            ' 70, giving column offsets 0, 90, 220 and 530.
            maximaleStringLaengen(aktZelle) = maximaleStringLaengen(aktZelle) + 10
        Next

        'Restplatz auf z.B: Anmerkungsspalte umlegen
        If ev.MarginBounds.Width < maximaleStringLaengen(0) + maximaleStringLaengen(1) + maximaleStringLaengen(2) + maximaleStringLaengen(3) Then
            ' If the four columns do not fit, the third column gets whatever width is left. With a
            ' printable width of 500 and the widths above, it shrinks from 310 to 500 - 290 = 210.
            maximaleStringLaengen(2) = ev.MarginBounds.Width - (maximaleStringLaengen(0) + maximaleStringLaengen(1) + maximaleStringLaengen(3))
        End If

        'Addieren der Positionierungen in der Spalten()
        For aktZelle = 1 To UBound(Spalten)

            Spalten(aktZelle) = maximaleStringLaengen(aktZelle - 1) + Spalten(aktZelle - 1)

        Next


        'Header
        If getPrintSettingWithHeader() Then

            BoxRect.X = xLeft
            BoxRect.Y = yTop
            BoxRect.Height = myFont.GetHeight(ev.Graphics)
            ' This is used as the right-hand x coordinate for the rule under the header, so it
            ' adds the left margin to the printable width.
            BoxRect.Width = ev.MarginBounds.Width + xLeft

            ev.Graphics.DrawString(getPrintHeader(), myFont, System.Drawing.Brushes.Black, BoxRect)

            'Linie unter der Überschrift drucken
            y = yTop + myFont.GetHeight(ev.Graphics) + (myFont.GetHeight(ev.Graphics) / 2) 'Breiter Rahmen Top-Linie im ersten Block
            ev.Graphics.DrawLine(System.Drawing.Pens.Black, xLeft, y, BoxRect.Width, y)

            'Zeilenanzahl für die Aufzählung um 2 verringern weil eine Linie und eine Leerzeile entstanden ist
            lines = lines - lineCount

        Else

            ' Without a header, rows start at the top margin and the full row count is available.
            lineCount = 0

        End If

        While zaeler < lines


            'Prüfen, ob noch Zeilen da sind
            If globalerZeilenCounter < zuDruckendeRessourcen.Count Then
                zeilenInhalt = CType(zuDruckendeRessourcen.Item(globalerZeilenCounter), String())
            Else

                'Keine Zeilen mehr da. Also Loop beenden
                zeilenInhalt = Nothing
                Exit While

            End If

            ' lineCount shifts every row down by the two header lines when the header is printed.
            LinePityer = yTop + ((zaeler + lineCount) * myFont.GetHeight(ev.Graphics))

            ' A row whose first cell is "-" becomes a horizontal rule across each cell when grid
            ' lines are on; without grid lines its text is printed as usual.
            If zeilenInhalt(0) = "-" Then
                LineIsDelimiter = True
            Else
                LineIsDelimiter = False
            End If


            For zelle As Integer = 0 To UBound(zeilenInhalt)

                BoxRect.X = xLeft + Spalten(zelle)
                BoxRect.Y = LinePityer
                BoxRect.Height = myFont.GetHeight(ev.Graphics)
                BoxRect.Width = maximaleStringLaengen(zelle)

                If LineIsDelimiter And withGridLines Then
                    y = BoxRect.Y + (BoxRect.Height / 2) 'Breiter Rahmen Top-Linie im ersten Blockedging
                    ev.Graphics.DrawLine(System.Drawing.Pens.Black, BoxRect.X, y, BoxRect.X + BoxRect.Width, y)
                Else
                    ev.Graphics.DrawString(zeilenInhalt(zelle), myFont, System.Drawing.Brushes.Black, BoxRect)
                End If

                'Soll die äußere senkrechte Linie vorher gedruckt werden
                If zelle > 0 And withGridLines Then

                    ev.Graphics.DrawLine(System.Drawing.Pens.Black, BoxRect.X, BoxRect.Y, BoxRect.X, BoxRect.Y + BoxRect.Height)

                End If

            Next


            zaeler = zaeler + 1
            globalerZeilenCounter = globalerZeilenCounter + 1


        End While
        ' Another page is requested only while rows remain after this page.
        If globalerZeilenCounter < zuDruckendeRessourcen.Count Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Sets all visible captions through i18n.
    ''' </summary>
    Private Sub setContext()

        Me.Text = i18n("Date Search")
        btn_suche.Text = i18n("Search")
        btn_seite.Text = i18n("Page Setup")
        btn_schrift.Text = i18n("Font")
        btn_preview.Text = i18n("Preview")
        btn_drucken.Text = i18n("Print")
        btn_1Monat.Text = "1 " & i18n("Month")
        btn_1Woche.Text = "1 " & i18n("Week")
        btn_2Wochen.Text = "2 " & i18n("Weeks")
        cbx_mitUhrzeit.Text = i18n("consider time?")
        lbl_bisD.Text = i18n("till:")
        lbl_bisT.Text = i18n("till:")
        lbl_von.Text = i18n("Period from:")
        lbl_suchwort.Text = i18n("Searchpattern:")
        lbl_zeit.Text = i18n("Time from:")

    End Sub

#End Region

    ''' <summary>
    ''' Fetches the current patient number over DDE and runs the search for it right away.
    ''' </summary>
    Private Sub btn_aktuellenPatLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aktuellenPatLaden.Click

        Try
            Me.txt_QMedPatID.Text = SendQMedDDERequest("SBPRAXIS.F_PAT.PA_ID")
            Me.btn_suche_Click(New Object, New System.EventArgs)
        Catch ex As Exception
            ' On failure the number is set to "0", the result list is cleared and the error is shown.
            Me.txt_QMedPatID.Text = "0"
            Me.clst_ergebnis.Items.Clear()
            Me.btn_suche.Enabled = True
            MessageBox.Show(ex.Message, i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub pd_Terminzettel_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd_Terminzettel.PrintPage

        Dim x As Single = 0
        Dim i As Integer = 0
        Dim Ausgabe As String = Nothing
        Dim HoeheZeile As Integer

        Dim Box As RectangleF
        Dim Liste As ArrayList

        HoeheZeile = CInt(myFont.GetHeight(ev.Graphics))

        'Zeilen pro Seite:
        x = ev.MarginBounds.Height / myFont.GetHeight(ev.Graphics)
        x = Math.Floor(x) '(Abgrunden)

        'Holen der Liste welche gedruckt werden soll
        Liste = Me.aufbereiten(True)

        If Liste.Count < 1 Then
            MessageBox.Show("Es wurden keine Termine gewählt.")
            Exit Sub

        End If

        Dim currentPat As ClassTermin = Liste.Item(0)

        For Each CheckTermin As ClassTermin In Liste

            If CheckTermin.Pat_NR_AIS <> currentPat.Pat_NR_AIS Then

                MessageBox.Show("Ein Terminzettel kann nur gedruckt werden wenn die gewählten Termine nur zu einem Patienten gehören. Der Druck wird abgebrochen")
                Exit Sub

            End If

        Next

        'Daten eines Patienten Zeile x --------------------------------------------------------------
        i = 0
        ' Each line's top is the top margin plus line number times HoeheZeile, with the line
        ' height rounded to an integer.
        Box = New RectangleF(ev.MarginBounds.X, ev.MarginBounds.Y + (i * HoeheZeile), ev.MarginBounds.Width, HoeheZeile)
        ev.Graphics.DrawString("Termine für:", myFont, System.Drawing.Brushes.Black, Box)

        i = i + 2
        Box.Y = ev.MarginBounds.Y + (i * HoeheZeile)
        ev.Graphics.DrawString(currentPat.PatName_text, myFont, System.Drawing.Brushes.Black, Box)
        i = i + 2
        Box.Y = ev.MarginBounds.Y + (i * HoeheZeile)
        ev.Graphics.DrawString("PatNr.: " & currentPat.Pat_NR_AIS, myFont, System.Drawing.Brushes.Black, Box)

        i = i + 4
        Dim ActTermin As ClassTermin
        While i < x

            If globalerZeilenCounter < Liste.Count Then
                ' Ausgabe stays set when the page filled; with the row counter it decides
                ' HasMorePages.
                Ausgabe = Liste.Item(globalerZeilenCounter).gettext
                ActTermin = Liste.Item(globalerZeilenCounter)
            Else
                Ausgabe = Nothing
                Exit While
            End If

            Box.Y = ev.MarginBounds.Y + (i * HoeheZeile)

            ' One line per appointment: start date, start time, text and the resource summary from
            ' GetPrintRessourcenZuTermin.
            ev.Graphics.DrawString(ActTermin.getDatumVon.ToShortDateString & " (" & ActTermin.getDatumVon.ToShortTimeString & ") " & _
                                   ActTermin.getText & " [" & Me.GetPrintRessourcenZuTermin(ActTermin) & "]", _
                                   myFont, System.Drawing.Brushes.Black, Box)

            i = i + 1
            globalerZeilenCounter = globalerZeilenCounter + 1

        End While

        ' Another page asks the user to load a new slip form first.
        If Not Ausgabe Is Nothing AndAlso globalerZeilenCounter < Liste.Count Then
            MessageBox.Show("Bitte legen Sie ein weiteres Terminzettelformular ein.")
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the resource part of a slip line. If the first resource is primary, all resources are
    ''' listed, separated by commas. Otherwise the primary resources are listed and the first
    ''' resource follows in parentheses, so primaries A and B with first resource R give "A, B (R)".
    ''' </summary>
    Private Function GetPrintRessourcenZuTermin(ByVal Termin As ClassTermin) As String

        Dim out As String = ""
        Dim res As ClassRessource, resprim As ClassRessource

        res = getRessourceZuID(Termin.itemRessource(0))

        If res.isPrimary Then

            For i As Integer = 0 To Termin.countRessourcen - 1
                res = getRessourceZuID(Termin.itemRessource(i))
                out = out & res.getName & ", "
            Next

            ' Cuts off the trailing ", " from the last name.
            out = out.Substring(0, out.Length - 2)

        Else

            For i As Integer = 0 To Termin.countPrimaryRessourcen - 1
                resprim = getRessourceZuID(Termin.itemPrimaryRessource(i))
                out = out & resprim.getName & ", "
            Next

            ' With no primary resources, out is empty and only the first resource is shown.
            If out.Length > 0 Then out = out.Substring(0, out.Length - 2)
            out = out & " (" & res.getName & ")"

        End If

        Return out

    End Function

    ''' <summary>
    ''' Previews only when at least one result is checked, and resets the row counter so the slip
    ''' starts at the first appointment.
    ''' </summary>
    Private Sub btn_TerminzPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TerminzPreview.Click

        If Not CheckForSelectedAppointments() Then Exit Sub
        Dim Vorsch As New Windows.Forms.PrintPreviewDialog

        If Not (storedPageSettings Is Nothing) Then

            Me.pd_Terminzettel.DefaultPageSettings = storedPageSettings

        End If

        Vorsch.Document = Me.pd_Terminzettel

        globalerZeilenCounter = 0

        If (Vorsch.ShowDialog(Me) = DialogResult.OK) Then

        End If
        Vorsch.Dispose()

    End Sub

    ''' <summary>
    ''' DirektPrint skips the dialog and prints on the stored or last printer; the printer name is
    ''' saved only on the dialog path.
    ''' </summary>
    Private Sub btn_TerminzDruck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal DirektPrint As Boolean = False) Handles btn_TerminzDruck.Click

        If Not CheckForSelectedAppointments() Then
            MessageBox.Show("Es wurden keine Termine gefunden")
            Exit Sub
        End If

        Dim Dlg As New PrintDialog

        If Not (storedPageSettings Is Nothing) Then

            Me.pd_Terminzettel.DefaultPageSettings = storedPageSettings

        End If

        Dim LastPrinter As String

        LastPrinter = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "SelectedPrinter")
        If Not (LastPrinter = "") Then

            Me.pd_Terminzettel.PrinterSettings.PrinterName = LastPrinter

        End If

        Dlg.Document = Me.pd_Terminzettel

        If DirektPrint Then

            globalerZeilenCounter = 0
            pd_Terminzettel.Print()

        Else

            If Dlg.ShowDialog(Me) = DialogResult.OK Then

                globalerZeilenCounter = 0
                pd_Terminzettel.Print()

                ModuleINI.setSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "DruckenSuche", "SelectedPrinter", Dlg.PrinterSettings.PrinterName)

            End If

        End If

    End Sub

    ''' <summary>
    ''' True as soon as one entry is checked; an empty list gives False.
    ''' </summary>
    Private Function CheckForSelectedAppointments() As Boolean

        Dim Outvalue As Boolean = False

        For i As Integer = 0 To Me.clst_ergebnis.Items.Count - 1


            If Me.clst_ergebnis.GetItemChecked(i) Then

                Outvalue = True
                Exit For

            End If

        Next

        Return Outvalue

    End Function
    Private Sub FormTerminsuche_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown


        ' In this mode the form searches for the current patient over PrintMonate months, prints
        ' the slip without a dialog and closes right away.
        If PrintTerminZettel Then

            Me.dt_datumBis.Value = Me.dt_datumVon.Value.AddMonths(Me.PrintMonate)
            Me.btn_aktuellenPatLaden_Click(New Object, New System.EventArgs)
            Me.btn_TerminzDruck_Click(New Object, New System.EventArgs, True)
            Me.Close()

        End If

    End Sub
End Class
