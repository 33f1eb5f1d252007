' A settings dialog that fills its controls from shared display values when it loads and lists
' every holiday with a checkbox. A holiday is checked when its name appears in the comma-separated
' ErlaubteFeiertage_str. ZeichneDemoGrid draws a preview bitmap of two appointment grids side by
' side, using the current layout values. On Ok, only the holiday selection and DaysBackActual are
' written back here, and the dialog then closes with OK. Cancel closes it with Abort.
Partial Public Class FormGridSettings
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form Load(s)
    '############
    Private Sub FormGridSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyStyle = New Class_FormStyle(Me, "Einstellungen")
        ' Captions are translated here, before the control values are filled in.
        SetContext()
        Me.lbl_Beschreibung.Text = i18n("Change Settings for the selected View")
        Me.combo_StartUhr.Text = StartUhrAnzeige.ToString
        Me.combo_EndeUhr.Text = EndeUhrAnzeige.ToString
        ' The margin widths are stored as fractions and shown as whole percent values: 0.25
        ' becomes 25, and 0.123 becomes 12.
        Me.Combo_linkerRand.Text = Math.Round(BalkeBreiteInProzentL * 100).ToString
        Me.Combo_rechterRand.Text = Math.Round(BalkeBreiteInProzentR * 100).ToString
        Me.cbx_UhrAnzeigen.Checked = UhrAnzeigen
        Me.Combo_AnzahlUhr.Text = UhrzeitAnzahlInStunde.ToString
        Me.cbx_DatumAnzeigen.Checked = DatumAnzeigen
        Me.cbx_RessAnzeigen.Checked = RessourceAnzeigen
        ' The box shows one more than the stored value, so a stored RasterInStunde of 3 appears as
        ' "4".
        Me.Combo_RasterInStunde.Text = (RasterInStunde + 1).ToString
        Me.Combo_Terminspalten.Text = CStr(AnzahlTerminBalken)
        Me.TrackBar_Style.Value = Style
        Me.cbx_ErledigtAnzeigen.Checked = ErledigtAnzeigen
        Me.cbx_Feiertage.Checked = FeiertageAnzeigen
        Me.cbx_HintergrDeaktivieren.Checked = HintergrundDeaktivieren
        Me.cbx_Uhrzeit_AddOn.Checked = UhrzeitAddOn
        ' The checkbox is inverted: it is checked when IsSlowMachine is False.
        Me.cbx_SlowMachine.Checked = Not IsSlowMachine
        Me.combo_Feiertagstermin_StartUhr.Text = FeiertagsTerminStartUhr.ToString
        Me.combo_Feiertagstermin_EndeUhr.Text = FeiertagsTerminEndeUhr.ToString
        Me.NumUpDown_Cache.NumericValue = GecachteElemente
        Me.NumUpDown_Timer.NumericValue = AktualisierungMinuten
        Me.numUpDwn_MaxSpalten.NumericValue = MaxSpalten
        Try
            ' DaysBackActual is held as a negative number and shown as a positive one, so -14
            ' appears as 14. If the assignment throws, for example because the value is outside
            ' the control's range, the control falls back to 7.
            Me.numUpDown_DaysBack.NumericValue = (DaysBackActual * -1)
        Catch ex As Exception
            Me.numUpDown_DaysBack.NumericValue = 7
        End Try


        'Liste ALLE Feiertage abarbeiten
        'und alle verfügbaren Feiertage in die Checkbox ListView einfügen

        Dim lvItem As ListViewItem
        Dim i As Integer
        Dim Try_Add_This As Boolean
        Dim i2 As Integer
        Dim arr() As String

        ' The list is cleared first, so loading the form again does not add duplicate rows.
        Me.ListView_Feiertage.Items.Clear()
        For i = 0 To AlleFeiertage.Length - 1
            Try_Add_This = False
            ' Names must match the entries between commas exactly. No trimming is done, so "A, B"
            ' would only match "A" and " B".
            arr = ErlaubteFeiertage_str.Split(",")
            For i2 = 0 To arr.Length - 1
                If arr(i2) = AlleFeiertage(i).NameA Then
                    'Muss in die Liste rein
                    Try_Add_This = True
                    ' Setting the counter to the last index makes this the final pass, so the
                    ' inner loop stops once a match is found.
                    i2 = arr.Length - 1
                End If
            Next


            lvItem = New ListViewItem
            lvItem.Text = AlleFeiertage(i).NameA
            ' The holiday's date goes into the second column as text.
            lvItem.SubItems.Add(CStr(AlleFeiertage(i).DatumA))
            lvItem.Checked = Try_Add_This
            Me.ListView_Feiertage.Items.Add(lvItem)

        Next i


        PropGrid_MySettings.SelectedObject = MySettings
        cbx_GlobaleTerminliste.Checked = GlobaleTerminListe


        ' Values 1 to 3 choose the tab that opens first. Any other value leaves the tab control's
        ' current page.
        Select Case SelectTabPage
            Case 1
                TabControl1.ActiveTabPage = tp_Allgemein
            Case 2
                TabControl1.ActiveTabPage = tp_Kalendereinstellungen
            Case 3
                TabControl1.ActiveTabPage = tp_Feiertage
        End Select

        ' This flag is reset each time the dialog loads.
        MeldungAktualisierungGelesen = False

    End Sub

    Private Sub SetContext()
        GroupBox_Hinweis.Text = i18n("Information")
        grpbx_GridPreview.Text = i18n("Preview")
        GroupBox_Settings.Text = i18n("Settings")

        lbl_Style.Text = i18n("Style")
        Label_StartTime.Text = i18n("Start Time")
        Label_EndTime.Text = i18n("End Time")
        Label_LeftBorder.Text = i18n("Left Border")
        Label_RightBorder.Text = i18n("Right Border")
        cbx_UhrAnzeigen.Text = i18n("Show Time")
        cbx_DatumAnzeigen.Text = i18n("Show Date")
        cbx_RessAnzeigen.Text = i18n("Show Ressource")
        cbx_ErledigtAnzeigen.Text = i18n("Show finished")
        Label_RasterIStd.Text = i18n("Grids in Hour")
        Label_AppRows.Text = i18n("Appointm. Rows")
        Label_MinuteRefresh.Text = i18n("Minute refresh")
        Label_cachedViews.Text = i18n("Cached Views")

        btn_TerminFont.Text = i18n("Appointment Font")
        btn_Ok.Text = i18n("Ok")
        btn_Abbrechen.Text = i18n("Cancel")

    End Sub


    'Hilfsfunktionen
    '###############
    Private Sub ZeichneDemoGrid()
        ' The preview is drawn off-screen. Any exception is swallowed, and the picture box then
        ' keeps whatever image it had before.
        Try
            ' The bitmap is always 1080 pixels high. Its width is the panel width, and the two
            ' grids split that width minus 20 pixels. For a 420-pixel panel, each grid is 200
            ' wide, the second starts at x=200, and the picture box is 400 wide.
            Dim DemoBitMap As New Bitmap(Panel1.Width, 1080, Imaging.PixelFormat.Format32bppRgb)
            Using DemoGrafik As Graphics = Graphics.FromImage(DemoBitMap)


            Dim DemoTermine1 As New ArrayList
            Dim DemoTermine2 As New ArrayList
            Dim DemoTermineDiff As New ArrayList
            Dim DemoTermin1 As New ClassTermin
            Dim DemoTermin2 As New ClassTermin
            Dim DemoTermin3 As New ClassTermin
            'DemoTermin 1 (Basis)
            DemoTermin1.setDatumVon(New Date(Now.Year, Now.Month, Now.Day, 8, 0, 0))
            DemoTermin1.setDatumBis(New Date(Now.Year, Now.Month, Now.Day, 9, 15, 0))
            DemoTermin1.addRessource(DemoRessource.getID)
            DemoTermin1.addPrimaryRessource(DemoRessource.getID)
            DemoTermin1.setText(i18n("Termin1"))

            'DemoTermin 2 (1/3 der Breite, 1/3 der höhe)
            DemoTermin2.setDatumVon(New Date(Now.Year, Now.Month, Now.Day, 9, 30, 0))
            DemoTermin2.setDatumBis(New Date(Now.Year, Now.Month, Now.Day, 10, 0, 0))
            DemoTermin2.addRessource(DemoRessource.getID)
            DemoTermin2.addPrimaryRessource(DemoRessource.getID)
            DemoTermin2.setText(i18n("Termin2"))

            'DemoTermin 3 (Zeitgleich mit DemoTermin 2)
            DemoTermin3.setDatumVon(New Date(Now.Year, Now.Month, Now.Day, 9, 30, 0))
            DemoTermin3.setDatumBis(New Date(Now.Year, Now.Month, Now.Day, 10, 0, 0))
            DemoTermin3.addRessource(DemoRessource.getID)
            DemoTermin3.addPrimaryRessource(DemoRessource.getID)
            DemoTermin3.setText(i18n("Termin3"))

            'Grid 1
            DemoTermine1.Add(DemoTermin1.Clone)
            DemoTermine1.Add(DemoTermin2.Clone)
            DemoTermine1.Add(DemoTermin3.Clone)
            'Grid 2
            DemoTermine2.Add(DemoTermin1.Clone)
            DemoTermine2.Add(DemoTermin2.Clone)
            Dim DemoGrid1 As New Class_Termin_Grid
            Dim DemoGrid2 As New Class_Termin_Grid

            With DemoGrid1
                .Farbe = Color.Yellow
                .AnzahlTerminBalken = AnzahlTerminBalken
                .BalkenBreiteInProzentL = BalkeBreiteInProzentL
                .BalkenBreiteInProzentR = BalkeBreiteInProzentR
                ' CInt rounds the half-width to the nearest integer. With a 421-pixel panel,
                ' (421-20)/2 = 200.5, which becomes 200 under banker's rounding.
                .Breite = CInt(((Panel1.Width - 20) / 2))
                .Hoehe = 1080
                .DatumZeigen = DatumAnzeigen
                .EndeUhrAnzeige = EndeUhrAnzeige
                .Location = New Point(0, 0)
                .RasterInStunde = RasterInStunde
                .RessourceAnzeigen = RessourceAnzeigen
                .StartUhrAnzeige = StartUhrAnzeige
                .Style = Style
                .UhrAnzeigen = UhrAnzeigen
                .UhrzeitAnzahlInStunde = UhrzeitAnzahlInStunde
                .ErledigtAnzeigen = ErledigtAnzeigen
                .FontTermin = TerminFont
                .Datum = Now
                .Ressource = DemoRessource.getName
                .RessourceID = DemoRessource.getID
                .Tag = DemoRessource
                .Termine = DemoTermine1.Clone
            End With
            ' The grids draw onto the shared Graphics object while it is still open. Both Draw
            ' calls have to stay inside the Using block.
            DemoGrid1.Draw(DemoGrafik, Panel1.BackColor, False)

            With DemoGrid2
                .Farbe = Color.Yellow
                .AnzahlTerminBalken = AnzahlTerminBalken
                .BalkenBreiteInProzentL = BalkeBreiteInProzentL
                .BalkenBreiteInProzentR = BalkeBreiteInProzentR
                .Breite = CInt(((Panel1.Width - 20) / 2))
                .Hoehe = 1080
                .DatumZeigen = DatumAnzeigen
                .EndeUhrAnzeige = EndeUhrAnzeige
                .Location = New Point(CInt(((Panel1.Width - 20) / 2)), 0)
                .RasterInStunde = RasterInStunde
                .RessourceAnzeigen = RessourceAnzeigen
                .StartUhrAnzeige = StartUhrAnzeige
                .Style = Style
                .UhrAnzeigen = UhrAnzeigen
                .UhrzeitAnzahlInStunde = UhrzeitAnzahlInStunde
                .ErledigtAnzeigen = ErledigtAnzeigen
                .FontTermin = TerminFont
                .Datum = Now
                .Ressource = DemoRessource.getName
                .RessourceID = DemoRessource.getID
                .Tag = DemoRessource
                .Termine = DemoTermine2.Clone
            End With
            DemoGrid2.Draw(DemoGrafik, Panel1.BackColor, False)
            End Using
            ' The finished bitmap is assigned only after the Using block has released its Graphics
            ' object.
            PicBox_Grid.Location = New Point(0, 0)
            PicBox_Grid.Size = DemoBitMap.Size
            PicBox_Grid.Width = DemoBitMap.Width - 20
            PicBox_Grid.AutoScrollOffset = New Point(0, 0)
            PicBox_Grid.Image = DemoBitMap


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Abbrechen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Abbrechen.Click
        ' Cancel reports Abort rather than Cancel, so callers must test for Abort to detect that
        ' the user cancelled.
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub btn_Ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_Ok.Click
        ' The string is rebuilt from scratch so that unchecked holidays drop out.
        ErlaubteFeiertage_str = ""
        'Listview auswerten
        Dim lvItem As ListViewItem
        Dim val As String = ""
        Dim Abort_Close As Boolean

        For Each lvItem In ListView_Feiertage.Items
            If lvItem.Checked = True Then
                val = lvItem.Text
                ErlaubteFeiertage_str = ErlaubteFeiertage_str & val & ","
            End If
        Next

        If ErlaubteFeiertage_str.Length > 0 Then
            ' This removes the trailing comma, so "A,B," becomes "A,B". When nothing is checked,
            ' the string stays empty.
            ErlaubteFeiertage_str = ErlaubteFeiertage_str.Substring(0, ErlaubteFeiertage_str.LastIndexOf(",")).Trim
        End If

        Abort_Close = True

        ' If holidays are set to be shown but none are checked, the user is asked. Yes keeps the
        ' dialog open on the holiday tab, and No closes it anyway. ErlaubteFeiertage_str has
        ' already been overwritten at this point in both cases.
        If ListView_Feiertage.CheckedItems.Count <= 0 And cbx_Feiertage.Checked = True Then
            If System.Windows.Forms.MessageBox.Show("Wenn die Option ""Feiertage anzeigen"" gewählt ist, dann sollte auch mindestens ein Feiertag gewählt werden." & vbCrLf & vbCrLf & "Wollen Sie jetzt die Feiertage auswählen?", "", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                Abort_Close = False
                TabControl1.ActiveTabPage = tp_Feiertage
            End If
        End If
        ' This reverses the sign conversion from load, so 14 is stored as -14. It runs even when
        ' the dialog stays open.
        DaysBackActual = Me.numUpDown_DaysBack.NumericValue * -1
        ' Abort_Close is False only after a Yes in the prompt above.
        If Abort_Close = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If


    End Sub

End Class
