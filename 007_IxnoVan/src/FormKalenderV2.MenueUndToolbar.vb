' Connects the menu and toolbar events of the calendar form to the form's shared display, print
' and login logic. The day-range handlers set AnzahlTageAnzeigen, copy it into MySettings, load
' grid settings for that day count and the current view, and then re-apply everything through
' btn_anwenden_Click. Forward, back and today navigation move the signed offset BMP_Count_Akt_s,
' let BMP_NeueArrayPos pick the new BMP_Count_Akt, and animate between cloned bitmaps from three
' parallel arrays. IsSlowMachine chooses between thr_ScrollToNextPicture and StartScrollToNextBMP
' for that animation, and Aktualisieren makes the same choice for refreshing. Most search and
' print items open a modal dialog, dispose it afterwards, and do nothing but call lic.CheckIt
' while DEMO is set.
Imports Qios.DevSuite.Components
Imports System.Drawing.Drawing2D


Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "Menuepunkt"
    ''' <summary>
    ''' Resets the filter first and then applies the new day count. Here LoadINIGridSettingByDay
    ''' runs before SettingsChangeBegin, while the 7-day handler calls them in the opposite order.
    ''' </summary>
    Private Sub ToolStripButton_5Tage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_5Tage.Click
        FilterSetStandard()

        ' The form field and MySettings are both set, so they hold the same count.
        AnzahlTageAnzeigen = 5
        MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen
        SetMenueItemBold(sender)

        ' Grid settings are looked up by the day count together with the view name currently shown
        ' in ToolStrip_combo_Ansicht.
        LoadINIGridSettingByDay(AnzahlTageAnzeigen, Me.ToolStrip_combo_Ansicht.Text)
        SettingsChangeBegin()
        ' Calls the apply handler directly with this sender and e, so the new range takes effect
        ' without a second click.
        btn_anwenden_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Also handles btn_7.ButtonWurdeGeklickt, so sender can be a ToolStripButton or the other
    ''' button type; SetMenueItemBold branches on which one it gets.
    ''' </summary>
    Private Sub ToolStripButton_7Tage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_7Tage.Click, btn_7.ButtonWurdeGeklickt
        ' Only the 7-day handler hides flow_Kalender before the view is rebuilt.
        Me.flow_Kalender.Visible = False

        FilterSetStandard()
        AnzahlTageAnzeigen = 7
        MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen
        SetMenueItemBold(sender)
        SettingsChangeBegin()
        LoadINIGridSettingByDay(AnzahlTageAnzeigen, Me.ToolStrip_combo_Ansicht.Text)

        btn_anwenden_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same sequence as the 5-day handler with 14 days; also handles btn_14.
    ''' </summary>
    Private Sub ToolStripButton_14Tage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_14Tage.Click, btn_14.ButtonWurdeGeklickt
        FilterSetStandard()
        AnzahlTageAnzeigen = 14
        MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen
        SetMenueItemBold(sender)

        LoadINIGridSettingByDay(AnzahlTageAnzeigen, Me.ToolStrip_combo_Ansicht.Text)
        SettingsChangeBegin()

        btn_anwenden_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same sequence with 31 days; also handles btn_31.
    ''' </summary>
    Private Sub ToolStripButton_31Tage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_31Tage.Click, btn_31.ButtonWurdeGeklickt

        FilterSetStandard()
        AnzahlTageAnzeigen = 31
        MySettings.AnzahlTageAnzeigen = AnzahlTageAnzeigen
        SetMenueItemBold(sender)
        LoadINIGridSettingByDay(AnzahlTageAnzeigen, Me.ToolStrip_combo_Ansicht.Text)
        SettingsChangeBegin()
        btn_anwenden_Click(sender, e)

    End Sub

    ''' <summary>
    ''' In DEMO mode the handler calls only lic.CheckIt(False, False) and returns, so the search
    ''' dialog is never created.
    ''' </summary>
    Private Sub TerminsucheToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminsucheToolStripMenuItem1.Click
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If

        ' withPatDates False opens the search without the patient's date list. Dispose follows
        ' ShowDialog because a form shown modally is not disposed when it closes.
        Dim ft = New FormTerminsuche

        ft.withPatDates = False
        ft.ShowDialog(Me)
        ft.Dispose()
    End Sub

    Private Sub ToolStripMenuItem_Terminzettel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Terminzettel.Click
        Me.MI_Drucken_Terminzettel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This item and Wochen4ToolStripMenuItem both pass 1. The other items pass 3, 6, 12 and 24.
    ''' </summary>
    Private Sub TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminzettelDesAktuellenQMedPatientenMitDenTerminenDerNächsten4WochenToolStripMenuItem.Click
        StartPrintTerminzettel(1)
    End Sub

    Private Sub Wochen4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WochenToolStripMenuItem.Click
        StartPrintTerminzettel(1)
    End Sub

    Private Sub WochenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WochenToolStripMenuItem1.Click
        StartPrintTerminzettel(3)
    End Sub

    Private Sub MonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonateToolStripMenuItem.Click
        StartPrintTerminzettel(6)
    End Sub

    Private Sub MonateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonateToolStripMenuItem1.Click
        StartPrintTerminzettel(12)
    End Sub

    Private Sub MonateToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonateToolStripMenuItem2.Click
        StartPrintTerminzettel(24)
    End Sub

    ''' <summary>
    ''' Opens FormTerminsuche in appointment-slip mode with PrintMonate set to the given count. For
    ''' example, WochenToolStripMenuItem1 passes 3, so PrintMonate is 3. The DEMO guard runs first,
    ''' as in the other dialog handlers.
    ''' </summary>
    Private Sub StartPrintTerminzettel(ByVal Monate As Integer)
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If


        Dim ft = New FormTerminsuche
        ft.PrintTerminZettel = True
        ft.PrintMonate = Monate
        ft.withPatDates = False
        ft.ShowDialog(Me)
        ft.Dispose()

    End Sub

    Private Sub ToolStripMenuItem_DruckAktuelleAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DruckAktuelleAnzeige.Click
        MI_DruckenAktuelleAnsicht_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Writes the image in PicBox_Kalender to a bitmap file the user picks. The dialog starts in
    ''' the application folder and asks before overwriting.
    ''' </summary>
    Private Sub ToolStripMenuItem_AnzeigeAlsBMPSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AnzeigeAlsBMPSpeichern.Click
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If

        Dim saveFD As New SaveFileDialog()
        saveFD.FileName = "NewBitmap.bmp"
        saveFD.Filter = "Bitmap|*.bmp"
        saveFD.FilterIndex = 0
        saveFD.InitialDirectory = Application.StartupPath
        saveFD.Title = "Bild speichern"
        saveFD.OverwritePrompt = True

        If (saveFD.ShowDialog() = DialogResult.OK) Then
            ' Saves a clone instead of the image the picture box is showing. A failed save shows a
            ' message instead of throwing.
            Dim saveImage As Bitmap = CType(PicBox_Kalender.Image.Clone, Bitmap)
            Try
                saveImage.Save(saveFD.FileName)
            Catch ex As Exception
                Windows.Forms.MessageBox.Show("Fehler beim speichern des Bildes")
            End Try
        End If
        saveFD.Dispose()
    End Sub
