' Persists the calendar form's view options per workstation and keeps a list of named views that
' the navigation toolstrip's combo box shows. Saving a view is a two-click flow: the save button
' opens name entry, and OK checks the name, then writes the list, the options and the grid layout.
' Picking a view in the combo reads them back and reapplies them. The file also applies user
' rights to menus and sets the refresh timer's interval. It drives a hover overlay whose timer
' asks each grid what lies under the stored mouse coordinates, then shows a time label or a drawn
' appointment panel.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Qios.DevSuite.Components

Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "Ansicht Settings laden und sichern"

    ''' <summary>
    ''' Each option is read in its own Try, so a missing or unparsable stored value falls back to
    ''' that option's default without touching the others. Convert.ToBoolean accepts only
    ''' "True"/"False" text. The defaults are: nav and filter strips off, optimal width on, optimal
    ''' height off, calendar on the right on, days side by side on. Keys are Sektion plus a suffix,
    ''' e.g. "Ansicht_Menue_Item" &amp; "OptBreite".
    ''' </summary>
    Private Sub GetAnsichtSettings(Optional ByVal Sektion As String = "Ansicht_Menue_Item")
        Try
            SB1ToolStripMenuItem.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "ToolStripNav", ThisWorkstationName))
        Catch ex As Exception
            SB1ToolStripMenuItem.Checked = False
        End Try


        Try
            SB2ToolStripMenuItem.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "ToolStripFilter", ThisWorkstationName))
        Catch ex As Exception
            SB2ToolStripMenuItem.Checked = False
        End Try

        Try
            TStripMenuItem_OptimaleBreite.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "OptBreite", ThisWorkstationName))
        Catch ex As Exception
            TStripMenuItem_OptimaleBreite.Checked = True
        End Try

        Try
            TStripMenuItem_OptimaleHoehe.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "OptimaleHoehe", ThisWorkstationName))
        Catch ex As Exception
            TStripMenuItem_OptimaleHoehe.Checked = False
        End Try


        Try
            TStripMenuItem_KalenderRechtsZeigen.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "Kal_Rechts", ThisWorkstationName))
        Catch ex As Exception
            TStripMenuItem_KalenderRechtsZeigen.Checked = True
        End Try

        Try
            TStripMenuItem_TageNebeneinander.Checked = Convert.ToBoolean(DBSettings_Get(Sektion & "TageNebeneinander", ThisWorkstationName))
        Catch ex As Exception
            TStripMenuItem_TageNebeneinander.Checked = True
        End Try


        Try
            ' Both branches clear the item, so Animation ends up unchecked whatever IsSlowMachine
            ' holds, and the stored Animation value is not read.
            If IsSlowMachine Then
                AnimationToolStripMenuItem.Checked = False
            Else
                AnimationToolStripMenuItem.Checked = False
            End If
        Catch ex As Exception
            AnimationToolStripMenuItem.Checked = False
        End Try

    End Sub


    ''' <summary>
    ''' Writes the same keys that GetAnsichtSettings reads, as Boolean.ToString text
    ''' ("True"/"False"), which Convert.ToBoolean reads back. The Hoehe text and Animation are
    ''' written too, but GetAnsichtSettings does not read them.
    ''' </summary>
    Private Sub SetAnsichtSettings(Optional ByVal Sektion As String = "Ansicht_Menue_Item")

        DBSettings_Set(Sektion & "ToolStripNav", SB1ToolStripMenuItem.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "ToolStripFilter", SB2ToolStripMenuItem.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "OptBreite", TStripMenuItem_OptimaleBreite.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "OptimaleHoehe", TStripMenuItem_OptimaleHoehe.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "Hoehe", ToolStripTextBox_Hoehe.Text, ThisWorkstationName)
        DBSettings_Set(Sektion & "Kal_Rechts", TStripMenuItem_KalenderRechtsZeigen.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "TageNebeneinander", TStripMenuItem_TageNebeneinander.Checked.ToString, ThisWorkstationName)
        DBSettings_Set(Sektion & "Animation", AnimationToolStripMenuItem.Checked.ToString, ThisWorkstationName)

    End Sub

#End Region

#Region "Eventhandler"

