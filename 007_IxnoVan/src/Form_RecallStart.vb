' Shows the recall entries that fall in a chosen date range as cards in a flow panel, and lets the
' user filter, sort, print, export and bulk-edit them. RefreshFlowControl is the hub. The date
' pickers, the preset menu items, the filter combo, the done-checkbox and the patient-number
' search all set form state and then call it, and it rebuilds the panel from the database.
' Printing, CSV export, the Q-Med list transfer, bulk delete, bulk done and sorting all work on
' the cards that are in the panel at that moment, not on a new query. For printing, PrintNow
' copies the card IDs into RIds, and PrintDocument_PrintPage walks them with IDcounter across
' pages, reloading each recall and patient for every row.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.IO
Imports System.Text
Imports Microsoft.Office.Interop

Partial Public Class Form_RecallStart

    ''' <summary>
    ''' The query range read by RefreshFlowControl. The ValueChanged handlers keep it in step with
    ''' the pickers, and the presets also set it directly.
    ''' </summary>
    Dim DatVon As Date
    Dim DatBis As Date
    Dim MyStyle As Class_FormStyle

    Dim PrintPages As Integer = 0
    ''' <summary>
    ''' The page number printed at the top of each page. PrintNow and BeginPrint reset it so every
    ''' job starts at page 1.
    ''' </summary>
    Dim PrintPage As Integer = 0
    ''' <summary>
    ''' A snapshot of the (ItemID, RecallID) pairs of the panel's cards, in panel order, taken when
    ''' printing starts. PrintPage reads it by IDcounter.
    ''' </summary>
    Dim RIds() As strucRecallIDs

    Public Sub New()
        InitializeComponent()
        ' The link is wired here with AddHandler rather than a Handles clause, so it is connected
        ' once for each form instance.
        AddHandler ll_PatFilter.LinkClicked, AddressOf ll_PatFilter_LinkClicked
    End Sub

    Private Sub Form_RecallStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyStyle = New Class_FormStyle(Me, "Recall - System")
        ' Defaults to a range from 7 days back to 14 days ahead, the same as the tsmi_1W2W preset.
        ' The first load of data waits until Shown, after the form is visible.
        CheckForIllegalCrossThreadCalls = False
        dtp_bis.Value = DateTime.Now.AddDays(14)
        dtp_von.Value = DateTime.Now.AddDays(-7)
        DatVon = dtp_von.Value
        DatBis = dtp_bis.Value
        timer_Start.Enabled = False
    End Sub

    Private Sub Form_RecallStart_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        RefreshFlowControl()
    End Sub

    ''' <summary>
    ''' SortID -1 means no patient filter. Any other value keeps only the cards of that patient
    ''' number.
    ''' </summary>
    Private Sub RefreshFlowControl(Optional ByVal SortID As Integer = -1)
        timer_Refresh.Enabled = False
        Dim ileLngth As Integer
        Dim ileCount As Integer
        Dim sFilter As String

        ' Val returns 0 for non-numeric text. With a limit of 0 no card is added, and the limit
        ' message at the end appears.
        ileLngth = Val(txt_MaxItem.Text)
        ileCount = 0
        Try
            sFilter = combo_Filter.Text
        Catch ex As Exception
            sFilter = "*"
        End Try

        ' The wait form stays up for the whole rebuild and is closed after the Try, even when an
        ' error was shown.
        WaitFormShow()
        WaitFormSetStyle(ProgressBarStyle.Marquee)

        Dim ArRecalls() As contrRecall = New contrRecall() {}
        Try
            ' Old cards are removed before the query runs, so after an error the panel stays
            ' empty.
            flow_Recalls.Controls.Clear()

            Dim ALL_Ids() As strucRecallIDs = DBRecall_GetRecallIDbyDate(DatVon, DatBis)
            Dim MyColl As Collection = New Collection
            Dim iMysTime As Integer
            If Not ALL_Ids Is Nothing Then
                Dim DT As Date = DateTime.Now()
                iMysTime = 0
                For Each m As strucRecallIDs In ALL_Ids
                    Dim RecA As contrRecall = New contrRecall
                    ' Each ID pair loads its recall separately, and only the first element of the
                    ' result is used.
                    RecA.Recall = DBRecall_GetRecall(m.RecallID)(0)
                    iMysTime = DateTime.Now.Subtract(DT).TotalMilliseconds
                    DT = DateTime.Now
                    RecA.Item_ID = m.ItemID
                    RecA.Width = flow_Recalls.Width - 25
                    RecA.Margin = New Padding(1)
                    RecA.CalculateFormItems()

                    'Liste der Recalls füllen
                    If Not combo_Filter.Items.Contains(RecA.Recall.Bez) Then
                        combo_Filter.Items.Add(RecA.Recall.Bez)
                    End If

                    'Jetzt noch die Detailansicht auswerten
                    If ileCount < ileLngth Then
                        If (RecA.Recall.Bez = sFilter) Or (sFilter = "*") Then
                            ' On the patient path the done-checkbox is not applied, because
                            ' Continue For skips the rest. A failing patient lookup drops the card
                            ' silently.
                            If SortID <> -1 Then
                                Try
                                    If RecA.MyPat.getPatientennummer = SortID Then
                                        MyColl.Add(RecA)
                                        ileCount += 1
                                    End If
                                    Continue For
                                Catch ex As Exception
                                    Continue For
                                End Try
                            End If
                            Try
                                ' When the checkbox is checked, only cards whose ShowForm is true
                                ' are added. An exception here also drops the card without a
                                ' message.
                                If cbx_ErledAusbl.Checked Then
                                    If RecA.ShowForm Then
                                        MyColl.Add(RecA)
                                        ileCount += 1
                                    End If
                                    Continue For
                                End If
                                MyColl.Add(RecA)
                                ileCount += 1
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next
            End If

            ' Collection is 1-based, hence mIli + 1. With no matches, ReDim to -1 gives an empty
            ' array, and AddRange then adds nothing.
            ReDim ArRecalls(MyColl.Count - 1)
            For mIli As Integer = 0 To MyColl.Count - 1
                ArRecalls(mIli) = MyColl.Item(mIli + 1)
            Next

            ' All cards are added in one AddRange call rather than one by one.
            flow_Recalls.Controls.AddRange(ArRecalls)

            tslbl_Eintr.Text = "Einträge: " & flow_Recalls.Controls.Count

            timer_Refresh.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Um die Recalls richtig darzustellen, öffnen Sie bitte das Fenster neu." & vbNewLine & ex.Message)
        End Try

        WaitFormClose()
        Me.Select()
        ' Also true when exactly the limit was reached, even if no further recall was waiting.
        If ileCount >= ileLngth Then
            MessageBox.Show("Die Anzeige der Recalls wurde nach " & txt_MaxItem.Text & " Elementen beendet!")
        End If
    End Sub

    Private Sub dtp_von_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_von.ValueChanged
        DatVon = dtp_von.Value
    End Sub

    Private Sub dtp_bis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_bis.ValueChanged
        DatBis = dtp_bis.Value
    End Sub

    Private Sub Form_RecallStart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps every card 25 pixels narrower than the panel, the same width they get when they
        ' are created.
        For Each CTR As contrRecall In flow_Recalls.Controls
            CTR.Width = flow_Recalls.Width - 25
        Next
    End Sub

    Private Sub timer_Refresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_Refresh.Tick
        'Enumertor mit For Each Schleifen überprüfen
        'entsprechend Auslösen
        For Each mControl As contrRecall In flow_Recalls.Controls
            If mControl.ControlRefresh Then
                RefreshFlowControl()
                ' Leaving at once matters, because the rebuild clears the Controls collection this
                ' loop is enumerating.
                Exit Sub
            End If
        Next
    End Sub

    Private Sub cbx_ErledAusbl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_ErledAusbl.CheckedChanged
        RefreshFlowControl()
    End Sub

    Private Sub timer_Start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_Start.Tick
        RefreshFlowControl()
        ' Switching itself off makes this timer act once each time it is enabled.
        timer_Start.Enabled = False
    End Sub

    Private Sub btn_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_drucken.Click
        PrintNow(False)
    End Sub

    ''' <summary>
    ''' Print True goes through the printer dialog to a printer, and False opens a preview. Margins
    ''' are in hundredths of an inch.
    ''' </summary>
    Private Sub PrintNow(ByVal Print As Boolean)
        PrintDocument.DocumentName = i18n("IxnoVan - Recalls")

        PageSetupDialog1.Document = PrintDocument
        PageSetupDialog1.EnableMetric = True
        PageSetupDialog1.PageSettings.Landscape = False
        PageSetupDialog1.PageSettings.Margins = New Margins(30, 30, 30, 30)

        ' RIds is rebuilt from the current panel order, so the printout follows the active filter
        ' and sort. ReDim Preserve grows it by one slot per card.
        ReDim RIds(-1)
        For Each mContrRecall As contrRecall In flow_Recalls.Controls
            ReDim Preserve RIds(RIds.Length)
            RIds(RIds.Length - 1).ItemID = mContrRecall.Item_ID
            RIds(RIds.Length - 1).RecallID = mContrRecall.Recall.id
        Next

        If RIds.Length > 0 Then
            ' Also reset in BeginPrint, which runs for each print job. That way a preview that
            ' renders again still starts at the first entry.
            IDcounter = 0
            PrintPage = 0

            If Print Then
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    PrintDocument.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                    PrintDocument.Print()
                Else
                    Return
                End If
            Else
                PrintPreviewDialog1.Document = PrintDocument
                PrintPreviewDialog1.ShowDialog()
                ' This is set after ShowDialog returns, so it only affects the next preview.
                PrintPreviewDialog1.ShowIcon = False
            End If

        Else
            MessageBox.Show("Keine Recalls gefunden!")
        End If
    End Sub

    Dim IDcounter As Integer
    ''' <summary>
    ''' Row index of the last entry row on a page. Entries use rows 2 to 87, which is 86 per page.
    ''' LineHeight is recomputed in PrintPage from RecallFontHeight.
    ''' </summary>
    Dim MaxLine As Integer = 87
    Dim LineHeight As Integer = 12
    ''' <summary>
    ''' Draws one page: the right-aligned page number, a header row with the Datum, Patient and
    ''' Beschreibung columns, a rule, and then one row per RIds entry from IDcounter onward. It sets
    ''' HasMorePages so that the print system calls it again for the rest.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        PrintPage += 1
        Dim Count As Integer
        Dim Seite As String = "Seite: " & PrintPage

        'Seite rechtsbündig
        Dim sf As New StringFormat
        sf.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        ' Far alignment in the full margin rectangle puts the page number at the top right, on the
        ' same row as the header.
        sf.Alignment = StringAlignment.Far

        Dim FontText As System.Drawing.Font
        FontText = New Font("Arial", RecallFontHeight, FontStyle.Bold, GraphicsUnit.Pixel)
        LineHeight = RecallFontHeight + 2

        Dim RectText As RectangleF
        RectText = New RectangleF(e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)
        e.Graphics.DrawString(Seite, FontText, Brushes.Black, RectText, sf)


        'Kopfzeile zeichnen
        Dim RectD As RectangleF 'Datum
        Dim RectTitelZs As RectangleF 'Titel
        Dim RectNamVo As RectangleF 'Name/Vorname


        ' The columns are fixed offsets from the left margin: date at 0 with a width of 60,
        ' patient at 70 with a width of 350, description at 420 with a width of 350.
        RectD = New RectangleF(e.MarginBounds.X, e.MarginBounds.Y + 0 * LineHeight, 60, LineHeight)
        RectNamVo = New RectangleF(e.MarginBounds.X + 70, e.MarginBounds.Y + 0 * LineHeight, 350, LineHeight)
        RectTitelZs = New RectangleF(e.MarginBounds.X + 420, e.MarginBounds.Y + 0 * LineHeight, 350, LineHeight)

        e.Graphics.DrawString("Datum", FontText, Brushes.Black, RectD)
        e.Graphics.DrawString("Patient", FontText, Brushes.Black, RectNamVo)
        e.Graphics.DrawString("Beschreibung", FontText, Brushes.Black, RectTitelZs)

        ' The header rule sits 5 units below the first row. This is why entries start at row 2,
        ' not row 1.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + 1 * LineHeight + 5, e.MarginBounds.X + e.MarginBounds.Width, e.MarginBounds.Y + 1 * LineHeight + 5)

        Count = 0
        Dim ileAnzahlHeader As Integer = 2
        For i As Integer = ileAnzahlHeader To MaxLine
            ' Once the entries run out, a closing rule is drawn under the last filled row and the
            ' page ends.
            If IDcounter >= RIds.Length Then
                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + i * LineHeight + LineHeight, e.MarginBounds.X + e.MarginBounds.Width, e.MarginBounds.Y + i * LineHeight + LineHeight)
                Exit For
            End If
            RectD = New RectangleF(e.MarginBounds.X, e.MarginBounds.Y + i * LineHeight, 60, LineHeight)
            RectNamVo = New RectangleF(e.MarginBounds.X + 70, e.MarginBounds.Y + i * LineHeight, 350, LineHeight)
            RectTitelZs = New RectangleF(e.MarginBounds.X + 420, e.MarginBounds.Y + i * LineHeight, 350, LineHeight)

            ' Each row reloads the recall and its patient from the database. Only the item whose
            ' id matches the stored ItemID is drawn. If none matches, the row stays blank, but
            ' IDcounter still advances.
            Dim REC As ClassRecall = DBRecall_GetRecall(RIds(IDcounter).RecallID)(0)
            Dim PatA As ClassPPPatient
            PatA = DBPat_LoadbyAIS(REC.PatID)
            For Each ILE As ClassRecallItem In REC.items
                If ILE.id = RIds(IDcounter).ItemID Then
                    e.Graphics.DrawString(ILE.DatRecall.ToShortDateString, FontText, Brushes.Black, RectD)
                    e.Graphics.DrawString(((PatA.getTitel() & " ").Trim & PatA.getVorname().Trim & " " & PatA.getNachname().Trim & " (#" & PatA.getPatientennummer().Trim & ") - Tel: " & PatA.getTel().Trim), FontText, Brushes.Black, RectNamVo)
                    e.Graphics.DrawString(REC.Bez.Trim & "(" & ILE.Bez & ")", FontText, Brushes.Black, RectTitelZs)
                End If
            Next

            ' A full page also gets a closing rule under its last row.
            If i = MaxLine Then
                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + i * LineHeight + LineHeight, e.MarginBounds.X + e.MarginBounds.Width, e.MarginBounds.Y + i * LineHeight + LineHeight)
            End If

            IDcounter += 1
            Count += 1
        Next i

        ' For example, 200 entries give page 1 with indexes 0 to 85, page 2 with 86 to 171, and
        ' page 3 with 172 to 199.
        If IDcounter < RIds.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        sf.Dispose()
        FontText.Dispose()
    End Sub

    Private Sub PrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        IDcounter = 0
        PrintPage = 0
    End Sub

    Private Sub tsmi_1Woche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_1Woche.Click
        ' Each preset sets the fields and the pickers, which also fires ValueChanged, and then
        ' reloads.
        DatVon = DateTime.Now.AddDays(-7)
        DatBis = DateTime.Now.AddDays(7)
        dtp_von.Value = DatVon
        dtp_bis.Value = DatBis
        RefreshFlowControl()
    End Sub

    Private Sub tsmi_1W2W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_1W2W.Click
        DatVon = DateTime.Now.AddDays(-7)
        DatBis = DateTime.Now.AddDays(14)
        dtp_von.Value = DatVon
        dtp_bis.Value = DatBis
        RefreshFlowControl()
    End Sub

    Private Sub tsmi_1w1m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_1w1m.Click
        DatVon = DateTime.Now.AddDays(-7)
        DatBis = DateTime.Now.AddMonths(1)
        dtp_von.Value = DatVon
        dtp_bis.Value = DatBis
        RefreshFlowControl()

    End Sub

    Private Sub tsmi_1w3m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_1w3m.Click
        DatVon = DateTime.Now.AddDays(-7)
        DatBis = DateTime.Now.AddMonths(3)
        dtp_von.Value = DatVon
        dtp_bis.Value = DatBis
        RefreshFlowControl()
    End Sub

    Private Sub tsmi_1m1w_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_1m1w.Click
        DatVon = DateTime.Now.AddMonths(-1)
        DatBis = DateTime.Now.AddDays(7)
        dtp_von.Value = DatVon
        dtp_bis.Value = DatBis
        RefreshFlowControl()
    End Sub

    Private Sub ManuelleAuswahlAnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManuelleAuswahlAnzeigenToolStripMenuItem.Click
        RefreshFlowControl()
    End Sub

    Private Sub tsbtn_NeuerRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtn_NeuerRecall.Click
        Dim myForm As frmNewRecall = New frmNewRecall()
        myForm.ShowDialog()
    End Sub

    Private Sub tsbtn_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtn_preview.Click
        PrintNow(False)
    End Sub

    Private Sub tsbtn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtn_print.Click
        PrintNow(True)
    End Sub

    Private Sub EinverständniserklärungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinverständniserklärungToolStripMenuItem.Click, ToolStripButton1.Click
        Dim myform As FormEinverständniserklärung = New FormEinverständniserklärung()
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    Private Sub combo_Filter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_Filter.SelectedIndexChanged
        RefreshFlowControl()
    End Sub

    ''' <summary>
    ''' Opens a dialog that may set EintragInBDat and change the form's Text. After it closes, each
    ''' card's patient is loaded into the current Q-Med list. When asked, a treatment-data entry
    ''' with that Text is also written.
    ''' </summary>
    Private Sub AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllePatientenDerAktuellenQMedListeAufrufenToolStripMenuItem.Click
        Dim myform As frmEingabeBehandlungsdaten = New frmEingabeBehandlungsdaten()
        myform.EintragInBDat = False
        myform.Text = "Recall Export: "
        ' With the "*" filter the title stays "Recall Export: ". Otherwise the filter name is
        ' appended and becomes the default entry text.
        If combo_Filter.Text = "*" Then
        Else
            myform.Text &= combo_Filter.Text
        End If
        myform.ShowDialog()
        pb_Wait.Visible = True
        pb_Wait.Value = 0
        Dim iValue As Integer = 0
        For Each mcontrol As contrRecall In flow_Recalls.Controls
            QMed_LoadPatToCurrentQMedList(mcontrol.Patient.getPatientennummer.Trim)
            ' The pause gives each DDE load 250 ms before the next one is sent.
            Thread.Sleep(250)
            If myform.EintragInBDat Then
                SetEintragInBehandlungsdaten(Val(mcontrol.Patient.getPatientennummer()), myform.Text)
            End If
            If flow_Recalls.Controls.Count > 1 Then
                ' Dividing by Count - 1 lets the last card reach 100. For example, 5 cards give 0,
                ' 25, 50, 75 and 100. A single card skips this to avoid dividing by zero.
                pb_Wait.Value = iValue * 100 / (flow_Recalls.Controls.Count - 1)
            End If
            iValue += 1
        Next
        pb_Wait.Visible = False
        MessageBox.Show("Fertig! Bitte vergessen Sie nicht Ihre Q-Med-Patienten-Liste mit F5 zu aktualisieren")
    End Sub

    Private Sub btn_SearchPatNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SearchPatNr.Click
        If txt_PatNr.Text <> "" Then
            Try
                ' Val turns non-numeric text into 0, so the search then looks for patient number
                ' 0.
                RefreshFlowControl(Val(txt_PatNr.Text))
            Catch ex As Exception
                MessageBox.Show("Die Patientennummer kann nicht ausgewertet werden.")
            End Try
        End If
    End Sub

    Private Sub ll_PatFilter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Lists only the recalls of the patient Q-Med has open, as a search for that patient number does.
        Dim QMedPat As ClassPPPatient = Module_DDE.GetQMedPatInfoVar()
        If QMedPat Is Nothing OrElse QMedPat.getPatientennummer.Trim = "" Then
            MessageBox.Show("Es ist kein Q-Med Patient geöffnet.")
        Else
            txt_PatNr.Text = QMedPat.getPatientennummer.Trim
            RefreshFlowControl(Val(txt_PatNr.Text))
        End If
    End Sub

    Private Sub btn_AllDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AllDelete.Click
        ' Two confirmations are needed, and both default to Cancel.
        If MessageBox.Show("Wollen Sie alle angezeigten Recalls löschen?" & vbNewLine & "Diese Aktion kann nicht rückgängig gemacht werden!", "Recalls löschen", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If MessageBox.Show("Alle angezeigten Recalls wirklich löschen?", "Recalls wirklich löschen", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                ' The loop runs backwards because disposing a card removes it from the panel,
                ' which shifts the later indexes. Each deletion removes the whole recall by its
                ' id, not only the shown item.
                For iIli As Integer = flow_Recalls.Controls.Count - 1 To 0 Step -1
                    Dim c As contrRecall = flow_Recalls.Controls.Item(iIli)
                    DBRecall_DelRecall(c.Recall.id)
                    c.Dispose()
                Next
            End If
        End If
    End Sub

    Private Sub btn_AllErledigt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AllErledigt.Click
        If MessageBox.Show("Alle angezeigten Recalls werden als erledigt gekennzeichnet.", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            For Each r As contrRecall In flow_Recalls.Controls
                ' The panel is not rebuilt here. The cards update only through their own
                ' SetErledigt.
                r.SetErledigt()
            Next
        End If
    End Sub

    Private Sub ExportIncsvDateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportIncsvDateiToolStripMenuItem.Click
        ' The same dialog as the Q-Med transfer decides whether each exported patient also gets a
        ' treatment-data entry.
        Dim myform As frmEingabeBehandlungsdaten = New frmEingabeBehandlungsdaten()
        myform.EintragInBDat = False
        myform.Text = "Recall Export: "
        If combo_Filter.Text = "*" Then
        Else
            myform.Text &= combo_Filter.Text
        End If
        myform.ShowDialog()
        Dim objStreamm As FileStream
        Dim objStreammWriter As StreamWriter
        Try
            Dim mySaveFile As SaveFileDialog = New SaveFileDialog()
            ' The suggested name replaces the dots in the short date with underscores. For
            ' example, a dd.MM.yyyy date becomes dd_MM_yyyyExport.csv on C:\.
            mySaveFile.FileName = "C:\" & (DateTime.Now.ToShortDateString() & "Export").Replace(".", "_") & ".csv"

            If mySaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                objStreamm = New FileStream(mySaveFile.FileName, FileMode.Create)
                ' The text is written in the QMedCodePage encoding. Each card gives one
                ' semicolon-separated row in the header's column order.
                objStreammWriter = New StreamWriter(objStreamm, System.Text.Encoding.GetEncoding(QMedCodePage))

                Dim Eintrag As String = ""
                Eintrag = "PatID;ANREDE;TITEL;ZUSATZ;VORNAME;NACHNAME;STR;PLZ;ORT"
                objStreammWriter.WriteLine(Eintrag)

                For Each rc As contrRecall In flow_Recalls.Controls
                    Eintrag = rc.Patient.getPatientennummer().Trim & ";"
                    Eintrag &= rc.Patient.getAnrede().Trim & ";"
                    Eintrag &= rc.Patient.getTitel().Trim & ";"
                    Eintrag &= rc.Patient.getNamenszusatz().Trim & ";"
                    Eintrag &= rc.Patient.getVorname().Trim & ";"
                    Eintrag &= rc.Patient.getNachname().Trim & ";"
                    Eintrag &= rc.Patient.getStrasse().Trim & ";"
                    Eintrag &= rc.Patient.getPlz().Trim & ";"
                    Eintrag &= rc.Patient.getOrt().Trim

                    objStreammWriter.WriteLine(Eintrag)

                    If myform.EintragInBDat Then
                        SetEintragInBehandlungsdaten(Val(rc.Patient.getPatientennummer()), myform.Text)
                    End If
                Next
                MessageBox.Show("Datei erfolgreich geschrieben:" & vbNewLine & mySaveFile.FileName)

            End If
        Catch ex As Exception
            MessageBox.Show("Fehler...")
        Finally
            Try

                ' The inner Try swallows the error when the writer was never created, for example
                ' after the save dialog was cancelled.
                objStreammWriter.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub SetEintragInBehandlungsdaten(ByVal PatID As Integer, ByVal Text As String)
        Dim sPraxisSTR As String
        ' Acts only when Patientendaten/Quelle in Kalender.ini is exactly "Q-Med". Any other
        ' source leaves the method without doing anything.
        sPraxisSTR = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
        Select Case sPraxisSTR
            Case "Q-Med"
                Dim SQLBeh As String
                ' Single quotes in Text are doubled for the SQL string literal. The date uses the
                ' first 6 characters of the short date plus characters 8 and 9, so a dd.MM.yyyy
                ' date becomes dd.MM.yy.
                SQLBeh = "Call procedure SBPRAXIS.P_COMMAND.NewBdatEntry2 ('rcl','" & Replace(Text, "'", "''") & "','',""" & DateTime.Now.ToShortDateString.Substring(0, 6) & DateTime.Now.ToShortDateString.Substring(8, 2) & """," & PatID & ",,,1)"
                SendQMedDDECommand(SQLBeh)
                ' Waits 250 ms after each DDE command before the next one is sent.
                Thread.Sleep(250)
        End Select
    End Sub

    Private Sub AufsteigendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufsteigendToolStripMenuItem.Click
        SortPatID(True)
    End Sub

    Private Sub AbsteigendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsteigendToolStripMenuItem.Click
        SortPatID(False)
    End Sub

    ''' <summary>
    ''' Bubble-sorts the current cards by Val of the patient number. After pass i, the last i+1
    ''' cards are in place. Equal numbers keep their relative order, because only strictly greater
    ''' or smaller pairs are swapped.
    ''' </summary>
    Private Sub SortPatID(ByVal aufsteigend As Boolean)
        Dim list() As contrRecall = New contrRecall() {}
        For Each rc As contrRecall In flow_Recalls.Controls
            ReDim Preserve list(list.Length)
            list(list.Length - 1) = rc
        Next

        For i As Integer = 0 To list.Length - 1
            For j As Integer = 0 To list.Length - 2 - i
                Dim a As contrRecall
                Dim b As contrRecall
                a = list(j)
                b = list(j + 1)
                If aufsteigend Then
                    ' Val reads leading digits, so a patient number without digits counts as 0 and
                    ' sorts first when ascending.
                    If Val(a.MyPat.getPatientennummer()) > Val(b.MyPat.getPatientennummer()) Then
                        list(j + 1) = a
                        list(j) = b
                    End If
                Else
                    If Val(a.MyPat.getPatientennummer()) < Val(b.MyPat.getPatientennummer()) Then
                        list(j + 1) = a
                        list(j) = b
                    End If
                End If
            Next
        Next

        ' The panel is emptied and refilled, so it shows the cards in list order (re-adding a
        ' control that is already in the panel does not move it under Mono).
        flow_Recalls.Controls.Clear()
        flow_Recalls.Controls.AddRange(list)
    End Sub

    Private Sub AufsteigendToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufsteigendToolStripMenuItem1.Click
        SortPatName(True)
    End Sub

    Private Sub AbsteigendToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsteigendToolStripMenuItem1.Click
        SortPatName(False)
    End Sub

    ''' <summary>
    ''' The same bubble sort as SortPatID, but it compares last names with String.Compare, which is
    ''' culture-sensitive and case-sensitive.
    ''' </summary>
    Private Sub SortPatName(ByVal aufsteigend As Boolean)
        Dim list() As contrRecall = New contrRecall() {}
        For Each rc As contrRecall In flow_Recalls.Controls
            ReDim Preserve list(list.Length)
            list(list.Length - 1) = rc
        Next

        For i As Integer = 0 To list.Length - 1
            For j As Integer = 0 To list.Length - 2 - i
                Dim a As contrRecall
                Dim b As contrRecall
                a = list(j)
                b = list(j + 1)
                If aufsteigend Then
                    If String.Compare(a.MyPat.getNachname(), b.MyPat.getNachname()) > 0 Then
                        list(j + 1) = a
                        list(j) = b
                    End If
                Else
                    If String.Compare(a.MyPat.getNachname(), b.MyPat.getNachname()) < 0 Then
                        list(j + 1) = a
                        list(j) = b
                    End If
                End If
            Next
        Next

        ' The panel is emptied and refilled in list order, as in SortPatID.
        flow_Recalls.Controls.Clear()
        flow_Recalls.Controls.AddRange(list)
    End Sub

    Private Sub StandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        ' The standard order is the database query order, so the panel is reloaded instead of
        ' sorted.
        RefreshFlowControl()
    End Sub

End Class
