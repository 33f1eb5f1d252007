' Bundles several calendar-form actions: opening the recall windows, showing the pinboard overlay,
' applying the resource and day selection to the grid, printing an appointment list, storing page
' settings in Kalender.ini, and running the grid settings dialog. Printing begins in
' TerminlisteDrucken, which sets PrintMode, ClickedRess and the date range and then hands off to
' preview, page setup or the print dialog. PrintDocument1 then calls pd_PrintPage once per page.
' The shared field globalerZeilenCounter lets each page carry on where the last one stopped. The
' pinboard overlay locks both toolbars and stops the clock add-on until its close link undoes
' both. LoadSettingsForm ends by calling btn_anwenden_Click, so the grid is always re-applied
' after the settings dialog.
Imports MySql

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm


#Region "neue Recalls"

#Region "btn Recalls & NewRecall clicked"

    ''' <summary>
    ''' Both buttons open the same recall start window, sized to the left panel of SplitContainer1
    ''' and placed at this form's location; Show is non-modal and each click creates a new instance,
    ''' so several such windows can be open at once.
    ''' </summary>
    Private Sub btn_Recalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Recalls.Click, btn_RecallSystem.Click
        Dim frm_RecallStart As New Form_RecallStart()
        frm_RecallStart.Size = New Size(Me.SplitContainer1.Panel1.Width, Me.SplitContainer1.Panel1.Height)
        frm_RecallStart.Location = Me.Location
        frm_RecallStart.WindowState = FormWindowState.Normal
        frm_RecallStart.Show()
    End Sub

    ''' <summary>
    ''' Three controls share this handler; ShowDialog blocks until the new-recall dialog closes, and
    ''' its result is not read here.
    ''' </summary>
    Private Sub btn_NewRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NewRecall.Click, Btn_NeuerRecall.Click, RecallSystemToolStripMenuItem.Click
        Dim frm_Re As New frmNewRecall
        frm_Re.ShowDialog()

    End Sub

#End Region

#End Region

#Region "Pinnwand"

    Private Sub mi_Pinboard_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles mi_Pinboard.ItemActivated
        ' The menu entry reuses the button handler with placeholder sender and arguments, which
        ' btn_Pinboard_Click never reads.
        btn_Pinboard_Click(New Object, New EventArgs)
    End Sub

    ''' <summary>
    ''' Turns Panel_bittewarten into an overlay across the split container that hosts a new note
    ''' container; ll_BitteWartenSchliessen_LinkClicked is its counterpart and reverses the toolbar
    ''' lock and the clock stop done here.
    ''' </summary>
    Private Sub btn_Pinboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Pinboard.Click

        Me.Panel_bittewarten.Location = New System.Drawing.Point(4, 32)
        Me.Panel_bittewarten.Size = New System.Drawing.Size(Me.SplitContainer1.Width, Me.SplitContainer1.Height)
        Me.Panel_bittewarten.Visible = True

        ' The loop runs backwards because disposing a control removes it from its parent's
        ' collection, which would shift the indices under a forward loop; any container left from
        ' an earlier opening is cleared, so only one is present.
        For idx As Integer = Me.Panel_bittewarten.Controls.Count - 1 To 0 Step -1
            If TypeOf Me.Panel_bittewarten.Controls(idx) Is contrNotizContainer Then
                Me.Panel_bittewarten.Controls(idx).Dispose()
            End If
        Next

        Dim NotizContainer As contrNotizContainer = New contrNotizContainer
        NotizContainer.Location = New System.Drawing.Point(6, 30)
        ' The note container is inset inside the overlay by 12 in width and 36 in
        ' height.
        NotizContainer.Width = Me.Panel_bittewarten.Width - 12
        NotizContainer.Height = Me.Panel_bittewarten.Height - 36
        NotizContainer.MyUser = MyUser
        NotizContainer.refresh(True, False)
        Me.Panel_bittewarten.Controls.Add(NotizContainer)

        ' The clock add-on stays stopped while the overlay covers the grid and is started again
        ' only by the close link.
        Stop_Uhrzeit_AddOn()

        ' Both toolbars stay disabled until the overlay's close link re-enables them.
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip_Filter.Enabled = False

    End Sub

#End Region