#Region "Toolstrip in Navigation"

    ''' <summary>
    ''' Switches the toolstrip into name-entry mode. The user types the new view's name straight
    ''' into the emptied and focused combo box, and OK or cancel ends the mode.
    ''' </summary>
    Private Sub ToolStrip_btn_FilterSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_btn_FilterSpeichern.Click

        ToolStrip_btn_FilterSpeichern.Visible = False
        ToolStrip_btn_FilterLoeschen.Visible = False
        ToolStrip_btn_OK.Visible = True
        ToolStrip_btn_cancel.Visible = True
        ToolStrip_combo_Ansicht.Text = ""
        ToolStrip_combo_Ansicht.Select()

    End Sub
    ''' <summary>
    ''' ResetButton decides whether the toolstrip leaves name-entry mode. An empty name answered
    ''' with OK keeps the user in entry mode, while Cancel leaves it. A duplicate name also stays in
    ''' entry mode. Only a new, non-empty name is saved.
    ''' </summary>
    Private Sub ToolStrip_btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_btn_OK.Click

        Dim DoOK As Boolean = True
        Dim ResetButton As Boolean
        Dim AnsName As String

        ResetButton = True

        If ToolStrip_combo_Ansicht.Text = "" Then
            If MessageBox.Show("Es wurde keine Bezeichnung eingegeben", "Bezeichnung fehlt", MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then
                DoOK = False
                ResetButton = False
            Else
                DoOK = False
                ResetButton = True

            End If

        Else
            DoOK = True

        End If


        Dim AnsichtStd As Boolean = True


        If DoOK Then
            ' The loop does not stop at the first match, and any match blocks the save.
            For Each AnsName In ToolStrip_combo_Ansicht.Items
                If AnsName = ToolStrip_combo_Ansicht.Text Then
                    ResetButton = False
                    AnsichtStd = False
                    MessageBox.Show("Dieser Name wurde schon vergeben")
                End If
            Next AnsName



            If AnsichtStd = True Then


                ' The name is added to Items before INISaveViewList so that the written list
                ' already contains it. Grid settings are stored for the current AnzahlTageAnzeigen
                ' only.
                ToolStrip_combo_Ansicht.Items.Add(ToolStrip_combo_Ansicht.Text)
                INISaveViewList()
                INISaveAnsicht(ToolStrip_combo_Ansicht.Text)
                SaveINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)
            End If
        End If

        If ResetButton Then

            ToolStrip_btn_FilterSpeichern.Visible = True
            ToolStrip_btn_FilterLoeschen.Visible = True
            ToolStrip_btn_OK.Visible = False
            ToolStrip_btn_cancel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 raises SelectedIndexChanged. That handler loads nothing when
    ''' entry 0 is "Standard", which INILoadViewList guarantees only when the stored list is empty.
    ''' </summary>
    Private Sub ToolStrip_btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_btn_cancel.Click

        ToolStrip_btn_FilterSpeichern.Visible = True
        ToolStrip_btn_FilterLoeschen.Visible = True
        ToolStrip_btn_OK.Visible = False
        ToolStrip_btn_cancel.Visible = False
        ToolStrip_combo_Ansicht.Text = "Standard"
        ToolStrip_combo_Ansicht.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' "Standard" is protected by an exact text match. Any other current name has every matching
    ''' entry removed from the combo, and its stored sections are deleted.
    ''' </summary>
    Private Sub ToolStrip_btn_FilterLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_btn_FilterLoeschen.Click

        If ToolStrip_combo_Ansicht.Text = "Standard" Then

            MessageBox.Show("Der Standardfilter kann nicht gelöscht werden")
        Else
            ' The name is kept and "Standard" selected first: Mono empties the text and selects nothing
            ' when the selected entry is removed, which would load the view named "".
            Dim AnsName As String = ToolStrip_combo_Ansicht.Text
            ToolStrip_combo_Ansicht.SelectedIndex = 0
            ' The loop runs backwards so that RemoveAt does not shift the indices still to be
            ' visited.
            For t As Int32 = ToolStrip_combo_Ansicht.Items.Count - 1 To 0 Step -1
                If ToolStrip_combo_Ansicht.Items(t) = AnsName Then
                    ToolStrip_combo_Ansicht.Items.RemoveAt(t)
                End If
            Next t


            IniDeleteSektion(AnsName, Application.StartupPath & "\ViewSettings.ini")
            ' Only the grid section for the current day count is removed. With 7 days and a view
            ' named "Büro", the section is "SettingsDays:7:Büro".
            IniDeleteSektion("SettingsDays:" & AnzahlTageAnzeigen.ToString & ":" & AnsName, Application.StartupPath & "\GridSettings.ini")
            ' The list is rewritten after the removal so that the deleted name is no longer in
            ' ViewSettings.ini.
            INISaveViewList()
            ToolStrip_combo_Ansicht.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The button's text doubles as the state: "&lt;" means the save and delete buttons are hidden
    ''' and the next click shows them.
    ''' </summary>
    Private Sub ToolStrip_btn_expand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_btn_expand.Click

        If ToolStrip_btn_expand.Text = "<" Then

            ToolStrip_btn_FilterLoeschen.Visible = True
            ToolStrip_btn_FilterSpeichern.Visible = True

            ToolStrip_btn_expand.Text = ">"
        Else

            ToolStrip_btn_FilterLoeschen.Visible = False
            ToolStrip_btn_FilterSpeichern.Visible = False
            ToolStrip_btn_expand.Text = "<"

        End If

    End Sub

    ''' <summary>
    ''' "Standard" loads nothing. Any other view first has INILoadAnsicht set AnzahlTageAnzeigen, so
    ''' LoadINIGridSettingByDay then reads the grid section for that view's day count.
    ''' SettingsChangeBegin and btn_anwenden_Click then apply the loaded state.
    ''' </summary>
    Private Sub ToolStrip_combo_Ansicht_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_combo_Ansicht.SelectedIndexChanged

        If ToolStrip_combo_Ansicht.SelectedItem <> "Standard" Then
            INILoadAnsicht(ToolStrip_combo_Ansicht.Text)

            LoadINIGridSettingByDay(AnzahlTageAnzeigen, ToolStrip_combo_Ansicht.Text)

            SettingsChangeBegin()
            btn_anwenden_Click(sender, e)
        End If
    End Sub
    Private Sub ToolStrip_combo_Ansicht_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_combo_Ansicht.TextChanged
        If ToolStrip_combo_Ansicht.Text = "Standard" Then

        End If
    End Sub
