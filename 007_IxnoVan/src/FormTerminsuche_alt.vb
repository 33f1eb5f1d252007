' Searches appointments by text and date range and narrows the hits by the resources checked in
' the panel and an optional time-of-day window. The form shows the hits in a checked list and
' prints the checked entries over as many pages as needed. myTerminList and clst_ergebnis stay
' aligned by index, so every search, edit and delete must update both in the same order.
' globalerZeilenCounter carries the print position from page to page and is reset before each
' print run. Margins and orientation are loaded from the INI file on Load and written back after a
' confirmed page setup.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports IxnoVan.ModuleLokalisierung
Imports IxnoVan.ModuleSystemTools
Imports IxnoVan.ModuleGlobal
Imports IxnoVan.ModuleDatenbank
Imports IxnoVan.ModuleProtokoll


Public Class FormTerminsuche_alt
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' Initialisierung
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Hier können weitere Initialisierungen nach dem Aufruf InitializeComponent() ausgeführt werden.

    End Sub

#End Region

    ''' <summary>
    ''' Used both to measure column widths and to draw every printed row, so a font chosen in the
    ''' dialog changes the layout and the page count.
    ''' </summary>
    Private myFont As New Font("Arial", 10)
    ''' <summary>
    ''' Index into the rows returned by aufbereiten of the next row to print; it survives between
    ''' PrintPage calls so each page continues where the last one stopped.
    ''' </summary>
    Private globalerZeilenCounter As Integer
    Private myComparer As New ClassTerminComparer
    ''' <summary>
    ''' Shared by page setup, print and preview; loadPageSettings creates it during Load.
    ''' </summary>
    Private storedPageSettings As Drawing.Printing.PageSettings
    ''' <summary>
    ''' Set by the change and delete handlers when the touched appointment lies in the current day
    ''' or week view; nothing in this form resets it.
    ''' </summary>
    Public istGeaendert As Boolean = False
    ''' <summary>
    ''' Built once by getTerminSucheContextMenu and reused for every later result list.
    ''' </summary>
    Private terminSucheContextMenu As ContextMenu
    ''' <summary>
    ''' Entry i belongs to line i of clst_ergebnis; the print, change and delete code all look up
    ''' appointments through this shared index.
    ''' </summary>
    Private myTerminList As ArrayList
    Const ZEITINTERVALL As Integer = 5
    ''' <summary>
    ''' Rebuilt from the panel checkboxes at each search and read by filterTermine.
    ''' </summary>
    Dim checkedResList As New ArrayList
    ''' <summary>
    ''' When True before the form loads, Load fills the list with the patient's current appointments
    ''' without a search.
    ''' </summary>
    Public withPatDates As Boolean = False


#Region " Aufbereitung "

    ''' <summary>
    ''' liest die Ergebnisliste aus und bereitet die zum Druck
    ''' gewählten Zeilen auf
    ''' </summary>
    ''' <returns>ein ArrayList mit Indexwert '1' und Elementen als Array</returns>
    ''' <remarks>
    ''' <para>Index-Grenzen von '0' bis 'System.Int32.MaxValue'</para>
    ''' <para>Element-Grenzen von '0' bis 'Length - 1'</para>
    ''' </remarks>
    Private Function aufbereiten() As ArrayList

        Dim myList As New ArrayList
        Dim i As Integer
        For i = 0 To clst_ergebnis.Items.Count - 1 Step 1
            If clst_ergebnis.GetItemChecked(i) Then
                myList.Add(myTerminList.Item(i))
            End If
        Next
        ' pd_PrintPage casts each element of this result to a String array and lays its cells out
        ' in four columns.
        Return convertToPrintlines(myList)

    End Function

#End Region


