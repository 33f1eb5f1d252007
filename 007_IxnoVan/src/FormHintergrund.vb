''' <summary>
''' Lets the user paint recurring time blocks for one resource onto a grid of labels, with one row
''' per time slot from Startzeit_g to Endezeit_g in steps of Intervall_g(0) minutes and one column
''' per weekday from Mo to So. Two lists hold the blocks of the selected resource: hgKernzeit, with
''' status "kz", and hgSonstige, with status "rz". hintergrundLaden fills both from the Hintergrund
''' table and hgAnzeigen paints one of them onto the grid. The mouse handlers recolour cells,
''' hintergrundAuswerten turns the painted runs back into list entries, and Save replaces the stored
''' rows in a transaction. Load must call initZeiten first, because it counts meineZeilen, which
''' initLabels and initPanels size everything by. Two change flags guard resource switching and
''' closing against losing unsaved painting.
''' </summary>
Public Class FormHintergrund
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "Attribute"

    ''' <summary>
    ''' legt fest, welche Aktion beim Auslösen des MouseMove-Event erfolgen soll
    ''' </summary>
    ''' <remarks>zeichnen, loeschen, nichts</remarks>
    Private aktAktion As alleAktionen = alleAktionen.nichts

    ''' <summary>
    ''' aktuell zu verwendende Farbe
    ''' </summary>
    Private aktFarbe As Color = System.Drawing.Color.FromArgb(-2039837)

    ''' <summary>
    ''' Farbe des Label, wenn es leer ist (kein Hintergrund gesetzt)
    ''' </summary>
    Private leerFarbe As Color = System.Drawing.Color.DarkGray

    ''' <summary>
    ''' Starts at 0 and is incremented once per slot by initZeiten, so it is only valid after
    ''' initZeiten has run.
    ''' </summary>
    Private meineZeilen As Integer = 0  'Anzahl der Zeilen des Rasters
    ''' <summary>
    ''' Column index 0 to 6 stands for Mo to So, the same order as tmpWichDay in
    ''' hintergrundAuswerten and the Select in hgTagAnzeigen.
    ''' </summary>
    Private meineSpalten As Integer = 7 'Anzahl der Spalten des Rasters
    ''' <summary>
    ''' Pixel width of a cell; a pointer X inside pnl_grid maps to a column as X \ meineBreite, e.g.
    ''' X = 60 gives column 2.
    ''' </summary>
    Private meineBreite As Integer = 24 'Breite eines Felds im Raster
    ''' <summary>
    ''' Width of the time-label column at the left of pnl_scroll; pnl_grid is placed at this offset
    ''' so the times line up with their rows.
    ''' </summary>
    Private meineBreiteRaster As Integer = 40
    ''' <summary>
    ''' Pixel height of a row, used for the label layout, the row hit test (Y \ meineHoehe) and the
    ''' scroll step.
    ''' </summary>
    Private meineHoehe As Integer = 13 'Höhe eines Felds im Raster

    ''' <summary>
    ''' Holds one ArrayList per row, each holding meineSpalten ClassHintergrundLabel cells, so a
    ''' cell is read as meineLabels(zeile).item(spalte).
    ''' </summary>
    Private meineLabels As System.Collections.ArrayList 'liste der labels, die als grid dienen

    ''' <summary>
    ''' Holds one time label per row, whose Text ("HH:mm") is the start time of that row;
    ''' hintergrundAuswerten reads StartZeit and EndeZeit from it by row index.
    ''' </summary>
    Private meinRaster As System.Collections.ArrayList ' Abszisse, Raster links nach Ordinate 

    'ArrayListe von ClassHintergrund
    Private hgKernzeit As New System.Collections.ArrayList
    ''' <summary>
    ''' hintergrundAuswerten picks the status by comparing the list it is given against hgKernzeit
    ''' by reference, so these two instances are passed around rather than copied.
    ''' </summary>
    Private hgSonstige As New System.Collections.ArrayList

    ''' <summary>
    ''' Cell where the current left-button press began, or -1; labels_MouseMove skips this cell
    ''' because MouseDown already changed it.
    ''' </summary>
    Private startZeile As Integer = -1
    Private startSpalte As Integer = -1

    ''' <summary>
    ''' Anzahl der Zeilen, die in der Panel sichtbar sein sollen
    ''' </summary>
    Private anzahlSichtbareZeilen As Integer = 18

    ''' <summary>
    ''' Only the Closed handler touches this field; the queries in this class run on
    ''' globaleConnection.
    ''' </summary>
    Private db_Connection As OleDb.OleDbConnection
    ''' <summary>
    ''' Transaction of the list being saved; its delete and inserts run in it.
    ''' </summary>
    Private hgTransaktion As IDbTransaction
    ''' <summary>
    ''' Filled once by getMyFont so that every grid cell shares the same Font object.
    ''' </summary>
    Private myFont As Font

    ''' <summary>
    ''' Set by a left click while the matching radio button is checked, and cleared only by a
    ''' successful save of that category or by a resource switch.
    ''' </summary>
    Private flagAenderungKZ As Boolean = False ' = Änderung KZ
    Private flagAenderungSonst As Boolean = False ' = Änderung SONSTIGE

    ''' <summary>
    ''' Last accepted index of cmb_Ressourcen, used to ignore re-selection of the same entry and to
    ''' undo a switch.
    ''' </summary>
    Private indexAlt As Integer = -1

#End Region
#Region "Enum"

    ''' <summary>
    ''' alle Aktionen im Hintergrund => zeichnen löschen nichts
    ''' </summary>
    Public Enum alleAktionen
        ''' <summary>
        ''' labels_MouseDown sets the mode from the state of the pressed cell, labels_MouseMove
        ''' applies it to each cell the pointer enters, and MouseUp sets it back to nichts; the
        ''' right-click copy only runs while it is nichts.
        ''' </summary>
        nichts
        zeichnen
        loeschen
    End Enum