#End Region

#Region "generell"

    ''' <summary>
    ''' Shows or hides the main menu strip each time it is clicked.
    ''' </summary>
    Private Sub tsbtn_MenueToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtn_MenueToggle.Click
        Me.MenuStrip1.Visible = Not Me.MenuStrip1.Visible
    End Sub

    ''' <summary>
    ''' Moves forward one page. Also handles both right-arrow buttons and is called from
    ''' WeiterToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripButton_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Weiter.Click, btn_Cockpit_rechts.ButtonWurdeGeklickt, btn_rechts.ButtonWurdeGeklickt
        ' Clears any remembered grid click, since it belongs to the page being left.
        ClickedGrid = Nothing

        ' The start frames for the animation are cloned from the grid, heading and heading-date
        ' arrays at the current index, before the index changes.
        BMP_Scroll_From = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_U_From = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_UD_From = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

        ' Moves the signed offset one step right. BMP_Count_Akt is read again after
        ' BMP_NeueArrayPos, and that is where the new position takes effect.
        BMP_Count_Akt_s = BMP_Count_Akt_s + 1
        BMP_NeueArrayPos()

        ' The end frames come from the same three arrays at the new index.
        BMP_Scroll_To = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_U_To = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_UD_To = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

        Try
            ' The slow path receives the direction only through the BMP_ScrollToRight field
            ' because thr_ScrollToNextPicture takes no argument. The fast path gets it as a
            ' parameter as well.
            If IsSlowMachine Then

                BMP_ScrollToRight = True
                Call thr_ScrollToNextPicture()
            Else

                BMP_ScrollToRight = True
                Call StartScrollToNextBMP(True)
            End If
            ' Stops a running WorkerRefreshByIndex thread once the scroll has started. This
            ' handler does not call Aktualisieren afterwards, but the back handler does.
            If WorkerRefreshByIndex IsNot Nothing Then WorkerRefreshByIndex.Abort()
        Catch ex As Exception
            MessageBox.Show("Fehler: ToolStripButton_Weiter_Click()" & vbNewLine & vbNewLine & "Ich hab den Fehlercode NICHT in die Zwischenablage kopiert. ")
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of the forward handler: it decrements the offset and scrolls with BMP_ScrollToRight
    ''' False. It then also refreshes through Aktualisieren.
    ''' </summary>
    <STAThread()> _
    Private Sub ToolStripButton_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_zurueck.Click, btn_Cockpit_links.ButtonWurdeGeklickt, btn_links.ButtonWurdeGeklickt
        ClickedGrid = Nothing

        BMP_Scroll_From = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_U_From = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_UD_From = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

        BMP_Count_Akt_s = BMP_Count_Akt_s - 1
        BMP_NeueArrayPos()

        BMP_Scroll_To = CType(BMP_KalGrid(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_U_To = CType(BMP_KalUeb(BMP_Count_Akt).Clone, Bitmap)
        BMP_Scroll_UD_To = CType(BMP_KalUebDat(BMP_Count_Akt).Clone, Bitmap)

        Try
            If IsSlowMachine Then

                BMP_ScrollToRight = False
                Call thr_ScrollToNextPicture()
            Else

                BMP_ScrollToRight = False
                Call StartScrollToNextBMP(False)
            End If

            If WorkerRefreshByIndex IsNot Nothing Then WorkerRefreshByIndex.Abort()
            Aktualisieren()

            ' Blocks the calling thread for 100 ms after the refresh has been started.
            Threading.Thread.Sleep(100)
        Catch ex As Exception
            MessageBox.Show("Fehler: ToolStripButton_zurueck_Click()" & vbNewLine & vbNewLine & "Ich hab den Fehlercode in die Zwischenablage kopiert. ")
        End Try
    End Sub

    ''' <summary>
    ''' Returns to offset 0 from either side. For example, at offset 3 it scrolls with rechts False,
    ''' and at offset -2 it scrolls with rechts True. At 0 nothing scrolls, but the refresh below
    ''' still runs.
    ''' </summary>
    <STAThread()> _
    Private Sub ToolStripButton_Heute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Heute.Click, btn_heute.ButtonWurdeGeklickt, btn_Cockpit_heute.ButtonWurdeGeklickt
        Dim rechts As Boolean = False

        ' The first branch sets the offset to 0, so the second test fails afterwards and at most
        ' one scroll runs per click.
        If BMP_Count_Akt_s > 0 Then
            rechts = False
            BMP_Count_Akt_s = 0
            BMP_NeueArrayPos()

            If IsSlowMachine Then

                BMP_ScrollToRight = rechts
                Call thr_ScrollToNextPicture()
            Else

                StartScrollToNextBMP(rechts)
            End If
        End If
        If BMP_Count_Akt_s < 0 Then
            rechts = True
            BMP_Count_Akt_s = 0
            BMP_NeueArrayPos()

            If IsSlowMachine Then

                BMP_ScrollToRight = rechts
                Call thr_ScrollToNextPicture()
            Else

                StartScrollToNextBMP(rechts)
            End If
        End If
        ' Any exception from aborting the worker or refreshing is swallowed without a message.
        Try
            If WorkerRefreshByIndex IsNot Nothing Then WorkerRefreshByIndex.Abort()
            Aktualisieren()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Marks the chosen day-range control. The type check compares the exact type name, so a
    ''' subclass of ToolStripButton takes the Else branch. The Else branch is late bound and needs a
    ''' sender with a Checked property.
    ''' </summary>
    Private Sub SetMenueItemBold(ByRef button As Object)
        If button.GetType.Name = "ToolStripButton" Then

            ' The regular font copies the family and size of ToolStripButton_Weiter so that all
            ' five day buttons match it. A single Font instance is shared by the five buttons.
            Dim font1 = New Drawing.Font(ToolStripButton_Weiter.Font.FontFamily, ToolStripButton_Weiter.Font.Size, FontStyle.Regular, GraphicsUnit.Point)
            Me.ToolStripButton_1Tag.Font = font1
            Me.ToolStripButton_5Tage.Font = font1
            Me.ToolStripButton_7Tage.Font = font1
            Me.ToolStripButton_14Tage.Font = font1
            Me.ToolStripButton_31Tage.Font = font1

            ' Only the clicked button gets the bold variant built from the same family and size.
            font1 = New Drawing.Font(ToolStripButton_Weiter.Font.FontFamily, ToolStripButton_Weiter.Font.Size, FontStyle.Bold, GraphicsUnit.Point)
            button.Font = font1
        Else

            ' Clears the four day buttons so that only the sender stays checked.
            Me.btn_1.Checked = False
            Me.btn_7.Checked = False
            Me.btn_14.Checked = False
            Me.btn_31.Checked = False

            button.checked = True
        End If
    End Sub

    Private Sub SetMenueItemBold1(ByRef button As System.Windows.Forms.PictureBox)
    End Sub

#End Region

#Region "Datei"
    Private Sub DruckeinstellungenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckeinstellungenToolStripMenuItem1.Click
    End Sub

    ''' <summary>
    ''' Same DEMO guard and dialog sequence as TerminsucheToolStripMenuItem1_Click.
    ''' </summary>
    Private Sub TerminsucheToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminsucheToolStripMenuItem2.Click
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If


        Dim ft = New FormTerminsuche

        ft.withPatDates = False
        ft.ShowDialog(Me)
        ft.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the search with withPatDates True, and only when alleAktuellenTermineEinesPatienten
    ''' has entries. With an empty list it shows a translated message instead.
    ''' </summary>
    Private Sub MI_Drucken_Terminzettel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Drucken_Terminzettel.Click
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If

        If alleAktuellenTermineEinesPatienten.Count > 0 Then
            Dim ft = New FormTerminsuche
            ft.withPatDates = True
            ft.ShowDialog(Me)
            ft.Dispose()
        Else
            MessageBox.Show(i18n("the actual datelist is empty"))
        End If

    End Sub

    Private Sub MI_DruckenAktuelleAnsicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_DruckenAktuelleAnsicht.Click
        If DEMO Then
            lic.CheckIt(False, False)
            Exit Sub
        End If
        ' Printing is offered only when at least one printer is installed. After Form_Drucken
        ' closes, btn_anwenden_Click re-applies the current view.
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Dim x As New Form_Drucken
            x.ShowDialog()
            x.Dispose()
            btn_anwenden_Click(sender, e)
        Else
            MessageBox.Show(i18n("No Printer found..."))
        End If
    End Sub

    ''' <summary>
    ''' Runs page setup and then the print preview on the same PrintDocument, so the settings chosen
    ''' in the first dialog carry into the preview. The margins of 30 are in hundredths of an inch,
    ''' as Printing.Margins uses.
    ''' </summary>
    Private Sub PrintNow()

        PrintDocument.DocumentName = i18n("Current View")

        PageSetupDialog1.Document = PrintDocument
        PageSetupDialog1.EnableMetric = True
        PageSetupDialog1.PageSettings.Landscape = False
        PageSetupDialog1.PageSettings.Color = False

        PageSetupDialog1.PageSettings.Margins = New Drawing.Printing.Margins(30, 30, 30, 30)
        PageSetupDialog1.ShowDialog()
        PageSetupDialog1.Dispose()


        PrintPreviewDialog1.Document = PrintDocument
        PrintPreviewDialog1.ShowDialog()
        PrintPreviewDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' Stacks the first two grid bitmaps on one page, each with the full margin width. For example,
    ''' MarginBounds.Height 1000 gives y = 495; the first image covers Y..Y+495 and the second
    ''' covers Y+505..Y+1000, so together they fill the margin height.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim formGraphics As System.Drawing.Graphics = e.Graphics
        Dim Header As String


        Header = meineLizenz.getCompany & " " & meineLizenz.getName & " " & meineLizenz.getCity

        Dim ComFont As New Font("Arial", 12, Drawing.FontStyle.Regular, GraphicsUnit.Pixel)

        Dim w As Integer = e.MarginBounds.Width
        Dim y As Integer = CInt(e.MarginBounds.Height / 2) - 5

        formGraphics.DrawImage(BMP_KalGrid(0), e.MarginBounds.X, e.MarginBounds.Y, w, y)

        ' The second grid starts below the first, offset by its height plus 10.
        formGraphics.DrawImage(BMP_KalGrid(1), e.MarginBounds.X, e.MarginBounds.Y + y + 10, w, y)
    End Sub


    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the check mark and writes CStr of the new state, "True" or "False", to
    ''' MultipleInstance in the Allgemein section of Kalender.ini.
    ''' </summary>
    Private Sub KalenderMehrfachStartenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalenderMehrfachStartenToolStripMenuItem.Click
        Me.KalenderMehrfachStartenToolStripMenuItem.Checked = Not KalenderMehrfachStartenToolStripMenuItem.Checked
        setSetting(getAppPath() & "Kalender.ini", "Allgemein", "MultipleInstance", CStr(KalenderMehrfachStartenToolStripMenuItem.Checked))
    End Sub

#End Region

#Region "Bearbeiten"
    Private Sub AusschneidenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripMenuItem.Click

    End Sub

    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click

    End Sub

    Private Sub EinfügenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Opens the quick search without blocking. Selecting an appointment there reaches AppSelected,
    ''' and closing it reaches Quicksearch_Closed.
    ''' </summary>
    Private Sub SchnellsucheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchnellsucheToolStripMenuItem.Click
        Dim QSCH As New Form_QuickSearch

        AddHandler QSCH.Appointment_Selected, AddressOf AppSelected
        AddHandler QSCH.Form_Closed, AddressOf Quicksearch_Closed

        ' Places the search window over the calendar to the right of the splitter. When not
        ' maximized the form's X is added. For example, SplitterDistance 200, Location.X 50 and
        ' Width 1000 give x = 253 and w = 797, so the window ends at 1050, the form's right edge.
        If Me.WindowState = FormWindowState.Maximized Then
            QSCH.x = SplitContainer1.SplitterDistance + 3
            QSCH.y = Me.Location.Y + 10
            QSCH.w = Me.Width - QSCH.x - 15
            QSCH.h = Me.Height - 20
        Else
            QSCH.x = SplitContainer1.SplitterDistance + 3 + Me.Location.X
            QSCH.y = Me.Location.Y
            QSCH.w = Me.Width - QSCH.x + Me.Location.X
            QSCH.h = Me.Height - 0
        End If
        QSCH.Show()
    End Sub

    ''' <summary>
    ''' Scrolls before removing the markers, because AppSelectedScrollToApp finds its target through
    ''' Marker; reversing the order would scroll nowhere.
    ''' </summary>
    Private Sub Quicksearch_Closed()
        AppSelectedScrollToApp()
        AppSelectedRemoveMarker()
    End Sub

    ''' <summary>
    ''' Marks every appointment whose ID equals the selected one and unmarks all others. It then
    ''' shows the bitmap page for that appointment's start date before scrolling to it.
    ''' </summary>
    Private Sub AppSelected(ByVal Termin As ClassTermin)

        For Each t As ClassTermin In colAlleTermine_pub
            If t.getID = Termin.getID Then
                t.Marker = True
            Else
                t.Marker = False
            End If
        Next
        SetBMPByDate(Termin.getDatumVon)
        AppSelectedScrollToApp()
    End Sub

    Private Sub AppSelectedRemoveMarker()
        For Each t As ClassTermin In colAlleTermine_pub
            t.Marker = False
        Next
    End Sub

    ''' <summary>
    ''' Scrolls the calendar so that a marked appointment sits about a third of the panel height
    ''' from the top. If several are marked, the last one in the list wins.
    ''' </summary>
    Private Sub AppSelectedScrollToApp()
        For Each t As ClassTermin In colAlleTermine_pub
            If t.Marker = True Then
                Me.Panel_Kalender.AutoScrollPosition = New Drawing.Point(t.LocationStart.X, t.PositionStart.Y - Me.Panel_Kalender.Height / 3)
                ' The AutoScrollPosition getter returns negative offsets, while the setter expects
                ' positive ones. Multiplying by -1 keeps the heading, date and time panels aligned
                ' with the calendar panel.
                Me.Panel_Ueberschrift.AutoScrollPosition = New Drawing.Point(Me.Panel_Kalender.AutoScrollPosition.X * -1, 0)
                Me.Panel_Ueb_datum.AutoScrollPosition = New Drawing.Point(Me.Panel_Kalender.AutoScrollPosition.X * -1, 0)
                Me.Panel_Uhrzeit.AutoScrollPosition = New Drawing.Point(0, Me.Panel_Kalender.AutoScrollPosition.Y * -1)
                ' Stores the resulting scroll offsets in ScrollStateX and ScrollStateY for the
                ' form's other code.
                ScrollStateY = Me.Panel_Kalender.AutoScrollPosition.Y
                ScrollStateX = Me.Panel_Kalender.AutoScrollPosition.X
            End If
        Next
    End Sub

    Private Sub WeiterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeiterToolStripMenuItem.Click
        ToolStripButton_Weiter_Click(sender, e)
    End Sub

    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click
        ToolStripButton_zurueck_Click(sender, e)
    End Sub

#End Region

#Region "Ansicht"

    ''' <summary>
    ''' Width presets write the value into TStripComboBox_Breite and clear OptimaleBreite. If that
    ''' item was checked, its CheckStateChanged handler also calls SettingsChangeBegin, so it runs
    ''' twice.
    ''' </summary>
    Private Sub TStripMenuItem_Breite50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_Breite50.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        Me.TStripComboBox_Breite.Text = 50
        SettingsChangeBegin()
    End Sub

    Private Sub TStripMenuItem_Breite100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_Breite100.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        Me.TStripComboBox_Breite.Text = 100
        SettingsChangeBegin()

    End Sub

    Private Sub TStripMenuItem_Breite150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_Breite150.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        Me.TStripComboBox_Breite.Text = 150
        SettingsChangeBegin()

    End Sub

    Private Sub TStripMenuItem_Breite200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_Breite200.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        Me.TStripComboBox_Breite.Text = 200
        SettingsChangeBegin()

    End Sub

    Private Sub TStripMenuItem_Breite300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_Breite300.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        Me.TStripComboBox_Breite.Text = 300
        SettingsChangeBegin()

    End Sub

    ''' <summary>
    ''' AutoScroll stays True in both branches; the visible effect comes from SettingsChangeBegin.
    ''' </summary>
    Private Sub TStripMenuItem_OptimaleBreite_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_OptimaleBreite.CheckStateChanged
        If Me.TStripMenuItem_OptimaleBreite.Checked = True Then
            Me.Panel_Kalender.AutoScroll = True
        Else
            Me.Panel_Kalender.AutoScroll = True
        End If
        SettingsChangeBegin()

    End Sub

    Private Sub TStripMenuItem_OptimaleHoehe_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_OptimaleHoehe.CheckStateChanged
        If Me.TStripMenuItem_OptimaleHoehe.Checked = True Then
        Else
        End If
        SettingsChangeBegin()

    End Sub

    ''' <summary>
    ''' Each change to the height text, keystroke by keystroke, starts SettingsChangeBegin.
    ''' </summary>
    Private Sub ToolStripTextBox_Hoehe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox_Hoehe.TextChanged
        SettingsChangeBegin()

    End Sub

    Private Sub TStripComboBox_Breite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripComboBox_Breite.Click
        Me.TStripMenuItem_OptimaleBreite.Checked = False
        SettingsChangeBegin()
    End Sub

    ''' <summary>
    ''' The check state directly controls whether the right panel of SplitContainer1 is collapsed.
    ''' The view is then re-applied at once.
    ''' </summary>
    Private Sub TStripMenuItem_KalenderRechtsZeigen_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_KalenderRechtsZeigen.CheckStateChanged
        If Me.TStripMenuItem_KalenderRechtsZeigen.Checked = True Then
            Me.SplitContainer1.Panel2Collapsed = False
        Else
            Me.SplitContainer1.Panel2Collapsed = True
        End If
        SettingsChangeBegin()
        btn_anwenden_Click(sender, e)
    End Sub

    Private Sub TStripMenuItem_TageNebeneinander_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_TageNebeneinander.Click

        SettingsChangeBegin()
        btn_anwenden_Click(sender, e)
    End Sub

    Private Sub TStripMenuItem_TageNebeneinander_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStripMenuItem_TageNebeneinander.CheckedChanged

    End Sub

    ''' <summary>
    ''' Toolbar visibility follows the check state of its menu item; SB2 does the same for the
    ''' filter toolbar.
    ''' </summary>
    Private Sub SB1ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB1ToolStripMenuItem.CheckedChanged

        Me.ToolStrip1.Visible = Me.SB1ToolStripMenuItem.Checked
    End Sub

    Private Sub SB2ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB2ToolStripMenuItem.CheckedChanged
        Me.ToolStrip_Filter.Visible = Me.SB2ToolStripMenuItem.Checked
    End Sub

    Private Sub AktualisierenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktualisierenToolStripMenuItem1.Click
        Aktualisieren()
    End Sub
    ''' <summary>
    ''' With GlobaleTerminListe set, changes are merged into the complete list, and the refresh
    ''' stack is cleared and restarted at the current index. Me.Close does not leave this method, so
    ''' the stack refresh still runs after a failed merge. Otherwise a visible flow_Kalender is only
    ''' repainted, and the bitmap arrays are rebuilt using the same IsSlowMachine split as
    ''' navigation.
    ''' </summary>
    Private Sub Aktualisieren()
        If GlobaleTerminListe Then
            If Not ComplAppList_AddChanges() Then Me.Close()

            Stack_RemoveAll()
            Stack_setNextIndex(BMP_Count_Akt)
            StartRefreshGridsFromStack()

        Else
            If Me.flow_Kalender.Visible Then
                Me.flow_Kalender.Refresh()
            Else
                If IsSlowMachine Then
                    Thr_RefreshBMPArrays()
                Else
                    StartRefreshBMPArrays()
                End If
            End If
        End If
    End Sub

    Private Sub AnimationToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimationToolStripMenuItem.CheckedChanged
    End Sub

#End Region


#Region "Datei"

    Private Sub AbmeldenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbmeldenToolStripMenuItem.Click
        UserAbmelden()
    End Sub

    ''' <summary>
    ''' Covers the whole form with Panel_HideAll while the new login runs. The anchors make the
    ''' cover follow later resizing. On success the panel is hidden and the user name is stored per
    ''' workstation for the next login; on failure the form closes.
    ''' </summary>
    Private Sub UserAbmelden()
        Me.Panel_HideAll.Location = New Drawing.Point(0, 0)
        Me.Panel_HideAll.Size = New Drawing.Size(Me.Width, Me.Height)
        Me.Panel_HideAll.Visible = True
        Me.Panel_HideAll.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        MyUser.UserAbmelden()
        ' The login starts with the last user name saved for this workstation.
        MyUser.SetUserName(DBSettings_Get("User:LastUserName", ThisWorkstationName))
        If MyUser.UserAnmelden() Then
            Me.Panel_HideAll.Visible = False
            UserAngemeldet()
            DBSettings_Set("User:LastUserName", MyUser.GetUserName, ThisWorkstationName)
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region "Optionen"

    ''' <summary>
    ''' Background lists and resources are refreshed only when the resource dialog returns OK.
    ''' </summary>
    Private Sub RessourcenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RessourcenToolStripMenuItem.Click
        Dim r As New FormRessourcen
        If r.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Update_Liste_HintergrundOptik()
            updateRessourcen()
            UpdateRessourcenListView()
        End If
        r.Dispose()
    End Sub

    ''' <summary>
    ''' The resource order dialog refreshes resources and their list only on OK.
    ''' </summary>
    Private Sub ReihenfolgeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReihenfolgeToolStripMenuItem.Click
        Dim frmRE As New FormReihenfolge
        If frmRE.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            updateRessourcen()
            UpdateRessourcenListView()
        End If
        frmRE.Dispose()
    End Sub

    Private Sub PatientendatenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientendatenToolStripMenuItem.Click
        Dim pd As New FormPatientendaten
        If pd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
        pd.Dispose()
    End Sub

    Private Sub TermineingabeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TermineingabeToolStripMenuItem.Click
        Dim pd As New FormEingabe
        If pd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
        pd.Dispose()
    End Sub

    Private Sub SucheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SucheToolStripMenuItem.Click
        Dim ft As New FormFreierTermin
        ft.ShowDialog()
        ft.Dispose()
    End Sub

    Private Sub DruckeinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckeinstellungenToolStripMenuItem.Click
        Dim p As New FormDruckeinstellungen
        If p.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
        p.Dispose()
    End Sub

    Private Sub LokaleDatenbankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LokaleDatenbankToolStripMenuItem.Click
    End Sub

    Private Sub AktualisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktualisierenToolStripMenuItem.Click
        Aktualisieren()
    End Sub

    ''' <summary>
    ''' Update_Liste_HintergrundOptik runs after the dialog closes, whatever its result. The next
    ''' handler does the same with FormHintergrund.
    ''' </summary>
    Private Sub HintergrundToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HintergrundToolStripMenuItem.Click
        Dim f As New HintergrundOptik
        f.ShowDialog()
        f.Dispose()
        Update_Liste_HintergrundOptik()
    End Sub

    Private Sub HintergrundNeuToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HintergrundNeuToolStripMenuItem.Click
        Dim f As New FormHintergrund
        f.ShowDialog()
        f.Dispose()
        Update_Liste_HintergrundOptik()
    End Sub

#End Region

#Region "Hilfe"
    ''' <summary>
    ''' The reminder timer runs exactly while this item is checked.
    ''' </summary>
    Private Sub ErinnernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErinnernToolStripMenuItem.Click
        TimerErinnern.Enabled = Me.ErinnernToolStripMenuItem.Checked
    End Sub

#End Region

End Class