#Region "btn_anwenden_Click"

    ''' <summary>
    ''' Checks the column budget first: for example 5 checked resources over 14 days need 70
    ''' columns, which is refused when Grid_MaxSpalten is 60; with no resource checked nothing at
    ''' all happens.
    ''' </summary>
    Private Sub btn_anwenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_anwenden.Click


        If ListView_Ressourcen.CheckedItems.Count * AnzahlTageAnzeigen > Grid_MaxSpalten Then

            MessageBox.Show("Die Anzeige ist begrenzt auf " & Grid_MaxSpalten & " Spalten." & vbCrLf & vbCrLf & _
              " Bitte reduzieren Sie die gewählten Spalten durch ändern der Anzeige (Tag/Monat/14Tage/Monat) oder entfernen Sie einige Ressourcen." & vbCrLf & vbCrLf & "Dieser Wert kann in den Einstellungen geändert werden.", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            If ListView_Ressourcen.CheckedItems.Count <= 0 Then

            Else

                'Einstellungen für aktuelle Ansicht speichern (damit die als erstes angezeigt werden, aber wenn die Einstellungen geändert werden, dürfen die bestehenden Ansichten nicht überschrieben werden)
                If ToolStrip_combo_Ansicht.Text = "Standard" Then
                    SaveINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)
                End If

                ' Closes the change bracket that LoadSettingsForm opens with SettingsChangeBegin
                ' just before calling this handler; the three bitmap steps then run in this order,
                ' and the refresh handler comes last so it draws with the rebuilt state.
                SettingsChangeEnd()

                BMP_Set_Settings()
                BMP_Vorbereiten()
                BMP_NeueArrayPos()
                AktualisierenToolStripMenuItem1_Click(sender, e)

            End If

        End If

    End Sub

#End Region

#Region "Panel_bittewarten"

    ''' <summary>
    ''' Reverses btn_Pinboard_Click; the note container stays in the hidden panel until the next
    ''' pinboard opening disposes it.
    ''' </summary>
    Private Sub ll_BitteWartenSchliessen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_BitteWartenSchliessen.LinkClicked
        Panel_bittewarten.Visible = False
        Start_Uhrzeit_AddOn()
        Me.ToolStrip1.Enabled = True
        Me.ToolStrip_Filter.Enabled = True
    End Sub

#End Region

#Region "Drucken"

    ''' <summary>
    ''' Applies the stored page settings when loaded and shows the printer dialog; only on OK is
    ''' globalerZeilenCounter reset to 0, so pd_PrintPage starts from the first line.
    ''' </summary>
    Private Sub DruckenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim pd As New PrintDialog
        If storedPageSettings IsNot Nothing Then
            PrintDocument1.DefaultPageSettings = storedPageSettings
        End If
        pd.Document = Me.PrintDocument1
        If pd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            PrintDocument1.DocumentName = i18n("Calender ") & Format(aktuellerTag, "dd.MM.yyyy")
            globalerZeilenCounter = 0
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' contrTerminGrid's Terminliste: one resource and day (PrintMode 0) through PrintDocument1,
    ''' by the handler of the same name in the grid menu (the calendar's own Vorschau below too);
    ''' Drucken by the print dialog above.
    ''' </summary>
    Friend Sub TerminlisteDrucken(ByVal Ress As ClassRessource, ByVal Datum As Date, ByVal Menue As String)
        ' PrintMode 0 lands in the Case Else branch of pd_PrintPage, which reads only ClickedRess;
        ' equal from and to dates give exactly one day.
        PrintMode = 0
        ClickedRess = Ress
        PrintDatVon = Datum
        PrintDatBis = Datum
        ' Menue is compared with menu item names; any other string, including Nothing, goes to the
        ' print dialog.
        Select Case Menue
            Case "VorschauToolStripMenuItem"
                VorschauToolStripMenuItem_Click(Nothing, Nothing)
            Case "SeiteEinrichtenToolStripMenuItem"
                SeiteEinrichtenToolStripMenuItem_Click(Nothing, Nothing)
            Case Else
                DruckenToolStripMenuItem1_Click(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' The calendar's own grid menu: Terminliste > Vorschau shows the day and resource of the grid
    ''' clicked last (ContMen_RM_Grid_Opening), as Drucken > Geklickter Tag und Ressource prints it.
    ''' </summary>
    Private Sub TerminlisteVorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VorschauToolStripMenuItem.Click
        ' The date comes from ClickedGrid.Datum, and ClickedRess is passed through as it stands.
        TerminlisteDrucken(ClickedRess, ClickedGrid.Datum, VorschauToolStripMenuItem.Name)
    End Sub

    ''' <summary>
    ''' Runs once per printed page. Each call rebuilds the full line list from the database,
    ''' measures column widths over all lines, and draws from globalerZeilenCounter onward until the
    ''' page's row budget is used. It then sets HasMorePages.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim kopflinieY As Single = 0
        Dim i As Integer = 0
        Dim AliasList As ArrayList

        Dim GlobXposList As Single()
        Dim SpaltenCounter As Integer
        Dim LinienFeldCounter As Integer
        Dim BreitenArr As Single()
        Dim Stuffing As Integer
        Dim StuffingInY As Single
        Dim MyXString As String()
        Dim anzahlFixzeilen As Integer
        Dim anzahlFixzeilenConst As Integer
        Dim linienGesetzt As Boolean
        'sowohl das INI als auch die gewählten Drucksettings werden benötigt, um die Linien zu setzen
        'Diese bool-Konstante zu Beginn setzen, um sich den mehrmaligen Aufruf der Einstellungen zu sparen
        linienGesetzt = getPrintSettingWithLines()

        'Linker Startpunkt = Ränder (Page-Settings)
        Dim linkerRand As Single = ev.MarginBounds.Left
        Dim oberenRand As Single = ev.MarginBounds.Top
        Dim absatz As Single = 0

        MyXString = Nothing

        ' Column X offsets relative to the left margin; index 0 stays 0 and the other seeds are
        ' replaced by running sums of measured widths further down.
        ReDim GlobXposList(3)
        GlobXposList(0) = 0
        GlobXposList(1) = 400
        GlobXposList(2) = 800
        GlobXposList(3) = 1600

        'ermittelte Breiten Arrayliste anlegen (für die 4 Spalten)
        ReDim BreitenArr(3)
        ' Widths start at 0 and grow to the widest measured cell of each column.
        BreitenArr(0) = 0
        BreitenArr(1) = 0
        BreitenArr(2) = 0
        BreitenArr(3) = 0

        Dim rectf As New RectangleF
        Dim zeileIstTrennlinie As Boolean = False

        ' Two rows are reserved for the header text and the rule below it; anzahlFixzeilen drops
        ' to 0 when no header is printed, so rows then start at the top margin.
        anzahlFixzeilenConst = 2
        anzahlFixzeilen = anzahlFixzeilenConst

        'Anzahl Zeilen errechnen
        'MaxZeilen, damit der Druck nicht unten überläuft
        absatz = ev.MarginBounds.Height / myFont.GetHeight(ev.Graphics)
        'nach unten runden
        absatz = Math.Floor(absatz)

        ' Worked example for the budget computed above: a margin height of 1000 with a font height
        ' of 16.5 gives 60.6, floored to 60 rows, and 58 remain with a header.
        AliasList = convertToPrintlines(ClickedGrid.GetAllTermine)


        'aufgrund des Zeitraumes und der gewählten Ressource(n) die Termine in die AliasList übertragen
        Dim terminComp As New ClassTerminComparer
        AliasList = New ArrayList
        Dim tmpTermArr As New ArrayList
        ' Mode 2 merges all selected resources across all days and sorts once, interleaving
        ' resources; mode 3 sorts each resource on its own and appends them in resource order; any
        ' other value reads only ClickedRess.
        Select Case PrintMode
            Case 2 'alle gewählten Ressourcen Tag für Tag
                For Each r As ClassRessource In GetSelectedRessourcen()
                    ' The day loop is inclusive: from Monday to Wednesday, DateDiff is 2 and days
                    ' 0 to 2 are read, three in all; a start after the end reads none.
                    For tag As Integer = 0 To DateDiff(DateInterval.Day, PrintDatVon, PrintDatBis)
                        Dim _TerminList As ClassTerminCollection
                        _TerminList = DBGetTermineZuRessourceUndDatum(r, PrintDatVon.AddDays(tag), Nothing)
                        For Each t As ClassTermin In _TerminList
                            AliasList.Add(t)
                        Next
                    Next
                Next
                AliasList.Sort(terminComp)
            Case 3 'alle gewählten Ressource pro Ressource
                For Each r As ClassRessource In GetSelectedRessourcen()
                    Dim ressTermArr As New ArrayList
                    For tag As Integer = 0 To DateDiff(DateInterval.Day, PrintDatVon, PrintDatBis)
                        Dim _TerminList As ClassTerminCollection
                        _TerminList = DBGetTermineZuRessourceUndDatum(r, PrintDatVon.AddDays(tag), Nothing)
                        For Each t As ClassTermin In _TerminList
                            ressTermArr.Add(t)
                        Next
                    Next
                    ressTermArr.Sort(terminComp)
                    For Each x In ressTermArr
                        AliasList.Add(x)
                    Next
                Next

            Case Else ' aktuelle Ressource Tag für Tag (Nr 1)
                For tag As Integer = 0 To DateDiff(DateInterval.Day, PrintDatVon, PrintDatBis)
                    Dim _TerminList As ClassTerminCollection
                    _TerminList = DBGetTermineZuRessourceUndDatum(Me.ClickedRess, PrintDatVon.AddDays(tag), Nothing)
                    For Each t As ClassTermin In _TerminList
                        AliasList.Add(t)
                    Next
                Next
                AliasList.Sort(terminComp)
        End Select

        ' Turns the sorted appointments into string arrays, one per printed line; a first cell of
        ' "-" marks a separator line. On Nothing the page ends with a message, and HasMorePages
        ' keeps its default of False.
        AliasList = convertToPrintlines(AliasList)
        If AliasList Is Nothing Then
            MessageBox.Show("Es wurde für die gewählte(n) Ressoure(n) und im gewählten Zeitraum keine Termine gefunden")
            Exit Sub
        End If
        'Breite ermitteln
        For LinienFeldCounter = 0 To AliasList.Count - 1
            MyXString = AliasList(LinienFeldCounter)
            For SpaltenCounter = 0 To UBound(MyXString)
                Dim myXStrSize As SizeF = ev.Graphics.MeasureString(MyXString(SpaltenCounter), myFont)
                Dim myXstringInX As Single = myXStrSize.ToSize.Width
                If myXstringInX > BreitenArr(SpaltenCounter) Then
                    BreitenArr(SpaltenCounter) = myXstringInX
                End If
            Next
        Next
        'Stuffing bei den Spaltenbreiten: Kalibrierungswert (Hier: 10)

        For Stuffing = 0 To UBound(GlobXposList)
            BreitenArr(Stuffing) += 10
        Next

        '[2] Termine
        '[3] Schlüssel
        If BreitenArr(3) > 200 Then
            BreitenArr(3) = 200
            BreitenArr(2) = ev.MarginBounds.Width - (BreitenArr(0) + BreitenArr(1) + BreitenArr(3))
        End If


        If ev.MarginBounds.Width < (BreitenArr(0) + BreitenArr(1) + BreitenArr(2) + BreitenArr(3)) Then
            ' If the columns still overflow, column 2 alone absorbs the difference.
            BreitenArr(2) = ev.MarginBounds.Width - (BreitenArr(0) + BreitenArr(1) + BreitenArr(3))
        End If

        ' Offsets are running sums: widths 60, 90, 350 give offsets 0, 60, 150, 500.
        For Stuffing = 1 To UBound(GlobXposList)
            GlobXposList(Stuffing) = BreitenArr(Stuffing - 1) + GlobXposList(Stuffing - 1)

        Next


        If getPrintSettingWithHeader() Then
            ' The rectangle width is margin width plus left margin, so the rule ends at the right
            ' margin's X; with Left 100 and width 650 it ends at 750. The rule sits 1.5 line
            ' heights down, in the middle of the second reserved row.
            rectf.X = linkerRand
            rectf.Y = oberenRand
            rectf.Height = myFont.GetHeight(ev.Graphics)
            rectf.Width = ev.MarginBounds.Width + linkerRand

            ev.Graphics.DrawString(getPrintHeader, myFont, Brushes.Black, rectf)
            'Linie anhängen
            kopflinieY = oberenRand + myFont.GetHeight(ev.Graphics) + myFont.GetHeight(ev.Graphics) / 2.0F
            ev.Graphics.DrawLine(Pens.Black, linkerRand, kopflinieY, rectf.Width, kopflinieY)
            'Anzahl Zeilen um die Kopfzeilen reduzieren
            absatz = absatz - anzahlFixzeilen
        Else
            anzahlFixzeilen = 0
        End If
        'bei jedem durchlauf der do-schleife = einen neuen absatz machen
        Dim trennlinieY As Single

        '########################
        ' Drucken pro Zeile
        '########################
        Do While i < absatz
            ' i counts rows used on this page, including wrapped continuation rows, while
            ' globalerZeilenCounter counts lines consumed across all pages; once the list runs out
            ' MyXString becomes Nothing, which makes HasMorePages False.
            If globalerZeilenCounter < AliasList.Count Then
                MyXString = AliasList(globalerZeilenCounter)
            Else
                MyXString = Nothing
                Exit Do
            End If

            ' Row Y is the top margin plus (row + fixed rows) times line height: i = 3 with a
            ' header and height 16 gives top + 80.
            StuffingInY = oberenRand + ((i + anzahlFixzeilen) * myFont.GetHeight(ev.Graphics))
            ' A separator line is drawn as a rule only when lines are enabled; otherwise its cells
            ' print as ordinary text.
            If MyXString(0) = "-" Then
                zeileIstTrennlinie = True
            Else
                zeileIstTrennlinie = False
            End If

            ' Before drawing a line with a text column, the rows its wrapped text needs are
            ' counted, and if they would pass the budget the line waits for the next page with the
            ' counter unchanged: i = 55, absatz 58 and 4 rows give 59 > 58. Row 0 is exempt, so
            ' every page draws at least one line and printing advances.
            If i > 0 AndAlso UBound(MyXString) >= 2 AndAlso Not (zeileIstTrennlinie And linienGesetzt) Then
                If i + zeilenFuerTermintext(ev.Graphics, MyXString(2), BreitenArr(2)) > absatz Then
                    Exit Do
                End If
            End If

            'für jede spalte eine Zelle ..
            For SpaltenCounter = 0 To UBound(MyXString)
                'X-Position der Spalte
                rectf.X = linkerRand + GlobXposList(SpaltenCounter)
                'die Y-Position ist für alle Spalten der Zeile gleich
                rectf.Y = StuffingInY
                ' Each cell is one line high and exactly its column width, so text that does not
                ' fit is clipped by the layout rectangle.
                rectf.Height = myFont.GetHeight(ev.Graphics)
                rectf.Width = BreitenArr(SpaltenCounter)

                Dim StringLenInX As SizeF

                'bei einer Trennlinie wird für die ganze Spalte die Trennlinie durchgezogen;  sonst wird für jede Spalte ein Trennstrich gesetzt.
                If zeileIstTrennlinie And linienGesetzt Then
                    ' The rule runs through the middle of the row, one column at a time, so
                    ' together the pieces span all columns.
                    trennlinieY = rectf.Y + rectf.Height / 2.0F
                    ev.Graphics.DrawLine(Pens.Black, rectf.X, trennlinieY, rectf.X + rectf.Width, trennlinieY)
                Else
                    Select Case SpaltenCounter
                        ' Overlong appointment text is wrapped by hand: characters move from the
                        ' end into tmp until the rest fits, that part is drawn, and tmp continues
                        ' on the next row. The cut is per character, not at words. The cells of
                        ' AliasList are changed in place, which is harmless because the list is
                        ' rebuilt on each page.
                        Case 2
                            Dim termindruckbreite As Single
                            StringLenInX = ev.Graphics.MeasureString(MyXString(SpaltenCounter), myFont)
                            termindruckbreite = StringLenInX.ToSize.Width
                            If termindruckbreite > rectf.Width Then
                                'neu eingebaut am 24.1.11
                                Dim tmp As String = ""
                                Do While MyXString(SpaltenCounter).Length > 0
                                    tmp = ""
                                    Do While ev.Graphics.MeasureString(MyXString(SpaltenCounter), myFont).ToSize.Width > rectf.Width
                                        tmp = MyXString(SpaltenCounter).Substring(MyXString(SpaltenCounter).Length - 1, 1) & tmp
                                        MyXString(SpaltenCounter) = MyXString(SpaltenCounter).Substring(0, MyXString(SpaltenCounter).Length - 1)
                                    Loop
                                    ' With lines enabled, each continuation row also gets both
                                    ' borders of column 2 and the left border of column 1, so the
                                    ' borders run down through the wrapped rows.
                                    If SpaltenCounter > 0 And linienGesetzt Then
                                        ev.Graphics.DrawLine(Pens.Black, rectf.X, rectf.Y, rectf.X, rectf.Y + rectf.Height)
                                        ev.Graphics.DrawLine(Pens.Black, rectf.X + rectf.Width, rectf.Y, rectf.X + rectf.Width, rectf.Y + rectf.Height)
                                        'Trennstrich der zweiten Spalte auch in den Folgezeilen setzen
                                        Dim gesichertesRect As RectangleF = rectf
                                        rectf.X = linkerRand + GlobXposList(1)
                                        rectf.Y = gesichertesRect.Y
                                        rectf.Height = myFont.GetHeight(ev.Graphics)
                                        rectf.Width = BreitenArr(1)
                                        ev.Graphics.DrawLine(Pens.Black, rectf.X, rectf.Y, rectf.X, rectf.Y + rectf.Height)
                                        rectf = gesichertesRect
                                    End If

                                    ev.Graphics.DrawString(MyXString(SpaltenCounter), myFont, Brushes.Black, rectf)

                                    MyXString(SpaltenCounter) = tmp.Trim

                                    ' Every wrapped row uses one row of the budget: a three-row
                                    ' text gives +3 here, -1 after the loop and +1 after the
                                    ' columns, so +3 in total, which is the count
                                    ' zeilenFuerTermintext predicts.
                                    i = i + 1
                                    'Y-Position um eine Zeile erweitern
                                    rectf.Y = oberenRand + ((i + anzahlFixzeilen) * myFont.GetHeight(ev.Graphics))
                                Loop

                                'wegen der letzten Zeile eins weniger, da i nach den Spalten nochmals erhöht wird
                                i = i - 1

                            Else
                                'Termintext ist nicht länger als spaltenbreite..
                                ev.Graphics.DrawString(MyXString(SpaltenCounter), myFont, Brushes.Black, rectf)
                            End If

                        ' Keys wider than 200 lose one character at a time until text plus "..."
                        ' fits in 200, then one more character is dropped before "..." is
                        ' appended, in line with the 200 cap on this column.
                        Case 3 'Kennzeichen
                            Dim terminbreite As SizeF = ev.Graphics.MeasureString(MyXString(SpaltenCounter), myFont)
                            Dim termindruckbreite As Single
                            termindruckbreite = terminbreite.ToSize.Width

                            If termindruckbreite > 200 Then
                                'zu lange Kennzeichen werden auf 200 gekürzt und mit "..." ergänzt
                                Do While ev.Graphics.MeasureString(MyXString(SpaltenCounter) & "...", myFont).ToSize.Width > 200
                                    MyXString(SpaltenCounter) = MyXString(SpaltenCounter).Substring(0, MyXString(SpaltenCounter).Length - 1)
                                Loop
                                MyXString(SpaltenCounter) = MyXString(SpaltenCounter).Substring(0, MyXString(SpaltenCounter).Length - 1) & "..."
                            End If
                            ev.Graphics.DrawString(MyXString(SpaltenCounter), myFont, Brushes.Black, rectf)

                        Case Else
                            ev.Graphics.DrawString(MyXString(SpaltenCounter), myFont, Brushes.Black, rectf)

                    End Select

                End If
                ' Every column except the first gets a left border, and this applies on separator
                ' rows too.
                If SpaltenCounter > 0 And linienGesetzt Then
                    ev.Graphics.DrawLine(Pens.Black, rectf.X, rectf.Y, rectf.X, rectf.Y + rectf.Height)
                End If


            Next

            i = i + 1
            ' Advances to the next print line; because this is a field, the next page resumes
            ' here.
            globalerZeilenCounter = globalerZeilenCounter + 1

        Loop

        'Wenn noch weitere Zeilen vorhanden sind, eine weitere Seite drucken
        If Not MyXString Is Nothing AndAlso globalerZeilenCounter < AliasList.Count Then
            ' MyXString is Nothing only when the list ran out. A page that ends full asks for
            ' another one only while entries remain.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Predicts how many rows the per-character wrap in pd_PrintPage needs for a text at width
    ''' breite, with a minimum of 1, so empty text counts as one row. It must wrap exactly the same
    ''' way as that loop, or the page break check there misjudges.
    ''' </summary>
    Private Function zeilenFuerTermintext(ByVal g As System.Drawing.Graphics, ByVal text As String, ByVal breite As Single) As Integer
        Dim anzahl As Integer = 0
        Do While text.Length > 0
            Dim rest As String = ""
            Do While g.MeasureString(text, myFont).ToSize.Width > breite
                rest = text.Substring(text.Length - 1, 1) & rest
                text = text.Substring(0, text.Length - 1)
            Loop
            text = rest.Trim
            anzahl = anzahl + 1
        Loop
        Return Math.Max(1, anzahl)
    End Function

    ''' <summary>
    ''' Collects from alleTermineProTag the appointments whose resource matches a checked box in
    ''' ListView_Ressourcen.Controls, pairing the i-th selected resource with the i-th child
    ''' control. It returns them sorted and already turned into print lines. Shadows hides any base
    ''' member of the same name.
    ''' </summary>
    Private Shadows Function aufbereiten(Optional ByVal tabindex As Integer = 0) As ArrayList
        Dim i As Integer
        Dim tmpListTermine As New ArrayList
        Dim comp As New ClassTerminComparer
        Dim checkbox As CheckBox
        Dim alleTermine As New ArrayList
        For currentTag As Integer = 0 To alleTermineProTag.Count - 1
            Dim termin As ClassTermin
            termin = alleTermineProTag(currentTag)
            i = 0
            For Each res As ClassRessource In GetSelectedRessourcen()
                Try

                    ' The control is picked by position; if the cast or the index fails, the
                    ' exception is swallowed and i still advances. The resource is then looked up
                    ' from the checkbox text, not from res.
                    checkbox = CType(Me.ListView_Ressourcen.Controls(i), CheckBox)

                    If checkbox.Checked Then
                        If termin.isVorhanden(getRessourceZuName(checkbox.Text)) Then
                            ' A series appointment is kept only if findetStattAm holds for
                            ' aktuellerTag.
                            If termin.istSerie Then     'Test ob termin die aktuelle Serie enthält
                                If CType(termin, ClassSerienTermin).findetStattAm(aktuellerTag) Then
                                    tmpListTermine.Add(termin)
                                End If
                            Else
                                tmpListTermine.Add(termin)
                                ' Only the non-series branch leaves the resource loop after
                                ' adding, so a series appointment keeps being tested against the
                                ' remaining checked boxes.
                                Exit For
                            End If
                        End If
                    End If

                Catch ex As Exception
                End Try
                i = i + 1
            Next

        Next
        tmpListTermine.Sort(comp)

        Return convertToPrintlines(tmpListTermine)

    End Function

    Private Sub savePageSettings()
        ' Writes five values to the DruckenAllgemein section of Kalender.ini; Margins are in
        ' hundredths of an inch, and CStr writes Landscape as "True" or "False", which
        ' Boolean.Parse in loadPageSettings reads back. storedPageSettings must already exist.
        setSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandLinks", CStr(Me.storedPageSettings.Margins.Left))
        setSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandRechts", CStr(Me.storedPageSettings.Margins.Right))
        setSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandOben", CStr(Me.storedPageSettings.Margins.Top))
        setSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandUnten", CStr(Me.storedPageSettings.Margins.Bottom))
        setSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "Orientierung", CStr(Me.storedPageSettings.Landscape))
    End Sub

    Private Sub loadPageSettings()
        Dim tmp As String
        ' Creates storedPageSettings on first use; each key then overrides only when its value is
        ' non-empty, so an empty entry keeps the current value, and a non-numeric margin makes
        ' Int32.Parse throw.
        If Me.storedPageSettings Is Nothing Then
            storedPageSettings = New Printing.PageSettings
        End If
        tmp = getSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandLinks")
        If tmp <> "" Then
            Me.storedPageSettings.Margins.Left = Int32.Parse(tmp)
        End If
        tmp = getSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandRechts")
        If tmp <> "" Then
            Me.storedPageSettings.Margins.Right = Int32.Parse(tmp)
        End If
        tmp = getSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandOben")
        If tmp <> "" Then
            Me.storedPageSettings.Margins.Top = Int32.Parse(tmp)
        End If
        tmp = getSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "RandUnten")
        If tmp <> "" Then
            Me.storedPageSettings.Margins.Bottom = Int32.Parse(tmp)
        End If
        tmp = getSetting(getAppPath() & "Kalender.ini", "DruckenAllgemein", "Orientierung")
        If tmp <> "" Then
            Me.storedPageSettings.Landscape = Boolean.Parse(tmp)
        End If
    End Sub

#End Region

#Region "Toolbar Buttons Einsetzen"

    ''**=============================
    ''* Grafikeinstellungen Settings 
    ''**=============================


    Private Sub LoadSettingsForm(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Copies every grid setting into FormGridSettings, shows it modally and copies the values
        ' back on OK. The method is bracketed: Begin here, End after the dialog, then Begin again
        ' before the per-day reload, which btn_anwenden_Click closes.
        SettingsChangeBegin()

        Dim myGridSetForm As New FormGridSettings
        myGridSetForm.AnzahlTerminBalken = Grid_AnzahlTerminBalken
        myGridSetForm.BalkeBreiteInProzentL = Grid_BalkeBreiteInProzentL
        myGridSetForm.BalkeBreiteInProzentR = Grid_BalkeBreiteInProzentR
        myGridSetForm.DatumAnzeigen = Grid_DatumAnzeigen
        myGridSetForm.EndeUhrAnzeige = Grid_EndeUhrAnzeige
        myGridSetForm.RasterInStunde = Grid_RasterInStunde
        myGridSetForm.RessourceAnzeigen = Grid_RessourceAnzeigen
        myGridSetForm.StartUhrAnzeige = Grid_StartUhrAnzeige
        myGridSetForm.Style = Grid_Style
        myGridSetForm.UhrAnzeigen = Grid_UhrAnzeigen
        myGridSetForm.UhrzeitAnzahlInStunde = Grid_UhrzeitAnzahlInStunde
        myGridSetForm.ErledigtAnzeigen = Grid_ErledigtAnzeigen
        myGridSetForm.GecachteElemente = BMP_PicCount
        myGridSetForm.AktualisierungMinuten = Grid_Aktualisierung
        myGridSetForm.TerminFont = Grid_TerminFont
        myGridSetForm.FeiertageAnzeigen = Grid_FeiertageAnzeigen
        myGridSetForm.HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
        myGridSetForm.FeiertagsTerminStartUhr = Grid_FeiertagsTerminStartUhr
        myGridSetForm.FeiertagsTerminEndeUhr = Grid_FeiertagsTerminEndeUhr
        myGridSetForm.UhrzeitAddOn = Grid_UhrzeitAddOn
        myGridSetForm.UhrzeitAddOnFont = Grid_UhrzeitAddOnFont
        myGridSetForm.MaxSpalten = Grid_MaxSpalten
        myGridSetForm.This_TerminGrid = Me.ClickedGrid
        ' The holiday year is set to the current year before fetching holidays for the dialog, and
        ' it changes even when the dialog is cancelled.
        Grid_AktuellesFeiertagsJahr = Date.Now.Year
        myGridSetForm.AlleFeiertage = GetAlleFeiertage(Grid_AktuellesFeiertagsJahr)
        myGridSetForm.ErlaubteFeiertage_str = Grid_ErlaubteFeiertage_str
        myGridSetForm.DaysBackActual = ComplAppList_DaysBackActual
        myGridSetForm.SelectTabPage = MySettingsTabPage
        ' Reads the Tag of the first resource item, so ListView_Ressourcen needs at least one
        ' item.
        myGridSetForm.DemoRessource = DBGetRessourceZuID(CInt(Me.ListView_Ressourcen.Items(0).Tag))

        myGridSetForm.ShowDialog()

        If myGridSetForm.DialogResult = Windows.Forms.DialogResult.OK Then


            Grid_AnzahlTerminBalken = myGridSetForm.AnzahlTerminBalken
            Grid_BalkeBreiteInProzentL = myGridSetForm.BalkeBreiteInProzentL
            Grid_BalkeBreiteInProzentR = myGridSetForm.BalkeBreiteInProzentR
            Grid_DatumAnzeigen = myGridSetForm.DatumAnzeigen
            Grid_EndeUhrAnzeige = myGridSetForm.EndeUhrAnzeige
            Grid_RasterInStunde = myGridSetForm.RasterInStunde
            Grid_RessourceAnzeigen = myGridSetForm.RessourceAnzeigen
            Grid_StartUhrAnzeige = myGridSetForm.StartUhrAnzeige
            Grid_Style = myGridSetForm.Style
            Grid_UhrAnzeigen = myGridSetForm.UhrAnzeigen
            Grid_UhrzeitAnzahlInStunde = myGridSetForm.UhrzeitAnzahlInStunde
            Grid_ErledigtAnzeigen = myGridSetForm.ErledigtAnzeigen
            Grid_Aktualisierung = myGridSetForm.AktualisierungMinuten
            Grid_FeiertageAnzeigen = myGridSetForm.FeiertageAnzeigen

            Grid_HintergrundDeaktivieren = myGridSetForm.HintergrundDeaktivieren
            Grid_ErlaubteFeiertage_str = myGridSetForm.ErlaubteFeiertage_str
            Grid_FeiertagsTerminStartUhr = myGridSetForm.FeiertagsTerminStartUhr
            Grid_FeiertagsTerminEndeUhr = myGridSetForm.FeiertagsTerminEndeUhr
            Grid_UhrzeitAddOn = myGridSetForm.UhrzeitAddOn
            Grid_UhrzeitAddOnFont = myGridSetForm.UhrzeitAddOnFont
            Grid_MaxSpalten = myGridSetForm.MaxSpalten

            ' Only MaxSpalten and DaysBack are written to the INI directly; the rest goes through
            ' GlobSett_SaveSettings and the SaveINI calls below.
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "MaxKalenderSpalten", CStr(Grid_MaxSpalten))

            ComplAppList_DaysBackActual = myGridSetForm.DaysBackActual
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "GlobTerminListe_DaysBack", CStr(ComplAppList_DaysBackActual))

            ' Stopping and then starting the add-on makes it pick up the new clock settings.
            Stop_Uhrzeit_AddOn()
            Start_Uhrzeit_AddOn()

            SetTimer(CInt(Grid_Aktualisierung))

            ' A changed cache count needs a restart: every worker cancel flag is set, the new size
            ' is stored through SetPicCache, and the form closes. Exit Sub skips the INI saves and
            ' the rebuild below.
            If myGridSetForm.GecachteElemente = BMP_PicCount Then

            Else  'Neu laden notwendig durch Aktualisierung der Gecachten Elemente

                'alle laufenden threads beenden
                WorkerArrayListcancel = True
                WorkerCurrentBMPcancel = True
                WorkerRefreshAllGrids_cancel = True
                WorkerRefreshAllGridsByDate_cancel = True
                WorkerRefreshGridByDateInCurrentBMP_Cancel = True
                WorkerScrollToNextBMP_cancel = True

                'neue Einstellung uebernehmen 
                SetPicCache(myGridSetForm.GecachteElemente)

                MessageBox.Show("Durch die neuen Einstellungen muß die Anwendung neu gestartet werden" & vbCrLf & "Der Kalender wird jetzt beendet")

                Me.Close()
                Exit Sub

            End If

            Try

            Catch ex As Exception
            End Try

            ' Saving and then reloading the global settings leaves the in-memory values matching
            ' what was written.
            GlobSett_SaveSettings()
            SaveINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)
            SaveINIGlobalSettings()
            LoadINIGlobalSetting()

        End If

        ' Reached on both OK and cancel, after all results have been read.
        myGridSetForm.Dispose()


        ' Runs after a cancel too; the per-day reload then restores the grid settings stored for
        ' the current day count and view name.
        SettingsChangeEnd()
        BMP_Set_Settings()
        BMP_Vorbereiten()

        SettingsChangeBegin()
        LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)

        ' The sync button follows SyncAktiv as it stands after the reloads above.
        If SyncAktiv Then
            btn_OutlookSync.Visible = True
        Else
            btn_OutlookSync.Visible = False
        End If

        ' Re-applies the grid last; when the column check passes, it closes the Begin from the
        ' reload and redraws.
        btn_anwenden_Click(sender, e)

    End Sub

#End Region

End Class