#Region " Button EreignisProzeduren "

    Private Sub btn_1Woche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1Woche.Click
        ' DateAdd keeps the time part of the start picker; only the end date moves seven days
        ' ahead.
        dt_datumBis.Value = DateAdd(DateInterval.Day, 7, dt_datumVon.Value)
    End Sub

    Private Sub btn_2Wochen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2Wochen.Click
        dt_datumBis.Value = DateAdd(DateInterval.Day, 14, dt_datumVon.Value)
    End Sub

    Private Sub btn_1Monat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1Monat.Click
        ' Adding a month with DateAdd clamps to the last valid day, so a start on 31 January gives
        ' an end on the last day of February.
        dt_datumBis.Value = DateAdd(DateInterval.Month, 1, dt_datumVon.Value)
    End Sub

    Private Sub btn_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_drucken.Click

        Dim printDlg As New PrintDialog
        ' Saved settings are put on the document before the dialog opens so the dialog and the
        ' printout both use them.
        If Not (storedPageSettings Is Nothing) Then pd_terminsuche.DefaultPageSettings = storedPageSettings
        printDlg.Document = pd_terminsuche
        If (printDlg.ShowDialog(Me) = DialogResult.OK) Then
            ' Restarts printing at the first row; pd_BeginPrint resets the counter as well.
            globalerZeilenCounter = 0
            pd_terminsuche.Print()
        End If

    End Sub

    Private Sub btn_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_preview.Click

        Dim PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
        PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        If Not (storedPageSettings Is Nothing) Then pd_terminsuche.DefaultPageSettings = storedPageSettings
        PrintPreviewDialog1.Document = pd_terminsuche
        ' The preview renders the pages through the same PrintPage handler, so the counter must
        ' start at zero here too.
        globalerZeilenCounter = 0
        If PrintPreviewDialog1.ShowDialog(Me) = DialogResult.OK Then
        End If
        PrintPreviewDialog1.Dispose()

    End Sub

    Private Sub btn_schrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schrift.Click

        Dim fontDlg As New FontDialog
        ' Preselects the current font so cancelling leaves myFont unchanged.
        fontDlg.Font = myFont
        If fontDlg.ShowDialog(Me) = DialogResult.OK Then
            myFont = fontDlg.Font
        End If

    End Sub

    Private Sub btn_seite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_seite.Click

        Dim pageSetup As New PageSetupDialog

        If storedPageSettings Is Nothing Then storedPageSettings = New PageSettings
        ' In metric regions the margins are converted from display units (hundredths of an inch)
        ' to tenths of a millimetre before the dialog shows them; 100 becomes 254.
        If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
            storedPageSettings.Margins = PrinterUnitConvert.Convert(storedPageSettings.Margins, PrinterUnit.Display, PrinterUnit.TenthsOfAMillimeter)
        End If
        pageSetup.PageSettings = storedPageSettings

        If pageSetup.ShowDialog(Me) = DialogResult.OK Then
            ' On OK the margins are kept as the dialog left them and written to the INI file.
            savePageSettings()
        ElseIf System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
            ' On cancel the earlier conversion is undone so the stored margins return to their
            ' previous values.
            storedPageSettings.Margins = PrinterUnitConvert.Convert(storedPageSettings.Margins, PrinterUnit.TenthsOfAMillimeter, PrinterUnit.Display)
        End If

    End Sub

    Private Sub btn_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_suche.Click

        Dim bisDatum As Date
        Dim vonDatum As Date
        Dim i As Integer
        Dim suchpattern As String = ""

        ' The button stays disabled while the search runs, and every early exit below enables it
        ' again.
        btn_suche.Enabled = False
        updateCheckedResList()
        If checkedResList.Count = 0 Then
            MessageBox.Show(i18n("no ressource selected!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btn_suche.Enabled = True
            Exit Sub
        End If
        ' Only the date parts are compared and searched; the time set on the pickers plays no
        ' part.
        vonDatum = dt_datumVon.Value.Date
        bisDatum = dt_datumBis.Value.Date
        If vonDatum > bisDatum Then
            MessageBox.Show(i18n("the end is not after the start!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btn_suche.Enabled = True
            Exit Sub
        End If
        suchpattern = txt_suche1.Text.Trim()
        ' An empty pattern is allowed only while the patient ID field is visible, which depends on
        ' the INI source setting read in Load.
        If suchpattern = "" And txt_QMedPatID.Visible = False Then
            MessageBox.Show(i18n("missing searchpattern!"), i18n("Date Search"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btn_suche.Enabled = True
            Exit Sub
        End If
        pd_terminsuche.DocumentName = "Terminsuche: '" & suchpattern & "' von " & Format(vonDatum, "dd.MM.yyyy") & " bis " & Format(bisDatum, "dd.MM.yyyy")

        ' The fourth argument is True only when no patient ID is entered.
        If Me.txt_QMedPatID.Text = "" Then
            myTerminList = DBGetTermineZuInhaltUndDatumsintervall(txt_suche1.Text.Trim(), vonDatum, bisDatum, True)
        Else
            myTerminList = DBGetTermineZuInhaltUndDatumsintervall(txt_suche1.Text.Trim(), vonDatum, bisDatum, False)
            Dim ct As ClassTermin
            ' Runs backwards so RemoveAt never shifts an entry that is still to be checked. An
            ' entry is kept only when its trimmed Pat_NR_AIS equals the entered ID exactly, and
            ' the entered text itself is not trimmed.
            For i = myTerminList.Count - 1 To 0 Step -1
                ct = CType(myTerminList.Item(i), ClassTermin)

                If ct.getText().Trim() = "Stop" Then
                End If
                If ct.Pat_NR_AIS.Trim() = Me.txt_QMedPatID.Text Then Continue For
                myTerminList.RemoveAt(i)
            Next
        End If

        ' Sorting happens before the list control is filled so display positions match list
        ' positions.
        myTerminList = filterTermine(myTerminList)
        myTerminList.Sort(myComparer)

        clst_ergebnis.Items.Clear()
        For i = 0 To myTerminList.Count - 1 Step 1
            Dim zwischenTermin As ClassTermin = CType(myTerminList.Item(i), ClassTermin)
            ' Every hit is added checked, so by default the printout contains all results.
            clst_ergebnis.Items.Add(zwischenTermin.getEintragListeKurz, True)
        Next
        If myTerminList.Count > 0 Then clst_ergebnis.ContextMenu = getTerminSucheContextMenu()

        btn_suche.Enabled = True

    End Sub

    Private Sub cbx_mitUhrzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_mitUhrzeit.CheckedChanged
        ' filterTermine reads this checkbox too, so the combos are editable only while their
        ' values are used.
        cmb_beginn.Enabled = cbx_mitUhrzeit.Checked
        cmb_ende.Enabled = cbx_mitUhrzeit.Checked
    End Sub

    Private Sub cmb_beginn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_beginn.SelectedIndexChanged
        ' Keeps the end after the begin. With begin 100 and end 96 the end becomes 101; with begin
        ' at the last index 287 the end is capped at 287.
        If cmb_beginn.SelectedIndex >= cmb_ende.SelectedIndex Then cmb_ende.SelectedIndex = Math.Min(cmb_ende.Items.Count - 1, cmb_beginn.SelectedIndex + 1)
    End Sub

    Private Sub dt_datumVon_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dt_datumVon.ValueChanged
        ' bis nur neu setzen, falls Datum negativ. Immer neu setzen
        ' führt zur Benutzerfreundlichkeit
        If DateDiff(DateInterval.Day, dt_datumVon.Value.Date, dt_datumBis.Value.Date) < 0 Then
            ' The end date is moved only when it would fall before the start; a later end the user
            ' chose is left alone.
            dt_datumBis.Value = dt_datumVon.Value
        End If
    End Sub

#End Region


#Region " Druck und Seite Einrichten"

    Private Sub FormTerminsuche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Page settings are loaded before any print dialog can use storedPageSettings.
        setContext()
        loadPageSettings()
        ' Without a valid printer, page setup, preview and font are disabled, while the print
        ' button stays enabled.
        If pd_terminsuche.PrinterSettings.IsValid = False Then
            btn_seite.Enabled = False
            btn_preview.Enabled = False
            btn_schrift.Enabled = False
        Else
            btn_seite.Enabled = True
            btn_preview.Enabled = True
            btn_schrift.Enabled = True
        End If
        ' Fills both combos on the five-minute grid, which contains the 08:00 and 16:00 entries
        ' selected next.
        initZeiten(CDate("00:00"), CDate("23:59"), ZEITINTERVALL)
        cmb_beginn.SelectedItem = "08:00"
        cmb_ende.SelectedItem = "16:00"
        ' If this changes the value, CheckedChanged fires and disables both time combos.
        cbx_mitUhrzeit.Checked = False
        ' The checkboxes must exist before updateCheckedResList reads them at search time.
        initPnlResCheckBoxen()
        If withPatDates Then initTermineWithPatDates()
        Dim ini_datei As String = getAppPath() & "Kalender.ini"
        ' The patient ID label and box are shown only when the Patientendaten/Quelle setting
        ' matches the one source value tested here.
        Select Case ModuleINI.getSetting(ini_datei, "Patientendaten", "Quelle")
            Case "Q-Med"
                Me.lbl_QMedPatID.Visible = True
                Me.txt_QMedPatID.Visible = True
            Case Else
                Me.lbl_QMedPatID.Visible = False
                Me.txt_QMedPatID.Visible = False
        End Select

    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles pd_terminsuche.PrintPage

        Dim texte As ArrayList
        ' Left offsets of the four columns; the start values are replaced by the cumulative widths
        ' computed below.
        Dim breite() As Single = New Single() {0.0F, 400.0F, 800.0F, 1600.0F}
        ' Holds the widest measured cell of each column, plus padding.
        Dim maxBreite() As Single = New Single() {0.0F, 0.0F, 0.0F, 0.0F}

        Dim linesPerPage As Single = 0
        Dim y As Single = 0
        Dim linecount As Integer = 0
        Dim x As Single = ev.MarginBounds.Left
        Dim yLen As Single
        Dim top As Single = ev.MarginBounds.Top
        Dim zeile() As String = Nothing
        Dim rectf As RectangleF
        Dim drawLine As Boolean = False
        Dim i, j As Integer
        Dim breitenKorrekturzeilen As Integer = 2
        Dim withLines As Boolean = getPrintSettingWithLines()
        Dim stringLen As Single

        ' Rows that fit between the margins, rounded down: a height of 900 with a 16 unit line
        ' gives 56.25, so 56 rows.
        linesPerPage = ev.MarginBounds.Height / myFont.GetHeight(ev.Graphics)
        linesPerPage = CSng(Math.Floor(linesPerPage))

        ' Rebuilt on every page from the current check marks; globalerZeilenCounter indexes into
        ' this fresh list.
        texte = aufbereiten() ' eigentlicher Text!!

        If (texte Is Nothing) Then Exit Sub

        ' max Breiten der Items bestimmen
        For j = 0 To texte.Count - 1
            zeile = CType(texte(j), String())
            For i = 0 To UBound(zeile)
                ' ToSize rounds the measured width to whole units before it is compared.
                stringLen = ev.Graphics.MeasureString(zeile(i), myFont).ToSize().Width
                If stringLen > maxBreite(i) Then maxBreite(i) = stringLen
            Next
        Next

        ' Breiten um Abstand erweitern und ggf. an die Seitenbreite anpassen
        For i = 0 To UBound(breite)
            maxBreite(i) += 10
        Next
        ' If the padded columns are wider than the page, only the third column shrinks. Widths
        ' 110, 210, 500 and 110 on an 800 wide page make it 800 - 430 = 370, and DrawString fits
        ' its text inside that rectangle.
        If ev.MarginBounds.Width < maxBreite(0) + maxBreite(1) + maxBreite(2) + maxBreite(3) Then
            maxBreite(2) = ev.MarginBounds.Width - (maxBreite(0) + maxBreite(1) + maxBreite(3))
        End If

        ' neue Breiten für die einzelnen Zellen bestimmen
        For i = 1 To UBound(breite)
            ' Offsets are running sums: widths 110, 210 and 370 give offsets 0, 110, 320 and 690.
            breite(i) = maxBreite(i - 1) + breite(i - 1)
        Next

        ' The header is drawn on every page. It takes two row heights, with a rule one and a half
        ' lines below the top.
        If getPrintSettingWithHeader() Then
            ' Kopf der Terminliste drucken
            rectf.X = x
            rectf.Y = top
            rectf.Height = myFont.GetHeight(ev.Graphics)
            ' This width is also used as the right end x coordinate of the header rule.
            rectf.Width = ev.MarginBounds.Width + x
            ev.Graphics.DrawString(getPrintHeader(), myFont, Brushes.Black, rectf)
            yLen = top + myFont.GetHeight(ev.Graphics) + myFont.GetHeight(ev.Graphics) / 2
            ev.Graphics.DrawLine(Pens.Black, x, yLen, rectf.Width, yLen)
            ' breitenKorrekturzeilen shifts every row down by the two header lines; without a
            ' header it is set to zero so rows start at the top margin.
            linesPerPage = linesPerPage - breitenKorrekturzeilen
        Else
            breitenKorrekturzeilen = 0
        End If

        ' Die Einträge der Tagesliste drucken
        While linecount < linesPerPage
            If globalerZeilenCounter < texte.Count Then
                zeile = CType(texte(globalerZeilenCounter), String())
            Else
                zeile = Nothing
                Exit While
            End If
            y = top + (linecount + breitenKorrekturzeilen) * myFont.GetHeight(ev.Graphics)
            ' A row whose first cell is "-" is a separator. It is drawn as horizontal lines when
            ' the line setting is on and as its text otherwise.
            If zeile(0) = "-" Then drawLine = True Else drawLine = False
            For j = 0 To UBound(zeile)
                rectf.X = x + breite(j)
                rectf.Y = y
                rectf.Height = myFont.GetHeight(ev.Graphics)
                rectf.Width = maxBreite(j)
                If drawLine And withLines Then
                    yLen = rectf.Y + rectf.Height / 2
                    ev.Graphics.DrawLine(Pens.Black, rectf.X, yLen, rectf.X + rectf.Width, yLen)
                Else
                    ev.Graphics.DrawString(zeile(j), myFont, Brushes.Black, rectf)
                End If
                ' Vertical lines go at the left edge of every column except the first.
                If j > 0 And withLines Then ev.Graphics.DrawLine(Pens.Black, rectf.X, rectf.Y, rectf.X, rectf.Y + rectf.Height)
            Next
            linecount += 1
            ' Moving the shared counter forward lets the next PrintPage call resume after the last
            ' row drawn.
            globalerZeilenCounter += 1
        End While

        ' zeile is still set only when the loop stopped because the page was full; another page
        ' is requested only if rows remain.
        If zeile IsNot Nothing AndAlso globalerZeilenCounter < texte.Count Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If

    End Sub

    Private Sub pd_BeginPrint(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintEventArgs) Handles pd_terminsuche.BeginPrint
        ' Each print run, including the rendering for the preview, starts again from the first
        ' row.
        globalerZeilenCounter = 0
    End Sub

    ''' <summary>
    ''' Sets the localized captions with i18n; lbl_bisD and lbl_bisT get the same text.
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Date Search")
        Me.btn_suche.Text = i18n("Search")
        Me.btn_seite.Text = i18n("Page Setup")
        Me.btn_schrift.Text = i18n("Font")
        Me.btn_preview.Text = i18n("Preview")
        Me.btn_drucken.Text = i18n("Print")
        Me.btn_1Monat.Text = "1 " & i18n("Month")
        Me.btn_1Woche.Text = "1 " & i18n("Week")
        Me.btn_2Wochen.Text = "2 " & i18n("Weeks")
        Me.cbx_mitUhrzeit.Text = i18n("consider time?")
        Me.lbl_bisD.Text = i18n("till:")
        Me.lbl_bisT.Text = i18n("till:")
        Me.lbl_von.Text = i18n("Period from:")
        Me.lbl_suchwort.Text = i18n("Searchpattern:")
        Me.lbl_zeit.Text = i18n("Time from:")
    End Sub

#End Region

#Region " PageSetting speichern und laden "

    ''' <summary>
    ''' Writes margins and orientation to section DruckenSuche under the same five keys that
    ''' loadPageSettings reads.
    ''' </summary>
    Private Sub savePageSettings()

        ModuleINI.setSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandLinks", storedPageSettings.Margins.Left)
        ModuleINI.setSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandRechts", storedPageSettings.Margins.Right)
        ModuleINI.setSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandOben", storedPageSettings.Margins.Top)
        ModuleINI.setSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandUnten", storedPageSettings.Margins.Bottom)
        ModuleINI.setSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "Orientierung", storedPageSettings.Landscape)

    End Sub

    ''' <summary>
    ''' A key that is missing or empty leaves the default value of the new PageSettings in place.
    ''' </summary>
    Private Sub loadPageSettings()

        If storedPageSettings Is Nothing Then storedPageSettings = New PageSettings
        Dim iniString As String
        iniString = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandLinks")
        If iniString <> "" Then storedPageSettings.Margins.Left = Integer.Parse(iniString)

        iniString = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandRechts")
        If iniString <> "" Then storedPageSettings.Margins.Right = Integer.Parse(iniString)

        iniString = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandOben")
        If iniString <> "" Then storedPageSettings.Margins.Top = Integer.Parse(iniString)

        iniString = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "RandUnten")
        If iniString <> "" Then storedPageSettings.Margins.Bottom = Integer.Parse(iniString)

        iniString = ModuleINI.getSetting(getAppPath() & "Kalender.ini", "DruckenSuche", "Orientierung")
        If iniString <> "" Then storedPageSettings.Landscape = Boolean.Parse(iniString)

    End Sub

#End Region

#Region " Filtern "

    ''' <summary>
    ''' Filters in two stages: first by resource, then, only when time filtering is on, by time of
    ''' day.
    ''' </summary>
    Private Function filterTermine(ByVal myList As ArrayList) As ArrayList

        Dim filtered As New ArrayList
        Dim i, j As Integer
        Dim myTermin As ClassTermin
        Dim zeitFilterList As ArrayList
        Dim myVon, myBis As Long
        zeitFilterList = New ArrayList

        For i = 0 To myList.Count - 1
            myTermin = CType(myList(i), ClassTermin)
            ' An appointment is kept when it uses at least one checked resource; Exit For stops a
            ' second match from adding it twice.
            For j = 0 To checkedResList.Count - 1
                Dim r As ClassRessource = CType(checkedResList(j), ClassRessource)
                If myTermin.isVorhanden(r) Then
                    filtered.Add(myTermin)
                    Exit For
                End If
            Next

        Next

        If cbx_mitUhrzeit.Checked Then
            ' Runs backwards so RemoveAt does not skip the next entry.
            For i = filtered.Count - 1 To 0 Step -1

                myTermin = CType(filtered(i), ClassTermin)
                ' Only the time of day is compared. With 08:00 to 16:00, an appointment from 07:55
                ' gives myVon = -5 and is removed, while 08:00 to 16:00 gives 0 and 0 and is kept.
                myVon = DateDiff(DateInterval.Minute, TimeValue(cmb_beginn.SelectedItem), TimeValue(myTermin.getDatumVon))
                myBis = DateDiff(DateInterval.Minute, TimeValue(myTermin.getDatumBis), TimeValue(cmb_ende.SelectedItem))
                If myVon < 0 Or myBis < 0 Then filtered.RemoveAt(i)

            Next
        End If

        Return filtered

    End Function

#End Region

#Region " Init "

    ''' <summary>
    ''' Creates one checkbox per resource in the panel; updateCheckedResList later maps them back to
    ''' resources by their caption.
    ''' </summary>
    Private Sub initPnlResCheckBoxen()

        Dim i As Integer
        For i = 0 To getAlleRessourcen.Count - 1 Step 1
            ModuleGlobal.initCheckBox(pnl_cbx_ressourcen, getAlleRessourcen.Item(i), True, i, False)
        Next

    End Sub

    ''' <summary>
    ''' Adds each grid time from start while ende is still ahead of it. With 00:00, 23:59 and 5
    ''' minutes this gives 288 entries from 00:00 to 23:55.
    ''' </summary>
    Private Sub initZeiten(ByVal start As Date, ByVal ende As Date, ByVal intervall As Integer)

        Dim i As Date

        i = start
        Do While DateDiff("n", i, ende) > 0
            cmb_beginn.Items.Add(Format(i, "HH:mm"))
            cmb_ende.Items.Add(Format(i, "HH:mm"))
            i = DateAdd("n", intervall, i)
        Loop

    End Sub

    ''' <summary>
    ''' Controls that are not checkboxes make the cast throw; the empty Catch skips them.
    ''' </summary>
    Private Sub updateCheckedResList()
        checkedResList.Clear()
        Dim i As Integer
        For i = 0 To pnl_cbx_ressourcen.Controls.Count - 1
            Try
                Dim cbx As CheckBox = CType(pnl_cbx_ressourcen.Controls(i), CheckBox)
                If cbx.Checked Then checkedResList.Add(getRessourceZuName(cbx.Text))
            Catch

            End Try
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Builds the list from the IDs of the patient's current appointments and skips any ID for
    ''' which DBGetTerminZuID returns Nothing. If none remain, a message is shown and the list
    ''' control is left untouched.
    ''' </summary>
    Private Sub initTermineWithPatDates()
        myTerminList = New ArrayList
        Dim i As Integer
        For i = 0 To alleAktuellenTermineEinesPatienten.Count - 1
            Dim id As Integer = alleAktuellenTermineEinesPatienten(i)
            Dim ct As ClassTermin = DBGetTerminZuID(id, Nothing, False)
            If ct IsNot Nothing Then myTerminList.Add(ct)
        Next
        If myTerminList.Count = 0 Then
            MessageBox.Show(i18n("the actual datelist is empty"))
            Exit Sub
        End If
        ' Sorted before display so list positions match, just as in btn_suche_Click.
        myTerminList.Sort(myComparer)
        clst_ergebnis.Items.Clear()
        For i = 0 To myTerminList.Count - 1 Step 1
            Dim tmpTermin As ClassTermin = CType(myTerminList.Item(i), ClassTermin)
            clst_ergebnis.Items.Add(tmpTermin.getEintragListeKurz, True)
        Next
        If myTerminList.Count > 0 Then clst_ergebnis.ContextMenu = getTerminSucheContextMenu()
    End Sub

    ''' <summary>
    ''' Item 0 is Change and item 1 is Delete; the Popup handler enables both only while a line is
    ''' selected.
    ''' </summary>
    Private Function getTerminSucheContextMenu() As ContextMenu

        If terminSucheContextMenu Is Nothing Then
            terminSucheContextMenu = New ContextMenu
            Dim menu1 As New MenuItem
            Dim menu2 As New MenuItem
            menu1.Text = i18n("Change")
            AddHandler menu1.Click, AddressOf terminSucheChangeMenuClick
            menu2.Text = i18n("Delete")
            AddHandler menu2.Click, AddressOf terminSucheDeleteMenuClick
            terminSucheContextMenu.MenuItems.Add(menu1)
            terminSucheContextMenu.MenuItems.Add(menu2)
            AddHandler terminSucheContextMenu.Popup, AddressOf terminSucheContextMenu_Popup
        End If

        Return terminSucheContextMenu

    End Function

    Private Sub terminSucheContextMenu_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If clst_ergebnis.SelectedIndex = -1 Then
            terminSucheContextMenu.MenuItems(0).Enabled = False
            terminSucheContextMenu.MenuItems(1).Enabled = False
        Else
            terminSucheContextMenu.MenuItems(0).Enabled = True
            terminSucheContextMenu.MenuItems(1).Enabled = True
        End If

    End Sub

    Private Sub terminSucheChangeMenuClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The selected line's index is also the appointment's index in myTerminList.
        Dim index As Integer = clst_ergebnis.SelectedIndex
        If index = -1 Then Exit Sub
        If myTerminList.Count = 0 Then Exit Sub
        If index > myTerminList.Count Then Exit Sub
        ' The global timer is paused while the dialog is open and then set back to
        ' mitAktualisierung.
        globalerTimerAkt.Enabled = False
        Dim frmTerminChange As New FormTermin(bCheckRessourcenVerfuegbarkeit)
        Dim zuVeraenderndenTermin As ClassTermin = CType(myTerminList.Item(index), ClassTermin)
        ' Folgende geänderte Logik:
        ' Hintergrund:  JEDER Termin, der aus der Trefferliste heraus in FormTermin 
        '               geändert (oder angeklickt) und erfolgreich gespeichert wurde, 
        '               führte damals zu einer unvermeidbaren Ansicht-Aktualisierung!
        Dim aktualisierungErforderline As Boolean = False
        Dim aktualisierungErforderlineWoche As Boolean = False
        frmTerminChange.setTermin(zuVeraenderndenTermin)
        ' A view refresh is needed when the appointment is valid on aktuellerTag, or when it uses
        ' wochenRes and starts or ends in aktuellerMonat. The test runs before and after the
        ' dialog, so either the old or the new values of the object can set istGeaendert.
        If zuVeraenderndenTermin.isValidAt(aktuellerTag) Then
            aktualisierungErforderline = True
        End If
        If zuVeraenderndenTermin.isVorhanden(wochenRes) Then
            If aktuellerMonat = zuVeraenderndenTermin.getDatumVon.Month Or _
               aktuellerMonat = zuVeraenderndenTermin.getDatumBis.Month Then aktualisierungErforderlineWoche = True
        End If
        If frmTerminChange.ShowDialog(ParentForm) = Windows.Forms.DialogResult.OK Then
            If aktualisierungErforderline Or aktualisierungErforderlineWoche Then
                istGeaendert = True ' nur veränderte Termine in der aktuell angezeigten Ansicht haben überhaupt Wirkung!
            End If
            '
            ' wichtige Erweiterung 20120210: Die Ansicht soll auch aktualisiert werden,
            '                                wenn der geänderte Termin aktuell sichtbar ist
            '
            If zuVeraenderndenTermin.isValidAt(aktuellerTag) Then
                aktualisierungErforderline = True
            End If
            If zuVeraenderndenTermin.isVorhanden(wochenRes) Then
                If aktuellerMonat = zuVeraenderndenTermin.getDatumVon.Month Or _
                   aktuellerMonat = zuVeraenderndenTermin.getDatumBis.Month Then aktualisierungErforderlineWoche = True
            End If
            If aktualisierungErforderline Or aktualisierungErforderlineWoche Then
                istGeaendert = True ' nur veränderte Termine in der aktuell angezeigten Ansicht haben überhaupt Wirkung!
            End If
            Log(i18n("Changed: ") & zuVeraenderndenTermin.getEintragListeKurz)
            ' Only the line text is refreshed; myTerminList keeps the same object the dialog
            ' worked on.
            clst_ergebnis.Items(index) = zuVeraenderndenTermin.getEintragListeKurz
        End If
        frmTerminChange.Dispose()
        globalerTimerAkt.Enabled = mitAktualisierung
    End Sub

    Private Sub terminSucheDeleteMenuClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim zuLoeschenderTermin As ClassTermin
        Dim index As Integer = clst_ergebnis.SelectedIndex
        If index = -1 Then Exit Sub
        If myTerminList.Count = 0 Then Exit Sub
        If index > myTerminList.Count Then Exit Sub
        Dim titel, text As String
        ' istSerie is read late-bound on the untyped list item and picks the series or single
        ' wording.
        If myTerminList.Item(index).istSerie Then
            titel = i18n("Delete date series")
            text = i18n("Are you sure to delete this date series?")
        Else
            titel = i18n("Delete date")
            text = i18n("Are you sure to delete this date?")
        End If
        ' When DEMO is set, lic.CheckIt is called instead and nothing is deleted.
        If DEMO Then
            lic.CheckIt(False, False)
        ElseIf MessageBox.Show(text, titel, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            globalerTimerAkt.Enabled = False
            zuLoeschenderTermin = CType(myTerminList.Item(index), ClassTermin)
            ' Folgende geänderte Logik:
            ' Hintergrund:  JEDER, der über die Trefferliste gelöscht wurde, 
            '               führte damals zu einer unvermeidbaren Ansicht-Aktualisierung!
            Dim aktualisierungErforderline As Boolean = False
            Dim aktualisierungErforderlineWoche As Boolean = False
            ' Same refresh test as in the change handler, but evaluated before deleting, because
            ' the appointment is gone afterwards.
            If zuLoeschenderTermin.isValidAt(aktuellerTag) Then
                aktualisierungErforderline = True
            End If
            If zuLoeschenderTermin.isVorhanden(wochenRes) Then
                If aktuellerMonat = zuLoeschenderTermin.getDatumVon.Month Or _
                   aktuellerMonat = zuLoeschenderTermin.getDatumBis.Month Then aktualisierungErforderlineWoche = True
            End If
            ' Both lists lose the same index only after the database delete succeeds, so they stay
            ' aligned.
            If DBDeleteTermin(zuLoeschenderTermin) Then
                If aktualisierungErforderline Or aktualisierungErforderlineWoche Then
                    istGeaendert = True ' nur veränderte Termine in der aktuell angezeigten Ansicht haben überhaupt Wirkung!
                End If
                Log(i18n("Deleted: ") & zuLoeschenderTermin.getEintragListeKurz)
                clst_ergebnis.Items.RemoveAt(index)
                myTerminList.RemoveAt(index)
            End If
            globalerTimerAkt.Enabled = mitAktualisierung
        End If
    End Sub


End Class