#End Region

#End Region


#Region "Subs und Funktionen"

#Region "Benutzer Ini"

    ''' <summary>
    ''' Reads the day count and the menu options stored under the view name as prefix. An empty
    ''' stored day count means 7 days. A non-numeric value throws out of this method, and the Int64
    ''' is narrowed into the Int32.
    ''' </summary>
    Private Sub INILoadAnsicht(ByVal Ansicht As String)

        Dim Tage As String = ""

        Dim aTage As Int32 = 0


        Tage = DBSettings_Get(Ansicht & "AnzahlTageAnzeigen", ThisWorkstationName)
        If Tage = "" Then
            aTage = 7
        Else
            aTage = Convert.ToInt64(Tage)
        End If

        AnzahlTageAnzeigen = aTage
        GetAnsichtSettings(Ansicht)

    End Sub

    Private Sub INISaveAnsicht(ByVal Ansicht As String)

        ' Saved under the same prefix INILoadAnsicht reads, e.g. "Büro" & "AnzahlTageAnzeigen".
        DBSettings_Set(Ansicht & "AnzahlTageAnzeigen", CStr(AnzahlTageAnzeigen), ThisWorkstationName)


        SetAnsichtSettings(Ansicht)



    End Sub

    ''' <summary>
    ''' The view names are stored as one comma-joined string under _Main_/ListItems.
    ''' "Standard,Büro,Woche" yields three entries, and a name containing a comma comes back split
    ''' into two. An empty value gives the single entry "Standard".
    ''' </summary>
    Private Sub INILoadViewList()
        Dim Ansicht As String = ""

        ToolStrip_combo_Ansicht.Items.Clear()

        Ansicht = IniReadString("_Main_", "ListItems", Application.StartupPath & "\ViewSettings.ini")
        If Ansicht.Length > 0 Then

            Dim strAr() As String
            Dim str As String
            strAr = Ansicht.Split(New Char() {","c})


            For Each str In strAr
                ToolStrip_combo_Ansicht.Items.Add(str)
            Next str

        Else


            ToolStrip_combo_Ansicht.Items.Add("Standard")

        End If

    End Sub

    ''' <summary>
    ''' Each item is appended with a trailing comma, and the last comma is then cut off. "Standard"
    ''' and "Büro" become "Standard,Büro", and an empty combo writes "", which loads back as
    ''' "Standard".
    ''' </summary>
    Private Sub INISaveViewList()
        Dim Ansicht As String = ""


        For Each item As String In ToolStrip_combo_Ansicht.Items
            Ansicht = Ansicht & item & ","

        Next

        If Ansicht.Length > 0 Then

            Ansicht = Ansicht.Remove(Ansicht.LastIndexOf(","))
        End If

        IniWriteString("_Main_", "ListItems", Ansicht, Application.StartupPath & "\ViewSettings.ini")
    End Sub


#End Region

    ''' <summary>
    ''' Selecting "Standard" raises SelectedIndexChanged, whose handler does nothing for that name,
    ''' so the currently applied settings stay in place.
    ''' </summary>
    Private Sub FilterSetStandard()

        ToolStrip_combo_Ansicht.SelectedItem = "Standard"


    End Sub


    ''' <summary>
    ''' Each right is applied to both the menu strip item and its StartMenue counterpart.
    ''' </summary>
    Private Sub SetUserRechte()

        ToolStripMenuItem_Benutzerverwaltung.Visible = MyUser.IstBerechtigt("Benutzerverwaltung")
        StartMenue.mi_Benutzerverwaltung.Visible = MyUser.IstBerechtigt("Benutzerverwaltung")

        AnsichtToolStripMenuItem.Visible = MyUser.IstBerechtigt("Anzeige")
        StartMenue.mi_Ansicht.Visible = MyUser.IstBerechtigt("Anzeige")

        AlteTermineArchivierenToolStripMenuItem.Visible = MyUser.IstBerechtigt("Termine archivieren")
        StartMenue.mi_AlteTermineArchivieren.Visible = MyUser.IstBerechtigt("Termine archivieren")

        DatenbankReorganisierenToolStripMenuItem.Visible = MyUser.IstBerechtigt("DB reorganisieren")
        StartMenue.mi_DatenbankReorg.Visible = MyUser.IstBerechtigt("DB reorganisieren")


        Dim TypDB As String = gibDatenbanktyp()

        ' With a MySQL database, the StartMenue reorganise, archive and archive-choice items are
        ' hidden whatever the user's rights are. The menu strip items keep their right-based
        ' visibility.
        If TypDB = "MYSQL" Then
            StartMenue.mi_DatenbankReorg.Visible = False
            StartMenue.mi_AlteTermineArchivieren.Visible = False
            StartMenue.mi_ArchivDBwaehlen.Visible = False
        End If

        ExtrasToolStripMenuItem.Visible = MyUser.IstBerechtigt("Einstellungen.Extras")
        StartMenue.mi_Extras.Visible = MyUser.IstBerechtigt("Einstellungen.Extras")

        btn_Pinboard.Enabled = MyUser.IstBerechtigt("Pinboard")
        btn_Recalls.Enabled = MyUser.IstBerechtigt("Recalls")
        btn_NewRecall.Enabled = MyUser.IstBerechtigt("Recalls")

        ContMen_RM_Grid.Items(CM_EINSTELLUNGEN).Enabled = MyUser.IstBerechtigt("Einstellungen.Hintergrund")
        ContMen_RM_Grid.Items(CM_TERMIN_LOE).Enabled = MyUser.IstBerechtigt("Termine löschen")


        ' While an archive database is open, its menu item stays enabled even without the
        ' "ArchivDBoeffnen" right.
        If ArchivDBopen Then
            ArchivdatenbankÖffnenToolStripMenuItem.Enabled = True

        Else
            ArchivdatenbankÖffnenToolStripMenuItem.Enabled = MyUser.IstBerechtigt("ArchivDBoeffnen")

        End If


    End Sub