#End Region

    ''' <summary>
    ''' Created in Load with the form and a title.
    ''' </summary>
    Dim MyStyle As Class_FormStyle

#Region "Methods"
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closing still runs after this, so unsaved changes can still cancel the close.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn_farbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_farbe.Click

        ' The chosen colour becomes the drawing colour for Sonstige cells only after it passes the
        ' check below.
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim Ergebnis As Color = ColorDialog1.Color

            'überprüfen, ob die Farbe schon wo verwendet wurde?
            If Ergebnis.ToArgb() = leerFarbe.ToArgb() Or ColorDialog1.Color.ToArgb() = -2039837 Then
                ' A cell whose colour equals leerFarbe counts as empty everywhere in the grid, and
                ' the other rejected value is the fixed colour used for Kernzeit cells (aktFarbe's
                ' start value), so both are refused.
                MessageBox.Show(i18n("Please choose another color."))
                Exit Sub
            End If

            ' checkEinstellungen reads this label's BackColor as the chosen colour, and
            ' rb_sonstige copies it into aktFarbe.
            Me.lbl_farbe.BackColor = ColorDialog1.Color
            Me.lbl_farbe.Visible = True
            Me.aktFarbe = ColorDialog1.Color
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim erfolg As Boolean = False

        ' Each category is saved independently, each in its own transaction; erfolg becomes True
        ' if at least one of them commits.
        If flagAenderungKZ Or flagAenderungSonst Then
            If flagAenderungKZ Then
                ' Delete comes before insert: all rows of this resource and status are replaced by
                ' the list in one transaction. If an insert fails, the delete and the inserts are
                ' rolled back and the flag stays set.
                If rb_Kernzeit.Checked Then hintergrundAuswerten(hgKernzeit)
                hgTransaktion = globaleConnection.BeginTransaction()
                If hintergrundLoeschen(True) = True Then
                    If hintergrundSpeichern(hgKernzeit) = True Then
                        hgTransaktion.Commit()
                        erfolg = True
                        flagAenderungKZ = False
                    End If
                End If
                ' Runs when the delete or any insert failed, including when no resource is
                ' selected, because hintergrundLoeschen then returns its default False.
                If flagAenderungKZ Then hgTransaktion.Rollback()
            End If
            If flagAenderungSonst Then
                ' Only the visible category is rebuilt from the grid here; the hidden one was
                ' already rebuilt when the radio buttons switched away from it.
                If rb_sonstige.Checked Then hintergrundAuswerten(hgSonstige)
                hgTransaktion = globaleConnection.BeginTransaction()
                If hintergrundLoeschen(False) = True Then
                    If hintergrundSpeichern(hgSonstige) = True Then
                        hgTransaktion.Commit()
                        erfolg = True
                        flagAenderungSonst = False
                    End If
                End If
                If flagAenderungSonst Then hgTransaktion.Rollback()
            End If

        Else
            MessageBox.Show(i18n("There are no changes to save."))
        End If

        ' Failures are reported by the DB helpers' own message boxes, so this appears only when
        ' something was committed.
        If erfolg = True Then MessageBox.Show(i18n("background is saved."))
    End Sub

    Private Sub cbx_gueltig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_gueltig.CheckedChanged
        ' The validity date groups are only usable while the restriction box is checked.
        If cbx_gueltig.Checked = True Then
            gbx_von.Enabled = True
            gbox_bis.Enabled = True
        Else
            gbx_von.Enabled = False
            gbox_bis.Enabled = False
        End If
    End Sub

    Private Sub cmb_Ressourcen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Ressourcen.SelectedIndexChanged
        'neu nur, wenn der Index geändert worden ist!

        Dim selectCmb As Qios.DevSuite.Components.QComboBox = sender

        ' Setting SelectedIndex back to indexAlt below raises this event again; this check turns
        ' that second call into a no-op.
        If selectCmb.SelectedIndex = Me.indexAlt Then
            Exit Sub
        End If
        If Me.flagAenderungKZ Or Me.flagAenderungSonst Then
            Dim frage As String = i18n("The background is changed. Will you save the changes?")
            ' Yes means "save first", so the old selection is restored and nothing is reloaded; No
            ' discards the painting and loads the new resource.
            If (MessageBox.Show(frage, i18n("End"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                selectCmb.SelectedIndex = Me.indexAlt
                Exit Sub
            End If
        End If

        ' Both flags are cleared before reloading, because the grid is about to show freshly read
        ' data.
        Me.flagAenderungKZ = False
        Me.flagAenderungSonst = False

        'alle Werte auf 0 => nix ist geändert worden!
        hintergrundLaden()
        hintergrundAnzeigen()

        ' Stored only after loading, so the re-entry check above compares against the resource
        ' actually shown.
        Me.indexAlt = selectCmb.SelectedIndex
    End Sub

    Private Sub FormHintergrund_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.flagAenderungKZ Or Me.flagAenderungSonst Then
            Dim frage As String = i18n("The background is changed. Will you save the changes?")
            ' Yes cancels the close so the user can press Save; No lets the form close and drops
            ' the changes.
            If (MessageBox.Show(frage, i18n("End"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub FormHintergrund_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try

            ' Closing the connection is wrapped in Try so that an error only shows a warning and
            ' the lists below are still cleared.
            If Not db_Connection Is Nothing Then
                If db_Connection.State = ConnectionState.Open Then
                    db_Connection.Close()
                End If
            End If

            db_Connection = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Beenden der DB-Verbindung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' All four list fields are Nothing afterwards, so no code of this instance can use them
        ' after the form has closed.
        meineLabels.Clear() : meineLabels = Nothing
        meinRaster.Clear() : meinRaster = Nothing
        hgKernzeit.Clear() : hgKernzeit = Nothing
        hgSonstige.Clear() : hgSonstige = Nothing
    End Sub

    Private Sub FormHintergrund_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Turns off the framework's check for control access from other threads.
        CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Kalenderzeiten bearbeiten")


        ' Must come first: it creates the time column and sets meineZeilen, which the next two
        ' calls use to build and size the grid.
        initZeiten(Startzeit_g, Endezeit_g, Intervall_g(0))
        initLabels()
        initPanels()
        ' No resource is selected after filling, so both lists stay empty until the user picks
        ' one.
        initCmbRes()

        ' Starts with the date groups disabled, the same state cbx_gueltig_CheckedChanged sets
        ' when the box is unchecked.
        gbx_von.Enabled = False
        gbox_bis.Enabled = False

        ' Sets the translated captions and the legend text.
        setContext()

    End Sub

    Private Sub rb_endeTermin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_endeTermin.CheckedChanged
        dt_gueltigBis.Enabled = True
    End Sub

    Private Sub rb_keinEnde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_keinEnde.CheckedChanged
        dt_gueltigBis.Enabled = False
    End Sub

    Private Sub rb_Kernzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Kernzeit.CheckedChanged
        If rb_Kernzeit.Checked Then

            ' The grid still shows the Sonstige cells at this point, so they are turned into list
            ' entries before hgAnzeigen overwrites the grid; unchanged painting is skipped because
            ' the list already matches it.
            If flagAenderungSonst Then
                hintergrundAuswerten(hgSonstige)
            End If
            hgAnzeigen(hgKernzeit)
            gbx_sonstige.Enabled = False
            ' Kernzeit always paints with this fixed colour, and the description and colour group
            ' is disabled because it only applies to Sonstige.
            aktFarbe = System.Drawing.Color.FromArgb(-2039837)
        End If
    End Sub

    Private Sub rb_sonstige_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_sonstige.CheckedChanged
        If rb_sonstige.Checked Then
            If flagAenderungKZ Then
                hintergrundAuswerten(hgKernzeit)
            End If

            hgAnzeigen(hgSonstige)
            gbx_sonstige.Enabled = True
            ' Sonstige paints with the colour last chosen in lbl_farbe.
            aktFarbe = lbl_farbe.BackColor
        End If
    End Sub

    Private Sub vs_pnl_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vs_pnl.Scroll
        ' Moves the grid up inside Panel1 by the scroll value, e.g. a value of 130 with 13-pixel
        ' rows hides the first 10 rows.
        pnl_scroll.Top = -vs_pnl.Value
    End Sub

    ''' <summary>
    ''' Builds a meineZeilen × meineSpalten grid of cells, with the cell in row i and column j at
    ''' (j*meineBreite, i*meineHoehe), e.g. row 2, column 3 at Left 72 and Top 26.
    ''' </summary>
    Private Sub initLabels()
        meineLabels = New System.Collections.ArrayList
        Dim i As Integer = 0, j As Integer = 0

        While i < meineZeilen
            meineLabels.Add(New ArrayList)
            j = 0
            While j < meineSpalten
                Dim neuesLabel As New ClassHintergrundLabel
                neuesLabel.Name = "Label_" & i & "_" & j
                neuesLabel.Parent = Me.pnl_grid
                neuesLabel.Size = New System.Drawing.Size(meineBreite, meineHoehe)
                neuesLabel.Left = j * meineBreite
                neuesLabel.Top = i * meineHoehe
                neuesLabel.BorderStyle = BorderStyle.Fixed3D
                neuesLabel.BackColor = leerFarbe
                neuesLabel.Font = getMyFont()

                ' Every cell shares the same three handlers; the handlers work out the target cell
                ' from the mouse position, not from the sender.
                AddHandler neuesLabel.MouseDown, AddressOf labels_MouseDown
                AddHandler neuesLabel.MouseUp, AddressOf labels_MouseUp
                AddHandler neuesLabel.MouseMove, AddressOf labels_MouseMove

                meineLabels(i).add(neuesLabel)

                j += 1
            End While

            i += 1
        End While

    End Sub

    Private Sub initPanels()
        Dim anzahlLabelsGefuellt As Integer = 32

        ' Number of rows before 08:00, e.g. Startzeit_g "06:00" with a 15-minute interval gives
        ' 120 / 15 = 8 rows, so the view first opens with 08:00 at the top.
        anzahlLabelsGefuellt = DateDiff(DateInterval.Minute, DateTime.Parse(Startzeit_g), DateTime.Parse("08:00")) / Intervall_g(0)

        ' The same offset is used for pnl_scroll.Top and, further down, for the scroll bar value,
        ' so the two start in step.
        Dim verschiebeValue As Integer = meineHoehe * anzahlLabelsGefuellt
        Me.pnl_scroll.Top = -verschiebeValue
        Me.pnl_scroll.Left = 0
        Me.pnl_scroll.Width = CInt((meineSpalten * meineBreite) + meineBreiteRaster)
        Me.pnl_scroll.Height = meineZeilen * meineHoehe

        Me.pnl_grid.Top = 0
        Me.pnl_grid.Left = meineBreiteRaster
        Me.pnl_grid.Width = meineSpalten * meineBreite
        Me.pnl_grid.Height = meineZeilen * meineHoehe
        Me.pnl_grid.BorderStyle = BorderStyle.FixedSingle

        ' Panel1 is the visible viewport, anzahlSichtbareZeilen rows high: 18 × 13 = 234 pixels.
        Me.Panel1.Height = meineHoehe * anzahlSichtbareZeilen

        ' Scrollable distance is the content height minus the viewport, e.g. 40 rows give 520 −
        ' 234 = 286.
        Me.vs_pnl.Maximum = Me.pnl_scroll.Height - Me.Panel1.Height
        Me.vs_pnl.SmallChange = meineHoehe
        Me.vs_pnl.LargeChange = Me.Panel1.Height / 2

        ' A scroll bar can only reach Maximum − LargeChange + 1, so LargeChange is added, e.g. 286
        ' + 117 = 403, which lets Value reach 287 and so the last row.
        vs_pnl.Maximum = vs_pnl.Maximum + vs_pnl.LargeChange
        ' Setting Value in code does not raise Scroll, which is why pnl_scroll.Top was set
        ' directly above.
        Me.vs_pnl.Value = verschiebeValue


    End Sub

    Private Sub initCmbRes()

        ' Items are added in the order of getAlleRessourcen(), and the rest of the form maps
        ' SelectedIndex back into that list to get the resource ID, so both orders must match.
        Me.cmb_Ressourcen.Items.Clear()
        Dim i As Integer = 0
        While i <= getAlleRessourcen().Count - 1
            Me.cmb_Ressourcen.Items.Add(getAlleRessourcen().Item(i).getName())
            i += 1
        End While
        Me.cmb_Ressourcen.SelectedValue = ""

    End Sub

    ''' <summary>
    ''' alle relevanten Zeiten in die Liste (meinRaster) hineinschreiben
    ''' </summary>
    Private Sub initZeiten(ByVal start As Date, ByVal ende As Date, ByVal intervall As Integer)

        ' Creates one time label per slot, with Top taken from meineZeilen before it is
        ' incremented, so row i sits at i*meineHoehe.
        meinRaster = New System.Collections.ArrayList

        Dim myDate As DateTime = start

        ' The loop stops at the first slot that would start at or after ende, e.g. 06:00 to 20:00
        ' at 15 minutes gives 56 rows, the last one labelled 19:45.
        While DateDiff("n", myDate, ende) > 0

            Dim myLabel As New Label
            myLabel.Parent = pnl_scroll
            myLabel.Left = 0
            myLabel.Top = meineZeilen * meineHoehe
            myLabel.Width = meineBreiteRaster
            myLabel.Height = meineHoehe
            myLabel.BorderStyle = BorderStyle.FixedSingle
            myLabel.Text = Format(myDate, "HH:mm")
            myLabel.TextAlign = ContentAlignment.MiddleCenter
            myLabel.BackColor = SystemColors.ActiveBorder

            'wenn ich das alles als Array verfügbar habe, kann ich ganz leicht
            'auf die Objekte zugreifen, wenn ich sie neu zeichnen möchte

            meinRaster.Add(myLabel)

            myDate = DateAdd("n", intervall, myDate)
            meineZeilen += 1
        End While

    End Sub

    ''' <summary>
    ''' MouseDown für jedes Label des Rasters
    ''' </summary>
    Private Sub labels_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left click on an empty cell starts painting and a left click on a painted cell starts
        ' erasing; a right click copies a cell's settings into the controls.
        Dim myLbl As ClassHintergrundLabel = sender

        Select Case e.Button
            Case MouseButtons.Left

                ' Only empty cells need the settings check, because only painting uses the current
                ' settings.
                If myLbl.BackColor.ToArgb = leerFarbe.ToArgb Then
                    'prüfen, ob die Einstellungen für das Label passen
                    'erst prüfen, ob alle notwendingen Einstellungen getroffen worden sind?
                    If Not checkEinstellungen() Then
                        Exit Sub
                    End If
                    'als aktuelle Aktion das Zeichnen festlegen
                    aktAktion = alleAktionen.zeichnen


                    ' The cell takes the current colour and, through setHGLabelText, the cycle,
                    ' validity and description from the controls.
                    myLbl.BackColor = aktFarbe
                    setHGLabelText(myLbl)

                Else
                    'als aktuelle Aktion das Löschen festlegen
                    aktAktion = alleAktionen.loeschen

                    myLbl.BackColor = leerFarbe
                    myLbl.clear()

                End If

                ' The flag is set for erasing as well, because an erased cell also changes what
                ' Save writes.
                If Me.rb_Kernzeit.Checked Then Me.flagAenderungKZ = True
                If Me.rb_sonstige.Checked Then Me.flagAenderungSonst = True

                ' The start cell is taken from the screen position in grid coordinates, the same
                ' way MouseMove finds its cells, so the two compare equal for the pressed cell.
                Me.startSpalte = Me.pnl_grid.PointToClient(MousePosition).X \ meineBreite
                Me.startZeile = Me.pnl_grid.PointToClient(MousePosition).Y \ meineHoehe

            ' The right-click copy only runs while no left-button drag is in progress.
            Case MouseButtons.Right
                'nur bei nicht-Edit
                If aktAktion = alleAktionen.nichts Then
                    If myLbl.BackColor.ToArgb = leerFarbe.ToArgb Then
                        MessageBox.Show("Leer")
                    Else
                        'Attribute übernehmen?
                        If MessageBox.Show(i18n("Do you want to tranfer the settings of the actual field?"), _
                                            i18n("Transfer Settings"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                            ' Description and colour are only copied for Sonstige; for Kernzeit
                            ' the fixed colour stays in use.
                            If rb_sonstige.Checked Then
                                'Beschreibung
                                txt_beschreibung.Text = myLbl.Bezeichnung
                                'farbe
                                lbl_farbe.BackColor = myLbl.BackColor
                                lbl_farbe.Visible = True
                                aktFarbe = myLbl.BackColor
                            End If

                            'Wiederholung => Zyklen / Wochen, Monate
                            num_anzzyklus.NumericValue = myLbl.AnzZyklus

                            ' Any WasZyklus other than "M" is shown as weekly.
                            If myLbl.WasZyklus = "M" Then
                                rb_monat.Checked = True
                            Else
                                rb_woche.Checked = True
                            End If

                            'Eingrenzungen übernehmen von/bis
                            If myLbl.isLimited Then
                                cbx_gueltig.Checked = True
                                dt_gueltigVon.Value = Date.Parse(myLbl.Gueltig_Von)
                                ' "31.12.9998" is the value setHGLabelText writes for an open end,
                                ' so it maps back to the "No Enddate" option.
                                If myLbl.Gueltig_Bis = "31.12.9998" Then
                                    rb_keinEnde.Checked = True
                                Else
                                    rb_endeTermin.Checked = True
                                    dt_gueltigBis.Value = Date.Parse(myLbl.Gueltig_Bis)
                                End If
                            Else
                                'nur im Clear-Fall
                                cbx_gueltig.Checked = False
                            End If

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Ends any paint or erase drag; the next move only updates the diagnostic label.
    ''' </summary>
    Private Sub labels_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        'Hiermit wird alles wieder freigegeben!
        aktAktion = alleAktionen.nichts

    End Sub

    Private Sub labels_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Veränderung => aktualisieren

        Dim moveEndLabel As ClassHintergrundLabel

        Dim spalte As Integer
        Dim zeile As Integer

        Dim myMysender As Label = sender
        ' Shows pointer coordinates in the diagnostic labels on every move.
        lbl_upDown.Text = "(" & e.X & "/" & e.Y & ")" & "" & pnl_grid.PointToClient(MousePosition).ToString
        lbl_enter.Text = Panel1.PointToClient(MousePosition).ToString

        ' Ignores the pointer while it is above or below Panel1's visible area, so rows that are
        ' scrolled out of view are not changed; lbl_enter turns red as a sign of this.
        Select Case Me.Panel1.PointToClient(MousePosition).Y
            Case Is > Panel1.Height, Is <= 0
                lbl_enter.BackColor = Color.Red
                Exit Sub
            Case Else
                lbl_enter.BackColor = SystemColors.Control
        End Select

        ' While the button is held, the pressed cell keeps receiving the moves, so the cell under
        ' the pointer is computed from the screen position instead of from the sender.
        spalte = pnl_grid.PointToClient(MousePosition).X \ meineBreite
        zeile = pnl_grid.PointToClient(MousePosition).Y \ meineHoehe

        'ist Endposition vom Start-Position verschieden=
        If spalte = startSpalte And zeile = startZeile Then
            'keine Eintragung!
            Exit Sub
        End If

        'sicherstellen, dass myLabel überhaupt etwas gültiges ist!
        If spalte >= meineSpalten Or zeile >= meineZeilen Or spalte < 0 Or zeile < 0 Then
            Exit Sub
        End If

        ' Each cell entered during a drag gets the full current settings, or is cleared; returning
        ' to the start cell leaves it as MouseDown set it.
        If aktAktion <> alleAktionen.nichts Then
            lbl_mouse.Text = "move mit Akt. " & zeile & "/" & spalte
            moveEndLabel = meineLabels(zeile).item(spalte)
            If aktAktion = alleAktionen.zeichnen Then
                'zeichnen
                moveEndLabel.BackColor = aktFarbe

                setHGLabelText(moveEndLabel)
            Else
                'löschen
                moveEndLabel.BackColor = leerFarbe
                moveEndLabel.clear()
            End If
        Else
            lbl_mouse.Text = "NICHTS " & zeile & "/" & spalte
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every rule below passes; each failing rule shows one message and
    ''' returns the initial False.
    ''' </summary>
    Private Function checkEinstellungen() As Boolean

        'prüfen, ob Farbe gesetzt worden ist.
        'return False => geht nicht los
        'return True => geht weiter

        'Anfangsurteil 
        ''Prüfen, ob alle Daten notwendig geschrieben worden sind, um zu zeichnen

        checkEinstellungen = False

        ' A resource is needed because the cells are converted to entries for the resource at this
        ' index.
        If cmb_Ressourcen.SelectedIndex = -1 Then
            MessageBox.Show(i18n("Please choose a resource."))
            Exit Function
        End If

        'wenn SONSTIGE => Beschreibung angeben!
        If rb_sonstige.Checked Then
            If txt_beschreibung.Text.Trim = "" Then
                MessageBox.Show(i18n("Please enter a description."))
                Exit Function
            End If

            Dim farbeZeichnen As Color = lbl_farbe.BackColor
            ' While lbl_farbe still has the default control colour, no colour counts as chosen.
            If farbeZeichnen.ToArgb = SystemColors.Control.ToArgb Then
                MessageBox.Show(i18n("Please choose a color."))
                Exit Function
            End If
        End If

        ' A cycle of more than 1 is only accepted with a validity restriction, which gives the
        ' start date the repetition counts from.
        If num_anzzyklus.NumericValue > 1 Then
            'und keine Eingrenzung ist eingegeben worden
            If Not cbx_gueltig.Checked Then
                MessageBox.Show(i18n("if the cycle is NOT 1 week, you have to enter a restriction!"))
                Exit Function
            End If
        End If

        'prüfen, ob das Enddatum nicht vor dem Startdatum liegt
        If cbx_gueltig.Checked AndAlso rb_endeTermin.Checked Then
            ' Compares whole days, e.g. from 10.03 to 09.03 gives −1 and is refused, while the
            ' same day gives 0 and is accepted.
            If DateDiff(DateInterval.Day, dt_gueltigVon.Value.Date, dt_gueltigBis.Value.Date) < 0 Then
                MessageBox.Show(i18n("enddate must be after startdate"))
                Exit Function
            End If
        End If


        Return True

    End Function

    ''' <summary>
    ''' Zu einem Zeitpunkt den Index holen aus der Zeitliste
    ''' </summary>
    Private Function getIndex(ByVal zeitPkt As DateTime)
        Dim returnZeile As Integer
        Dim start As Integer = 0

        ' Only the time of day counts; the row is the whole number of intervals since Startzeit_g,
        ' e.g. 08:30 with a start of 06:00 and a 15-minute interval is 150 \ 15 = row 10.
        Dim deltaStart As Integer = DateDiff(DateInterval.Minute, TimeValue(Startzeit_g), TimeValue(zeitPkt))
        Dim deltaEnde As Integer = DateDiff(DateInterval.Minute, TimeValue(zeitPkt), TimeValue(Endezeit_g))

        ' Times before the grid start clamp to row 0, and times at or after the grid end clamp to
        ' meineZeilen, one past the last row.
        If deltaStart < 0 Then
            Return 0
        ElseIf deltaEnde <= 0 Then
            Return meineZeilen
        Else
            returnZeile = deltaStart \ Intervall_g(0)
            Return returnZeile
        End If
    End Function

    Private Function getMyFont() As System.Drawing.Font
        If myFont Is Nothing Then
            ' 5-point font in the family of a default Label, created only on the first call.
            myFont = New System.Drawing.Font(New Label().Font.FontFamily, 5)
        End If
        Return myFont
    End Function

    Private Sub hgAnzeigen(ByVal myList As System.Collections.ArrayList)
        ' Alles neu alle Felder leer setzen
        Dim zaehler As Integer = 0

        ' Every cell is reset first, so the grid shows only the entries of the given list.
        While zaehler < meineZeilen
            Dim inneZaehler As Integer = 0
            While inneZaehler < meineSpalten

                'löschen
                Dim loeschenLbl As ClassHintergrundLabel = meineLabels(zaehler).item(inneZaehler)
                loeschenLbl.BackColor = leerFarbe
                loeschenLbl.clear()

                inneZaehler += 1

            End While

            zaehler += 1
        End While

        'hineinlegen (das durchlaufen ist hier auch nicht notwendig, da bei Ressourcen-Wechsel alles gelöscht werden sollte)

        Dim i As Integer = 0

        While i < myList.Count
            Dim thisHG As ClassHintergrund = myList(i)
            hgTagAnzeigen(thisHG)
            i += 1
        End While

    End Sub

    Private Sub hgTagAnzeigen(ByVal myHG As ClassHintergrund)
        Dim spalte As Integer

        ' A Wochentag outside Mo to So leaves spalte at its default 0, the Monday column.
        Dim wochenTag As String = myHG.Wochentag

        'hier spalte
        Select Case wochenTag
            Case "Mo"
                spalte = 0
            Case "Di"
                spalte = 1
            Case "Mi"
                spalte = 2
            Case "Do"
                spalte = 3
            Case "Fr"
                spalte = 4
            Case "Sa"
                spalte = 5
            Case "So"
                spalte = 6
        End Select

        'indexStart und indexEnde bestimmen 
        Dim zeile As Integer

        'hier die Zeile durch die Abstände der Zeit bestimmen
        Dim indexStart As Integer = getIndex(CDate(myHG.StartZeit))
        ' The end time is exclusive, e.g. 08:00 to 09:00 with a start of 06:00 at 15 minutes fills
        ' rows 8 to 11.
        Dim indexEnde As Integer = getIndex(CDate(myHG.EndeZeit)) - 1

        zeile = indexStart
        While zeile <= indexEnde
            Dim thisLbl As ClassHintergrundLabel = meineLabels(zeile).item(spalte)
            ' Farbe is stored as an ARGB integer and turned back into a Color here.
            thisLbl.BackColor = System.Drawing.Color.FromArgb(myHG.Farbe)
            setHGLabelText(thisLbl, myHG)
            zeile += 1
        End While
    End Sub

    Private Sub hintergrundAnzeigen()
        ''Anzeige erfolgt immer nur von einer Ressource-Auswahl

        If rb_Kernzeit.Checked Then 'Kernzeit
            hgAnzeigen(hgKernzeit)
        Else
            hgAnzeigen(hgSonstige)
        End If

    End Sub

    ''' <summary>
    ''' Scans each column from top to bottom and cuts it into runs of painted cells. A run ends at
    ''' an empty cell or at a cell whose settings differ from its first cell (isEqual), and its end
    ''' time is that row's start, e.g. Mo rows 8 to 11 with row 12 empty give "08:00" to "09:00". A
    ''' run still open at the bottom ends at Endezeit_g. Each run becomes one ClassHintergrund with
    ''' the settings of its first cell.
    ''' </summary>
    Private Sub hintergrundAuswerten(ByVal hgList As System.Collections.ArrayList)

        'alles auswerten und neue Objekte anlegen, die man in die DB hineinschreiben kann!

        Dim zaehler As Integer

        'neue Sachen erzeugen

        Dim tmpWichDay() As String = {"Mo", "Di", "Mi", "Do", "Fr", "Sa", "So"}

        ' ListBox1 gets one readable line per entry that is built.
        ListBox1.Items.Clear()

        ' The list is emptied first, so afterwards it holds exactly what the grid shows.
        hgList.Clear()


        For spalte = 0 To meineSpalten - 1

            Dim startZ As Integer = -1
            Dim endeZ As Integer = -1

            Dim startLbl As ClassHintergrundLabel = Nothing

            For zeile = 0 To meineZeilen - 1
                Dim thisLbl As ClassHintergrundLabel = meineLabels(zeile).item(spalte)

                ' An empty cell closes the open run, if there is one, at this row.
                If thisLbl.BackColor.ToArgb() = leerFarbe.ToArgb() Then
                    If startZ >= 0 Then
                        'Ende vor allem durchführen
                        endeZ = zeile

                        Dim neuHG As New ClassHintergrund

                        With CType(meineLabels(startZ).item(spalte), ClassHintergrundLabel)
                            neuHG.AnzZyklus = .AnzZyklus

                            'nur für Speichern in die DB
                            neuHG.Bezeichnung = .Bezeichnung

                            ' The end time is the start time of the row that ends the run.
                            neuHG.EndeZeit = meinRaster(endeZ).text
                            neuHG.Farbe = .BackColor.ToArgb
                            neuHG.Gueltig_Bis = .Gueltig_Bis
                            neuHG.Gueltig_Von = .Gueltig_Von
                            neuHG.RefDat = Today

                            ' The resource ID is looked up through the combo index, so a resource
                            ' must be selected before this runs.
                            neuHG.Ressource = getAlleRessourcen().Item(Me.cmb_Ressourcen.SelectedIndex).getID

                            neuHG.StartZeit = meinRaster(startZ).text

                            neuHG.WasZyklus = .WasZyklus

                            neuHG.Wochentag = tmpWichDay(spalte)

                            'Eingrenzungen nach Beginn des Wochentages => Wiederholung kann nicht vor dem Beginn des aktuellen Objekts sein!

                            If .isLimited Then

                                ' For a restricted entry, Gueltig_Von is moved forward to the
                                ' first date that falls on this column's weekday.
                                Dim tmpDate As Date = Date.Parse(neuHG.Gueltig_Von)

                                'durch die Gültigkeit erhöhen bis auf welchen Wochentag?

                                zaehler = (spalte + 1) Mod 7
                                ' DayOfWeek counts Sunday as 0, so (spalte + 1) Mod 7 maps Mo (0)
                                ' to Monday (1) and So (6) to Sunday (0); e.g. a Wednesday start
                                ' for the Fr column moves forward two days.
                                While tmpDate.DayOfWeek <> zaehler

                                    tmpDate = tmpDate.AddDays(1)
                                End While

                                neuHG.Gueltig_Von = tmpDate.Date

                            End If


                            ' If that move goes past Gueltig_Bis, Gueltig_Bis is set equal to
                            ' Gueltig_Von so the range does not end before it begins.
                            If DateDiff(DateInterval.Day, Date.Parse(neuHG.Gueltig_Von).Date, Date.Parse(neuHG.Gueltig_Bis).Date) < 0 Then
                                neuHG.Gueltig_Bis = neuHG.Gueltig_Von
                            End If

                            If hgList Is hgKernzeit Then
                                ' The status follows the list being rebuilt and matches the status
                                ' that Save deletes.
                                neuHG.Status = "kz"

                            Else
                                neuHG.Status = "rz"
                            End If

                            'zum Erkennen aller bestätigten passenden Einträge ==> Items
                            'nur für speichern in DB

                            hgList.Add(neuHG)

                            ListBox1.Items.Add("am " & tmpWichDay(spalte) & " von " & meinRaster(startZ).text & " bis " & meinRaster(endeZ).text & " in " & startLbl.BackColor.ToString)

                        End With

                        'wieder auf Default setzen ..
                        startLbl = Nothing
                        startZ = -1
                        endeZ = -1
                    End If
                ElseIf Not thisLbl.isEqual(startLbl) Then
                    ' A painted cell equal to startLbl only extends the run; a different one
                    ' either starts the first run here or closes the open run at this row and
                    ' starts a new one.
                    If startZ < 0 Then
                        'auch anfangen!
                        startZ = zeile
                        startLbl = thisLbl
                    Else
                        'Zyklus: die liste erzeugen
                        endeZ = zeile

                        'neues ClassHintergrund erzeugen
                        Dim neuHG As New ClassHintergrund

                        With CType(meineLabels(startZ).item(spalte), ClassHintergrundLabel)
                            neuHG.AnzZyklus = .AnzZyklus

                            'nur für Speichern in die DB
                            neuHG.Bezeichnung = .Bezeichnung

                            neuHG.EndeZeit = meinRaster(endeZ).text
                            neuHG.Farbe = .BackColor.ToArgb
                            neuHG.Gueltig_Bis = .Gueltig_Bis
                            neuHG.Gueltig_Von = .Gueltig_Von
                            neuHG.RefDat = Today

                            neuHG.Ressource = getAlleRessourcen().Item(Me.cmb_Ressourcen.SelectedIndex).getID

                            neuHG.StartZeit = meinRaster(startZ).text

                            neuHG.WasZyklus = .WasZyklus

                            neuHG.Wochentag = tmpWichDay(spalte)

                            'Eingrenzungen nach Beginn des Wochentages => Wiederholung kann nicht vor dem Beginn des aktuellen Objekts sein!

                            If .isLimited Then

                                Dim tmpDate As Date = Date.Parse(neuHG.Gueltig_Von)

                                'durch die Gültigkeit erhöhen bis auf welchen Wochentag?

                                zaehler = (spalte + 1) Mod 7
                                While tmpDate.DayOfWeek <> zaehler
                                    tmpDate = tmpDate.AddDays(1)
                                End While

                                neuHG.Gueltig_Von = tmpDate.Date

                            End If

                            If DateDiff(DateInterval.Day, Date.Parse(neuHG.Gueltig_Von).Date, Date.Parse(neuHG.Gueltig_Bis).Date) < 0 Then
                                neuHG.Gueltig_Bis = neuHG.Gueltig_Von
                            End If

                            If hgList Is hgKernzeit Then
                                neuHG.Status = "kz"

                            Else
                                neuHG.Status = "rz"
                            End If

                            'zum Erkennen aller bestätigten passenden Einträge ==> Items
                            'nur für speichern in DB
                            hgList.Add(neuHG)
                            ListBox1.Items.Add("am " & tmpWichDay(spalte) & " von " & meinRaster(startZ).text & " bis " & meinRaster(endeZ).text & " in " & startLbl.BackColor.ToString)

                        End With

                        'aber ein neues beginnen
                        endeZ = -1
                        ' The closing cell becomes the first cell of the next run.
                        startZ = zeile
                        startLbl = thisLbl
                    End If
                End If
            Next
            'auch hier die Auswertung durchführen, wenn ein Tag endet!
            If startZ >= 0 Then
                ' A run that reaches the bottom of the column is closed here with the grid end
                ' time.
                Dim neuHG As New ClassHintergrund

                With CType(meineLabels(startZ).item(spalte), ClassHintergrundLabel)
                    neuHG.AnzZyklus = .AnzZyklus

                    'nur für Speichern in die DB
                    neuHG.Bezeichnung = .Bezeichnung

                    neuHG.EndeZeit = Endezeit_g
                    neuHG.Farbe = .BackColor.ToArgb
                    neuHG.Gueltig_Bis = .Gueltig_Bis
                    neuHG.Gueltig_Von = .Gueltig_Von
                    neuHG.RefDat = Today
                    neuHG.Ressource = getAlleRessourcen().Item(Me.cmb_Ressourcen.SelectedIndex).getID

                    neuHG.StartZeit = meinRaster(startZ).text

                    neuHG.WasZyklus = .WasZyklus

                    neuHG.Wochentag = tmpWichDay(spalte)

                    'Eingrenzungen nach Beginn des Wochentages => Wiederholung kann nicht vor dem Beginn des aktuellen Objekts sein!

                    If .isLimited Then

                        Dim tmpDate As Date = Date.Parse(neuHG.Gueltig_Von)

                        'durch die Gültigkeit erhöhen bis auf welchen Wochentag?

                        zaehler = (spalte + 1) Mod 7
                        While tmpDate.DayOfWeek <> zaehler

                            tmpDate = tmpDate.AddDays(1)
                        End While

                        neuHG.Gueltig_Von = tmpDate.Date

                    End If

                    If DateDiff(DateInterval.Day, Date.Parse(neuHG.Gueltig_Von).Date, Date.Parse(neuHG.Gueltig_Bis).Date) < 0 Then
                        neuHG.Gueltig_Bis = neuHG.Gueltig_Von
                    End If

                    If hgList Is hgKernzeit Then
                        neuHG.Status = "kz"
                    Else
                        neuHG.Status = "rz"
                    End If

                    'zum Erkennen aller bestätigten passenden Einträge ==> Items
                    'nur für speichern in DB

                    hgList.Add(neuHG)
                    ListBox1.Items.Add("am " & tmpWichDay(spalte) & " von " & meinRaster(startZ).text & " bis " & Endezeit_g & " in " & startLbl.BackColor.ToString)

                End With

                ' startZ and endeZ are declared with initial values inside the column loop, so
                ' they start again at −1 for the next column.
                startLbl = Nothing


            End If
        Next

    End Sub

    Private Sub hintergrundLaden()
        ''alles muss neu gelesen werden

        If cmb_Ressourcen.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim resID As Integer = getAlleRessourcen().Item(cmb_Ressourcen.SelectedIndex).getID
        Dim myCommand As IDbCommand
        Dim myReader As System.Data.IDataReader = Nothing
        Dim zwischenHG As ClassHintergrund

        'vorher alle Elemente löschen
        hgKernzeit.Clear()
        hgSonstige.Clear()

        Try
            ' resID is an Integer, so it goes into the query text as a plain number.
            myCommand = DBSetSQLCommand("SELECT Bezeichnung, Wochentag, StartZeit, EndeZeit, Gueltig_von, Gueltig_Bis, AnzZyklus, WasZyklus, Status, Farbe, lfdNr, RefDat, Ressource FROM Hintergrund WHERE Ressource = " & resID, globaleConnection)
            myReader = myCommand.ExecuteReader

            'Hier nur alle Hintergrundelemente auswählen!
            While myReader.Read

                zwischenHG = New ClassHintergrund

                zwischenHG.AnzZyklus = myReader.GetInt32(myReader.GetOrdinal("AnzZyklus"))
                zwischenHG.Bezeichnung = myReader.GetString(myReader.GetOrdinal("Bezeichnung"))
                zwischenHG.EndeZeit = myReader.GetString(myReader.GetOrdinal("EndeZeit"))
                zwischenHG.Farbe = myReader.GetInt32(myReader.GetOrdinal("Farbe"))
                zwischenHG.Gueltig_Bis = myReader.GetString(myReader.GetOrdinal("Gueltig_Bis"))
                zwischenHG.Gueltig_Von = myReader.GetString(myReader.GetOrdinal("Gueltig_Von"))
                zwischenHG.LfdNr = myReader.GetInt32(myReader.GetOrdinal("lfdNr"))
                zwischenHG.RefDat = myReader.GetString(myReader.GetOrdinal("RefDat"))
                zwischenHG.Ressource = myReader.GetInt32(myReader.GetOrdinal("Ressource"))
                zwischenHG.StartZeit = myReader.GetString(myReader.GetOrdinal("StartZeit"))
                zwischenHG.Status = myReader.GetString(myReader.GetOrdinal("Status"))
                zwischenHG.WasZyklus = myReader.GetString(myReader.GetOrdinal("WasZyklus"))
                zwischenHG.Wochentag = myReader.GetString(myReader.GetOrdinal("Wochentag"))

                ' Each row goes to the Kernzeit list or the Sonstige list depending on isCore.
                If zwischenHG.isCore Then
                    hgKernzeit.Add(zwischenHG)
                Else
                    hgSonstige.Add(zwischenHG)
                End If

            End While

        Catch ex As Exception

            ' On an error, the lists keep the rows read up to that point.
            MessageBox.Show(ex.Message)
        Finally
            ' The reader is closed in every case, including after an error.
            If Not myReader Is Nothing Then
                If Not myReader.IsClosed Then
                    myReader.Close()
                End If
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Returns the helper's result, or the function's default False when no resource is selected,
    ''' which makes Save roll back.
    ''' </summary>
    Private Function hintergrundLoeschen(ByVal flagKZ As Boolean) As Boolean

        'löscht alle Hintergründe (Kernzeit oder sonstige), die für die ausgewählte Ressource gelten
        'parameter: flagKZ (True = Kernzeit)

        If cmb_Ressourcen.SelectedIndex = -1 Then Exit Function

        Dim resID As Integer = getAlleRessourcen().Item(cmb_Ressourcen.SelectedIndex).getID

        If flagKZ = True Then
            Return DBDeleteHGKernzeitZuRessource(resID)
        Else
            Return DBDeleteHGSonstigeZuRessource(resID)
        End If


    End Function

    ''' <summary>
    ''' Inserts the entries in list order and stops at the first failure, returning False so Save
    ''' rolls back; an empty list returns True, so saving an empty grid only deletes.
    ''' </summary>
    Private Function hintergrundSpeichern(ByVal hgListe As System.Collections.ArrayList) As Boolean

        'alle Hintergründe in einer Liste werden in die DB geschrieben

        Dim i As Integer = 0

        While i < hgListe.Count

            If Not DBInsertHG(hgListe(i)) Then Return False

            i += 1
        End While

        Return True

    End Function

    ''' <summary>
    ''' Copies the stored settings of an entry into a cell and builds the cell's short code: cycle
    ''' count, then W or M, then E if restricted, e.g. AnzZyklus 2, "W" and a real start date give
    ''' "2WE".
    ''' </summary>
    Private Sub setHGLabelText(ByVal myLbl As ClassHintergrundLabel, ByVal myHG As ClassHintergrund)
        Dim myStr As String

        ' For Kernzeit entries the cell keeps its Bezeichnung unchanged.
        If myHG.Status <> "kz" Then
            'Bei Kernzeit würde es nun nur einen Eintrag geben
            myLbl.Bezeichnung = myHG.Bezeichnung
        End If

        myStr = CStr(myHG.AnzZyklus)
        myLbl.AnzZyklus = myHG.AnzZyklus


        myStr &= myHG.WasZyklus
        myLbl.WasZyklus = myHG.WasZyklus

        ' "01.01.1900" is the start date written for an unrestricted entry, so any later date
        ' means restricted and adds "E"; both dates are parsed in the current culture.
        If DateDiff(DateInterval.Day, Date.Parse("01.01.1900"), Date.Parse(myHG.Gueltig_Von)) > 0 Then
            myStr &= "E"
        End If

        myLbl.Gueltig_Von = myHG.Gueltig_Von
        myLbl.Gueltig_Bis = myHG.Gueltig_Bis

        myLbl.Text = myStr

    End Sub

    ''' <summary>
    ''' Fills a cell from the current controls when it is first painted, producing the same fields
    ''' and code as the overload above.
    ''' </summary>
    Private Sub setHGLabelText(ByVal myLbl As ClassHintergrundLabel)
        'beim ersten Zeichnen

        If rb_sonstige.Checked Then
            myLbl.Bezeichnung = txt_beschreibung.Text
        End If

        Dim myStr As String = CStr(num_anzzyklus.NumericValue)

        myLbl.AnzZyklus = CType(num_anzzyklus.NumericValue, Integer)

        If rb_woche.Checked Then
            myStr &= "W"
            myLbl.WasZyklus = "W"
        Else
            myStr &= "M"
            myLbl.WasZyklus = "M"
        End If

        If cbx_gueltig.Checked Then
            myStr &= "E"
            ' The dates are stored as strings in the current culture's format and parsed back
            ' later with Date.Parse.
            myLbl.Gueltig_Von = CStr(dt_gueltigVon.Value.Date)

            If rb_keinEnde.Checked Then
                myLbl.Gueltig_Bis = "31.12.9998"
            Else
                myLbl.Gueltig_Bis = CStr(dt_gueltigBis.Value.Date)
            End If
        Else
            ' An unrestricted cell spans from "01.01.1900" to "31.12.9998", the values checked
            ' elsewhere to detect "no restriction" and "no end date".
            myLbl.Gueltig_Von = "01.01.1900"
            myLbl.Gueltig_Bis = "31.12.9998"
        End If


        myLbl.Text = myStr

    End Sub

    Private Function DBDeleteHGKernzeitZuRessource(ByVal resID As Integer) As Boolean
        ' "kz" and "rz" are the same status codes hintergrundAuswerten writes, so a delete removes
        ' exactly what the matching list would re-insert.
        Return DBDeleteHGZuRessource(resID, "kz")
    End Function

    Private Function DBDeleteHGSonstigeZuRessource(ByVal resID As Integer) As Boolean
        Return DBDeleteHGZuRessource(resID, "rz")
    End Function

    ''' <summary>
    ''' Deletes all rows of one resource and status inside hgTransaktion; an error is shown and
    ''' reported as False.
    ''' </summary>
    Private Function DBDeleteHGZuRessource(ByVal resID As Integer, ByVal status As String) As Boolean

        Dim myCommand As IDbCommand
        Dim returnValue As Boolean = True

        Try
            myCommand = DBSetSQLCommand("DELETE FROM Hintergrund WHERE status = '" & status & "' AND ressource = " & resID, globaleConnection)
            ' Joining the open transaction lets Save roll the delete back if a later insert fails.
            myCommand.Transaction = hgTransaktion

            myCommand.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            returnValue = False
        Finally

        End Try
        Return returnValue

    End Function

    ''' <summary>
    ''' Writes one entry as a row, inside hgTransaktion; text values are quoted, and single quotes
    ''' in Bezeichnung are doubled so they stay part of the text.
    ''' </summary>
    Private Function DBInsertHG(ByVal neueHG As ClassHintergrund) As Boolean
        Dim strSQL As String
        Dim myCommand As IDbCommand

        Dim returnValue As Boolean = True

        'alles anlegen!

        strSQL = "INSERT INTO Hintergrund (Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, "
        strSQL &= "AnzZyklus, WasZyklus, Farbe, Status, Bezeichnung, Ressource, RefDat) VALUES ('"
        strSQL &= neueHG.Gueltig_Von & "', '" & neueHG.Gueltig_Bis & "', '" & neueHG.Wochentag & "', '"
        strSQL &= neueHG.StartZeit & "', '" & neueHG.EndeZeit & "', "
        ' AnzZyklus, Farbe and Ressource are numbers and go into the statement unquoted.
        strSQL &= neueHG.AnzZyklus & ", '" & neueHG.WasZyklus & "', " & neueHG.Farbe & ", '" & neueHG.Status & "', '"
        strSQL &= Replace(neueHG.Bezeichnung, "'", "''") & "', " & neueHG.Ressource & ", '" & neueHG.RefDat
        strSQL &= "' )"

        Try
            myCommand = DBSetSQLCommand(strSQL, globaleConnection)
            myCommand.Transaction = hgTransaktion
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is shown and reported as False, which stops hintergrundSpeichern.
            MessageBox.Show(ex.Message)
            returnValue = False
        Finally

        End Try
        Return returnValue
    End Function

    Private Sub setContext()
        'DE: Hintergründe bearbeiten 
        Me.Text = i18n("Background")
        lbl_ressource.Text = i18n("Ressource")
        rb_Kernzeit.Text = i18n("Coretime")
        rb_sonstige.Text = i18n("Misc.")
        Me.gbx_einstellungen.Text = i18n("Settings")
        gbx_sonstige.Text = i18n("Misc.")
        lbl_beschreibung.Text = i18n("Description")
        btn_farbe.Text = i18n("Color")
        gbx_wiederholung.Text = i18n("Repeat all")
        rb_woche.Text = i18n("Week")
        rb_monat.Text = i18n("Month")
        gbx_gueltig.Text = i18n("Validation")
        cbx_gueltig.Text = i18n("restrict from/till")
        gbx_von.Text = i18n("from")
        gbox_bis.Text = i18n("till")
        rb_keinEnde.Text = i18n("No Enddate")
        rb_endeTermin.Text = i18n("Ends on:")
        btn_save.Text = i18n("Save")
        btn_cancel.Text = i18n("Cancel")
        gbx_legende.Text = i18n("Legend")
        ' The legend explains the cell codes built by setHGLabelText: the cycle range taken from
        ' num_anzzyklus, then W, M and E.
        lbl_legende1.Text = num_anzzyklus.MinimumValue & "-" & num_anzzyklus.MaximumValue & ": " & i18n("cycle") & vbNewLine
        lbl_legende1.Text &= "W: " & i18n("the cyle is weekly.") & vbNewLine
        lbl_legende1.Text &= "M: " & i18n("the cycle is monthly.") & vbNewLine
        lbl_legende1.Text &= "E: " & i18n("the validation is restricted.") & vbNewLine

    End Sub

    ''' <summary>
    ''' Rebuilds the list for the checked category from the grid and fills ListBox1, without
    ''' touching the database.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'TEST
        If rb_Kernzeit.Checked = True Then
            hintergrundAuswerten(hgKernzeit)
        Else
            hintergrundAuswerten(hgSonstige)
        End If

    End Sub


#End Region
End Class