#Region "Timer"

    ''' <summary>
    ''' A value of 0 stops the timer. With GlobaleTerminListe, the value counts tens of seconds, so
    ''' 3 gives 30000 ms. Otherwise it counts minutes, so 3 gives 180000 ms. Minute values above
    ''' 35791 exceed the Int32 range of Interval.
    ''' </summary>
    Private Sub SetTimer(ByVal intervall As Int32)

        If intervall = 0 Then
            TimerAkt.Enabled = False
        Else
            TimerAkt.Enabled = True

            If GlobaleTerminListe Then
                TimerAkt.Interval = intervall * 1000 * 10
            Else
                TimerAkt.Interval = intervall * 60 * 1000
            End If

        End If


    End Sub

#End Region


#Region "Uhrzeit"


    ''' <summary>
    ''' The overlay parts are set up only when Grid_UhrzeitAddOn is on. This covers the running
    ''' flag, the tick timer and the two one-pixel guide lines, which are sized to the widths of
    ''' their panels.
    ''' </summary>
    Public Sub Start_Uhrzeit_AddOn()

        If Grid_UhrzeitAddOn Then
            Panel_TerminInfo.Visible = True
            lbl_Uhrzeit_AddOn.Visible = True

            Uhr_AddOn_Running = True

            Timer_Uhrzeit_AddOn.Enabled = True

            lbl_Uhrzeit_AddOn.Font = Grid_UhrzeitAddOnFont
            Panel_LineMousePos.Visible = False
            Panel_LineMousePos.Location = New Point(0, 0)
            Panel_LineMousePos.Size = New Size(Panel_Kalender.Width - 20, 1)

            Panel_LineMousePos_Uhr.Visible = True
            Panel_LineMousePos_Uhr.Location = New Point(0, 0)
            Panel_LineMousePos_Uhr.Size = New Size(Panel_Uhrzeit.Width - 19, 1)

        End If


        ' These moves run in every case. They park both guide lines and the info panel at negative
        ' coordinates, off the visible area, until a tick positions them.
        Panel_LineMousePos.Location = New Point(-10, -10)
        Panel_LineMousePos_Uhr.Location = New Point(-10, -10)

        Panel_TerminInfo.Location = New Point(-300, -300)


    End Sub
    ''' <summary>
    ''' Only the time label and the timer are switched off. The info panel and the guide lines keep
    ''' their state.
    ''' </summary>
    Public Sub Stop_Uhrzeit_AddOn()

        lbl_Uhrzeit_AddOn.Visible = False

        Uhr_AddOn_Running = False

        Timer_Uhrzeit_AddOn.Enabled = False

    End Sub

    Private Sub Timer_Uhrzeit_AddOn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Uhrzeit_AddOn.Tick


        Uhrzeit_AddOn()

    End Sub

    ''' <summary>
    ''' This runs on the UI thread, called by each tick. Any exception is swallowed, and
    ''' LastMousePos is still updated below, so the next tick's test for "mouse has not moved" uses
    ''' this tick's position.
    ''' </summary>
    Public Sub Uhrzeit_AddOn()

        Try

            Dim Was As Object = Nothing

            Dim termin As New ClassTermin
            Dim SerieT As New ClassSerienTermin
            Dim LblText As String = ""
            Dim aGrid As Class_Termin_Grid

            Dim TempDate As Date

            ' WhatIsClicked returns a Date for a free cell, a ClassTermin or a ClassSerienTermin.
            ' The Select compares type names with the local placeholders' types. A Nothing result
            ' throws in GetType, which ends the tick through the Catch and skips the moves below.
            For Each aGrid In BMP_KalGridZuBMPArrays(BMP_Count_Akt)

                Was = aGrid.WhatIsClicked(New Point(AMPx_K, AMPy_K))

                Select Case Was.GetType.ToString
                    Case TempDate.GetType.ToString 'Freie Zelle

                        ' LastMousePos holds the previous tick's position, so equality means the
                        ' mouse has not moved since then. The label is hidden once more than 5
                        ' seconds have passed since LastPosTime.
                        If LastMousePos = MousePosition Then

                            'Zeit vergleichen und dann ausblenden

                            If DateDiff(DateInterval.Second, LastPosTime, Date.Now) > 5 Then
                                lbl_Uhrzeit_AddOn.Visible = False

                            End If

                        Else

                            LastPosTime = Date.Now

                            lbl_Uhrzeit_AddOn.Visible = True
                            Panel_TerminInfo.Visible = False

                            TempDate = CDate(Was)

                            ' Hour and minute are zero-padded: 9:05 in resource "Raum 1" shows the
                            ' date line, then "09:05 - Raum 1".
                            lbl_Uhrzeit_AddOn.Text = TempDate.Date.ToShortDateString & vbNewLine & TempDate.Hour.ToString.PadLeft(2, "0"c) & ":" _
                                 & TempDate.Minute.ToString.PadLeft(2, "0"c) & " - " & aGrid.Ressource

                        End If


                    ' Over an appointment, the drawn info panel is shown and the time label
                    ' hidden. LblText is still built into the hidden label: start time and
                    ' resource, the patient name only if it is non-blank, then the text.
                    Case termin.GetType.ToString

                        'Termin
                        If LastMousePos = MousePosition Then
                            'Zeit vergleichen und dann ausblenden

                            If DateDiff(DateInterval.Second, LastPosTime, Date.Now) > 5 Then
                                Panel_TerminInfo.Visible = False
                            End If


                        Else

                            LastPosTime = Date.Now

                            lbl_Uhrzeit_AddOn.Visible = False

                            Panel_TerminInfo.Visible = True
                            Panel_Navigation.BringToFront()

                            DrawTerminInfoLabel(CType(Was, ClassTermin))

                            termin = CType(Was, ClassTermin)

                            LblText = termin.getDatumVon.ToShortTimeString & " - " & aGrid.Ressource

                            If termin.PatName_text.Trim.Length > 0 Then
                                LblText = LblText & vbNewLine & termin.PatName_text.Trim

                            End If

                            LblText = LblText & vbNewLine & termin.getText

                            lbl_Uhrzeit_AddOn.Text = LblText

                        End If
                    ' Series appointments have no still-mouse timeout. The label is refreshed and
                    ' shown on every tick while the mouse is over one.
                    Case SerieT.GetType.ToString

                        lbl_Uhrzeit_AddOn.Visible = True
                        Panel_TerminInfo.Visible = False

                        SerieT = CType(Was, ClassSerienTermin)

                        lbl_Uhrzeit_AddOn.Text = SerieT.getDatumVon.ToShortDateString & " - " & aGrid.Ressource & vbNewLine _
                        & SerieT.PatName_text.Trim & vbNewLine & SerieT.getText

                End Select

            Next aGrid

            ' AutoScrollPosition is zero or negative when scrolled, so adding it shifts the stored
            ' content coordinates into the visible panel. With AMPy_K 400 and a scroll Y of -100,
            ' the label lands at 300 + 15 = 315.
            Me.MoveObjectCool(lbl_Uhrzeit_AddOn, New Point(AMPx_K + Panel_Kalender.AutoScrollPosition.X + 15, AMPy_K + Panel_Kalender.AutoScrollPosition.Y + 15))

            Panel_LineMousePos_Uhr.Location = New Point(0, AMPy_K + Panel_Kalender.AutoScrollPosition.Y)


        Catch ex As Exception

        End Try

        LastMousePos = MousePosition

    End Sub


    ''' <summary>
    ''' The panel is a fixed 180x200 and is placed 5 px right of the appointment. Its top is raised
    ''' by 25 px, the notch tip's offset, and lowered by min(20, height/2). The tip therefore points
    ''' 15 px below the appointment's top when it is 30 px tall, and 20 px below for taller ones.
    ''' </summary>
    Private Sub DrawTerminInfoLabel(ByVal te As ClassTermin)

        Dim offset_y As Int32 = 0
        Dim offset_x As Int32 = 0

        Dim BreiteTextbereich As Int32 = 10
        Dim HoeheTextbereich As Int32 = 10

        Dim HoeheScaleBereich As Int32 = 15

        Panel_TerminInfo.Size = New Size(180, 200)

        Panel_TerminInfo.Location = New Point(PicBox_Kalender.PointToScreen(te.LocationStart).X + te.Width + 5, CInt(PicBox_Kalender.PointToScreen(te.LocationStart).Y - HoeheTextbereich - HoeheScaleBereich + Math.Min(20, te.Height / 2)))


        Dim aBMP As New Bitmap(Panel_TerminInfo.Width, Panel_TerminInfo.Height)

        Dim bgra_Full As Graphics = Graphics.FromImage(aBMP)
        Dim myFont_Medium As Font = MaskStyle.Font(10)
        Dim pRec As Rectangle

        ' The drawing rectangles use the picture box's size, while the bitmap has the panel's
        ' size.
        pRec = New Rectangle(0, 0, pb_TerminInfo.Width, pb_TerminInfo.Height)
        bgra_Full.FillRectangle(Brushes.Silver, pRec)

        ' The start is drawn at y 5 and the end at y 20. The patient name and the text go from y
        ' 50 downward, trimmed as a whole so that a blank name leaves no leading empty lines.
        pRec = New Rectangle(15, 5, pb_TerminInfo.Width - 15, 15)
        bgra_Full.DrawString(te.getDatumVon.ToShortDateString & " " & te.getDatumVon.ToShortTimeString, myFont_Medium, Brushes.Black, pRec)

        pRec = New Rectangle(15, 20, pb_TerminInfo.Width - 15, 15)
        bgra_Full.DrawString(te.getDatumBis.ToShortDateString & " " & te.getDatumBis.ToShortTimeString, myFont_Medium, Brushes.Black, pRec)

        pRec = New Rectangle(15, 50, pb_TerminInfo.Width - 15, pb_TerminInfo.Height - 50)
        bgra_Full.DrawString((te.PatName_text.Trim & vbNewLine & vbNewLine & te.getText.Trim).Trim, myFont_Medium, Brushes.Black, pRec)

        ' The bitmap stays in use by the picture box. The bitmap it replaces, the Graphics and the
        ' path are disposed here.
        Dim oldBMP As Image = pb_TerminInfo.Image
        pb_TerminInfo.Image = aBMP
        If oldBMP IsNot Nothing Then oldBMP.Dispose()

        Dim myH As Int32 = Panel_TerminInfo.Height

        Dim myW As Int32 = Panel_TerminInfo.Width

        Dim myPath As New System.Drawing.Drawing2D.GraphicsPath

        ' With the sizes above, the outline runs (10,0), (10,10), (0,25), (10,40), (10,200),
        ' (180,200), (180,0), and CloseFigure returns it to (10,0). The result is a rectangle with
        ' a left-pointing arrow at y 25.
        myPath.AddLines(New Point() {New Point(offset_x + BreiteTextbereich, offset_y), New Point(offset_x + BreiteTextbereich, offset_y + 10), New Point(offset_x, offset_y + 10 + HoeheScaleBereich), New Point(offset_x + BreiteTextbereich, offset_y + 10 + HoeheScaleBereich + HoeheScaleBereich), New Point(offset_x + BreiteTextbereich, offset_y + myH), New Point(offset_x + myW, offset_y + myH), New Point(offset_x + myW, offset_y)})

        myPath.CloseFigure()
        ' The new region clips the panel to that arrow shape, and the region it replaces is
        ' disposed.
        Dim oldRegion As Region = Panel_TerminInfo.Region
        Panel_TerminInfo.Region = New Region(myPath)
        If oldRegion IsNot Nothing Then oldRegion.Dispose()


        myPath.Dispose()
        bgra_Full.Dispose()

    End Sub

    ''' <summary>
    ''' A click anywhere on the shaped panel hides it until the next tick over an appointment shows
    ''' it again.
    ''' </summary>
    Private Sub Panel_TerminInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_TerminInfo.Click
        Panel_TerminInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Location is set by late binding, so any object with a settable Location property works, and
    ''' an object without one fails at runtime.
    ''' </summary>
    Public Sub MoveObjectCool(ByRef ObjToMove As Object, ByRef ToPoint As Point)

        ObjToMove.location = ToPoint

    End Sub

#End Region

#End Region


End Class
