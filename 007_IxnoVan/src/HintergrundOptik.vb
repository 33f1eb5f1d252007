Public Class HintergrundOptik

    Private db_Connection As OleDb.OleDbConnection 'allgemeine Verbindung zur Datenbank???
    Private MyStyle As Class_FormStyle


    Public Sub New()
        MyBase.New()
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub


    Private Sub btnAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAendern.Click
        EinstellungenUpdateSpeichern("u")
    End Sub

    Private Sub btnAnzLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnzLöschen.Click
        combWdhAnz.SelectedIndex = 0
        combWoMo.SelectedIndex = 0
        ' Index 8 of the hour lists is "08" and index 0 of the minute lists is "00". A reset
        ' therefore gives 08:00 to 08:00, which Check_Eingabe rejects until the times change.
        combZeitEndeH.SelectedIndex = 8
        combZeitEndeM.SelectedIndex = 0
        combZeitStartH.SelectedIndex = 8
        combZeitStartM.SelectedIndex = 0
        txtZusatztext.Text = ""
        cbxGueltigEingrenzen.Checked = False
        picFarbanzeige.BackColor = Color.FromArgb(-2039837)
        LbxWochentag.SelectedIndex = -1
        cbxKernzeit.Checked = False
        btnAendern.Enabled = False
    End Sub

    Private Sub btnEinstellungLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEinstellungLoeschen.Click
        Try
            ' The row is identified by lfdNr from column 10 of the current grid row. The grid is
            ' reloaded below even if the delete failed.
            Dim loeschCMD As IDbCommand = DBSetSQLCommand("DELETE FROM Hintergrund WHERE lfdNr = " & DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 10), globaleConnection)
            Dim DBRowsAffected As Integer = loeschCMD.ExecuteNonQuery()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' nothing
        End Try
        EinstellungenAnzeigen()
    End Sub

    Private Sub btnFarbewaehlen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFarbewaehlen.Click
        If ColorDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            picFarbanzeige.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub btnTerminEintragen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminEintragen.Click
        EinstellungenUpdateSpeichern("s")
    End Sub

    Private Sub cbxGueltigEingrenzen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxGueltigEingrenzen.CheckedChanged
        If (cbxGueltigEingrenzen.Checked) Then
            dtGueltigBis.Enabled = True
            dtGueltigVon.Enabled = True
        Else
            dtGueltigBis.Enabled = False
            dtGueltigVon.Enabled = False
        End If
    End Sub

    Private Sub cbxKernzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKernzeit.CheckedChanged
        If (cbxKernzeit.Checked) Then
            txtZusatztext.Enabled = False
            txtZusatztext.Text = ""
            ' Core time always uses the marker colour. Unchecking keeps it, so a new colour must
            ' be chosen before a non-core block can be saved.
            picFarbanzeige.BackColor = Color.FromArgb(-2039837)
            btnFarbewaehlen.Enabled = False
        Else
            txtZusatztext.Enabled = True
            btnFarbewaehlen.Enabled = True
        End If
    End Sub


    Private Sub combRessource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combRessource.SelectedIndexChanged
        EinstellungenAnzeigen()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Kalenderansicht Experte")
        setContext()

        'Alle Ressourcen in lbox Ressourcen:
        combRessource.Items.Clear()
        ' Items are added in getAlleRessourcen() order. EinstellungenAnzeigen and the save map
        ' combRessource's index straight back into that list.
        For i As Integer = 0 To getAlleRessourcen().Count - 1
            combRessource.Items.Add(getAlleRessourcen().Item(i).getName)
        Next

        combWdhAnz.SelectedIndex = 0
        combWoMo.SelectedIndex = 0
        combZeitEndeH.SelectedIndex = 8
        combZeitEndeM.SelectedIndex = 0
        combZeitStartH.SelectedIndex = 8
        combZeitStartM.SelectedIndex = 0

        EinstellungenAnzeigen() 'Je nach Auswahl der Ressourcen oben, anzeigen

        btnTest.Visible = False 'testen-Taste unsichtbar

        ' lbox_Ressourcen holds ClassRessource objects, which btn_Kopieren_Click takes back from
        ' SelectedItems.
        Dim l As ClassRessourceCollection = DBGetAlleRessourcen()
        For Each r As ClassRessource In l
            lbox_Ressourcen.Items.Add(r)
        Next

    End Sub

    Private Sub HintergrundOptik_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'DB-Verbindung wieder schließen
        Try
            If Not db_Connection Is Nothing Then
                If db_Connection.State = ConnectionState.Open Then db_Connection.Close()
            End If
            db_Connection = Nothing
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Fehler beim Beenden der DB-Verbindung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try

        'Evtl. vorhandene Instanz vom Aufrufer aktualisieren:
        Update_Liste_HintergrundOptik()
    End Sub


    ''' <summary>
    ''' Collects every failed rule into one message. Returns False if any rule failed; True means
    ''' the inputs may be written.
    ''' </summary>
    Public Function Check_Eingabe() As Boolean 'rückgabewert wenn okay positiv, sonst false
        'Check die Eingaben auf Gültigkeit und Stimmigkeit
        Dim anzMinuten As Integer
        Dim eingabeTextCheck As String = ""
        Dim srtZeit, endeZeit As Date

        '- Anzeigezeit muss größer sein als Null/10
        'Zuerst die Zeiten in DateTime konvertieren, um die Differenz zu errechnen. (siehe weiter unten)
        srtZeit = New Date(2000, 1, 1, combZeitStartH.Text, combZeitStartM.Text, 0)
        endeZeit = New Date(2000, 1, 1, combZeitEndeH.Text, combZeitEndeM.Text, 0)
        ' Both times sit on the same fixed day. 08:00 to 08:10 gives 10 and passes; 08:00 to 08:00
        ' gives 0 and fails. An end before the start goes negative, so a block cannot run past
        ' midnight.
        anzMinuten = DateDiff(DateInterval.Minute, srtZeit, endeZeit)

        'Zuerst überprüfen ob die nötigsten Felder gefüllt sind:
        If combRessource.SelectedIndex < 0 Then
            eingabeTextCheck += i18n("no ressource selected!") & vbCrLf
        End If
        If Not cbxKernzeit.Checked And txtZusatztext.Text.Length = 0 Then
            eingabeTextCheck += i18n("1 * A description is needed if its not a coretime.") & vbCrLf
        End If
        If LbxWochentag.SelectedItems.Count = 0 Then
            eingabeTextCheck += i18n("2 * no weekday selected.") & vbCrLf
        End If
        If combWdhAnz.Text.Trim.Length = 0 Or combWdhAnz.Text.Trim = "0" Then
            eingabeTextCheck += i18n("3* the repeat value must be greater than 1.") & vbCrLf
        End If
        If combWoMo.Text.Trim.Length = 0 Then
            eingabeTextCheck += i18n("4* Select week or Month.") & vbCrLf
        End If
        If anzMinuten < 10 Then
            eingabeTextCheck += i18n("5 * The duration must be greater than 10 minutes.") & vbCrLf
        End If
        ' -2039837 is the colour every reset and Kernzeit set. It doubles as the core time marker,
        ' so a non-core block must pick another colour and a core block must keep exactly this
        ' one.
        If Not cbxKernzeit.Checked And picFarbanzeige.BackColor.ToArgb = -2039837 Then
            eingabeTextCheck += i18n("6 * another color is needed if its not a coretime.") & vbCrLf
        End If
        If cbxKernzeit.Checked And Not picFarbanzeige.BackColor.ToArgb = -2039837 Then
            eingabeTextCheck += i18n("7 * if its a coretime the color must be 'coretime' (uncheck/check coretime).") & vbCrLf
        End If
        If combWdhAnz.Text.Trim.Length > 0 Then
            ' With an interval above 1, the rule needs exactly one weekday, a restricted period,
            ' and a start date on that weekday. DayOfWeek (Sunday = 0) is compared with the list
            ' index, which only works because LbxWochentag runs So to Sa.
            If CType(combWdhAnz.Text, Integer) > 1 And (LbxWochentag.SelectedItems.Count <> 1 Or cbxGueltigEingrenzen.Checked <> True Or CType(dtGueltigVon.Text, Date).DayOfWeek <> LbxWochentag.SelectedIndex) Then
                eingabeTextCheck += i18n("8 * if the interval is greater than 1 choose only one weekday and restrict the validation. The validationstart must be the selected weekday.") & vbCrLf
            End If
        End If
        ' A monthly interval always needs a validity period.
        If combWoMo.Text.StartsWith("M", StringComparison.Ordinal) And cbxGueltigEingrenzen.Checked = False Then
            eingabeTextCheck += i18n("9 * if the interval is 'month' a validation is needed.") & vbCrLf
        End If
        If cbxGueltigEingrenzen.Checked And LbxWochentag.SelectedItems.Count > 1 Then
            eingabeTextCheck += i18n("10 * if the validation is restricted choose only one weekday.") & vbCrLf
        End If

        'Wenn irgendeine Fehlermeldung existiert, Flag auf false:
        If eingabeTextCheck.Length > 0 Then
            'Fehlermeldung ausgeben:
            MessageBox.Show(eingabeTextCheck)
            Return False
        End If

        Return True


    End Function
    Private Sub EinstellungenAnzeigen()
        ' Nothing is loaded while no resource is chosen, which is the state right after Form1_Load
        ' fills the list.
        If combRessource.SelectedIndex = -1 Then Exit Sub
        Dim ressID As Integer = getAlleRessourcen().Item(combRessource.SelectedIndex).getID

        '--> Datagrid
        Dim ds As New DataSet
        lbxVorhEinstellungen.Items.Clear()
        Try
            ' This column order is read by index in DataGrid1_CurrentCellChanged, the delete, the
            ' update and the copy, and lfdNr must stay column 10. Reordering the query shifts all
            ' of them.
            Dim einstellung As IDbCommand = DBSetSQLCommand("SELECT Bezeichnung, Wochentag, StartZeit, EndeZeit, Gueltig_von, Gueltig_Bis, AnzZyklus, WasZyklus, Status, Farbe, lfdNr FROM Hintergrund WHERE Ressource = " & ressID, globaleConnection)
            Dim dr As IDataReader = einstellung.ExecuteReader()
            ds = (ConvertDataReaderToDataSet(dr))

            DataGrid1.DataSource = ds
            DataGrid1.SetDataBinding(ds, "Table1")
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' nothing
        End Try
        'auch wenn keine Einstellungen, die GroupBoxen auf Standard zurücksetzen
        'Eingabefelder wieder auf Anfangszustand zurücksetzen

        combWdhAnz.SelectedIndex = 0
        combWoMo.SelectedIndex = 0
        combZeitEndeH.SelectedIndex = 8
        combZeitEndeM.SelectedIndex = 0
        combZeitStartH.SelectedIndex = 8
        combZeitStartM.SelectedIndex = 0
        txtZusatztext.Text = ""
        cbxGueltigEingrenzen.Checked = False
        cbxKernzeit.Checked = False
        picFarbanzeige.BackColor = Color.FromArgb(-2039837)
        LbxWochentag.SelectedIndex = -1
    End Sub


    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim testHintergrund As New FormHintergrund
        testHintergrund.Show()
    End Sub
    Public Function ConvertDataReaderToDataSet(ByVal reader As System.Data.IDataReader) As DataSet
        ' A DataSet is a collection of DataTables
        Dim ds As DataSet = New DataSet()

        Dim dataTable As System.Data.DataTable = reader.GetSchemaTable()
        ' The name "Table1" is used by SetDataBinding and by btn_Kopieren_Click; renaming it here
        ' breaks both.
        Dim dt As DataTable = New DataTable("Table1")
        ' Iterate over all Columns in the current Table
        Dim schemaRow As DataRow
        For dataColumn As Integer = 0 To dataTable.Rows.Count - 1
            schemaRow = dataTable.Rows(dataColumn)

            ' Add a new Column to our current DataTable
            Dim columnName As String = CStr(schemaRow("ColumnName"))
            Dim dc As DataColumn = New DataColumn(columnName, CType(schemaRow("DataType"), System.Type))
            dt.Columns.Add(dc)
        Next

        ' Add current DataTable to DataSet
        ds.Tables.Add(dt)

        ' Iterate through all the Rows in our Data Reader
        'Hier stellt die SchleifeRows bezogen auf die einträge dar
        'Spalten beziehungsweise nicht einträge einzelner Rows werden hier nicht aufgeführt.

        While reader.Read
            Dim row As DataRow = dt.NewRow()
            ' Iterate over all the columns in the Data Reader
            For col As Integer = 0 To reader.FieldCount - 1
                ' Values go in by ordinal, matching the columns built from the schema rows in the
                ' same order.
                row(col) = reader.GetValue(col)

            Next
            'col stellt immer die spalten Einträge dar. (dt = spalte(dt)

            ' Add current Row to current DataTable
            dt.Rows.Add(row)
        End While

        ' Close reader
        reader.Close()

        ' Return DataSet
        Return ds
    End Function

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        'Übernahme aller Werte aus der Datagrid-Liste in die Eingabewerkzeuge
        combWdhAnz.SelectedIndex = 0
        combWoMo.SelectedIndex = 0
        combZeitEndeH.SelectedIndex = 8
        combZeitEndeM.SelectedIndex = 0
        combZeitStartH.SelectedIndex = 8
        combZeitStartM.SelectedIndex = 0
        txtZusatztext.Text = ""
        cbxGueltigEingrenzen.Checked = False

        picFarbanzeige.BackColor = Color.FromArgb(-2039837)
        LbxWochentag.SelectedIndex = -1

        '--> neuer Stand: die Übernahme der Termineinstellungan erfolgt unabhängig von der ausgewählten Reihenfolge

        '------------------------------------------------------------------
        'Übernahme Termindaten:
        btnAendern.Enabled = True
        ' Grid columns follow the SELECT in EinstellungenAnzeigen: 0 Bezeichnung, 1 Wochentag, 2
        ' StartZeit, 3 EndeZeit, 4 Gueltig_von, 5 Gueltig_Bis, 6 AnzZyklus, 7 WasZyklus, 8 Status,
        ' 9 Farbe, 10 lfdNr.
        txtZusatztext.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0)
        ' Setting Kernzeit here fires cbxKernzeit_CheckedChanged, which blanks the text and resets
        ' the colour. The stored colour is applied only after this block, so it must stay after
        ' it.
        If DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 8) = "kz" Then
            cbxKernzeit.Checked = True
        Else
            cbxKernzeit.Checked = False
        End If

        ' SetSelected adds to the selection of the MultiSimple list, which is why the selection is
        ' cleared above first. An unknown weekday leaves none selected.
        Select Case (DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 1))
            Case Is = "So"
                LbxWochentag.SetSelected(0, True)
            Case Is = "Mo"
                LbxWochentag.SetSelected(1, True)
            Case Is = "Di"
                LbxWochentag.SetSelected(2, True)
            Case Is = "Mi"
                LbxWochentag.SetSelected(3, True)
            Case Is = "Do"
                LbxWochentag.SetSelected(4, True)
            Case Is = "Fr"
                LbxWochentag.SetSelected(5, True)
            Case Is = "Sa"
                LbxWochentag.SetSelected(6, True)
        End Select

        ' AnzZyklus 1 to 12 maps to index 0 to 11 of combWdhAnz, e.g. 3 gives index 2, the item
        ' "3".
        combWdhAnz.SelectedIndex = CInt(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 6)) - 1
        ' WasZyklus holds the first letter of the combWoMo text. Anything other than "W" is shown
        ' as months.
        If DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 7) = "W" Then
            combWoMo.SelectedIndex = 0
        Else
            combWoMo.SelectedIndex = 1
        End If
        ' Times are read as "HH:mm", the way the save writes them: "08:30:00" gives "08" and "30".
        combZeitStartH.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 2).ToString.Substring(0, 2)
        combZeitStartM.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 2).ToString.Substring(3, 2)
        combZeitEndeH.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 3).ToString.Substring(0, 2)
        combZeitEndeM.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 3).ToString.Substring(3, 2)

        'Zusatzcolor: Datenbank wird int übergeben....
        picFarbanzeige.BackColor = Color.FromArgb(CInt(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 9)))

        'Wenn überhaupt etwas in Gültigkeit steht, ist es ein Checkbox "Eingrenzung zeiten" = checked
        If Convert.ToDateTime(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 4)) > #1/1/1900# Then
            ' Unrestricted rows start on 01.01.1900, so only a later start counts as a
            ' restriction. Checking the box also enables both pickers through
            ' cbxGueltigEingrenzen_CheckedChanged.
            cbxGueltigEingrenzen.Checked = True
            dtGueltigVon.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 4)
            dtGueltigBis.Text = DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 5)
        End If
    End Sub

    ''' <summary>
    ''' "s" inserts new rows; any other flag updates the current grid row.
    ''' </summary>
    Private Sub EinstellungenUpdateSpeichern(ByVal flag As String)
        ' Bei flag s wird neu eingetragen, bei
        ' Flag u wird geändert
        Dim insertCMD As IDbCommand
        Dim DBRowsAffected As Integer
        Dim sqlStatus, sqlBezeichnung As String
        'Hier wird der svon und sbis auf Datenbank geschrieben:
        Dim svon, sbis As String
        Dim wochentag As Date

        ' Nothing is written when Check_Eingabe fails; the inputs then stay as entered so they
        ' can be corrected.
        If Check_Eingabe() = True Then 'wenn der rückgabewert (also checkeingabe) positiv ist, die Datenbank updaten, ansonsten nicht

            ' With "s" this inserts one row per selected weekday. With "u" the first pass updates
            ' the lfdNr of the current grid row and each further weekday is inserted as a new row.
            For idxWochentag As Integer = 0 To LbxWochentag.SelectedItems.Count - 1

                '--> Es werden immer für jeden ausgewählten Wochentag Einstellungen eingetragen wegen der Übersichtlichkeit. Selbst wenn keine Gültigkeit ausgewählt wurde
                'Wenn nichts angeben, wird eine Dauergültigkeit angenommen
                If cbxGueltigEingrenzen.Checked = True Then
                    'Datumswerte für DB kopieren
                    svon = dtGueltigVon.Text
                    sbis = dtGueltigBis.Text
                Else
                    'wenn Eingrenzen nicht gesetzt, eine uralt Dauervorgabe in der DB eintragen
                    svon = "01.01.1900"
                    sbis = "31.12.9998"
                End If
                ' status = rz = registrierte Zeit; kz= kernzeit
                If Not cbxKernzeit.Checked Then
                    sqlStatus = "rz"
                    sqlBezeichnung = txtZusatztext.Text
                Else
                    sqlStatus = "kz"
                    ' Core time rows store a single space. Check_Eingabe demands a description
                    ' only when Kernzeit is unchecked.
                    sqlBezeichnung = " " 'ein leerstring eintragen, kein text bei kernzeit
                End If
                'Eine Bemerkung eintragen, die immer den Anzuzeigendenwochentag mit dem worganzen datum verknüpft und zeigt
                'Hier wird immmer ein Datum hinzugefügt
                wochentag = Date.Now
                ' Walks back from 7 days to 0 and takes the first match, so the reference date is
                ' always 1 to 7 days before today. Example: today Wednesday with Monday selected
                ' gives q = 2; with Wednesday selected it gives q = 7, a week ago, not today.
                ' Setting q = 0 ends the loop because Next then steps it to -1.
                For q As Integer = 7 To 0 Step -1
                    If wochentag.AddDays(q * (-1)).DayOfWeek = LbxWochentag.SelectedIndices(idxWochentag) Then wochentag = wochentag.AddDays(q * (-1)) : q = 0
                Next
                'Die Termindaten auf DB schreiben
                Try
                    If flag = "s" Or idxWochentag > 0 Then 'append new termindaten (insert into)
                        insertCMD = DBSetSQLCommand("INSERT INTO Hintergrund (Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, AnzZyklus, WasZyklus, Farbe, Status, Bezeichnung, Ressource, RefDat) " & _
                            "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)", globaleConnection)
                    Else
                        insertCMD = DBSetSQLCommand("UPDATE Hintergrund SET " & _
                        "Gueltig_Von = @p1, " & _
                        "Gueltig_Bis = @p2, " & _
                        "Wochentag = @p3, " & _
                        "StartZeit = @p4, " & _
                        "EndeZeit = @p5, " & _
                        "AnzZyklus = @p6, " & _
                        "WasZyklus = @p7, " & _
                        "Farbe = @p8, " & _
                        "Status = @p9, " & _
                        "Bezeichnung = @p10 WHERE lfdNr = @p11", globaleConnection)
                    End If
                    DBSetSQLParameterStr(insertCMD, "@p1", svon)
                    DBSetSQLParameterStr(insertCMD, "@p2", sbis)
                    DBSetSQLParameterStr(insertCMD, "@p3", CStr(LbxWochentag.SelectedItems.Item(idxWochentag)))
                    DBSetSQLParameterStr(insertCMD, "@p4", combZeitStartH.Text & ":" & combZeitStartM.Text & ":00")
                    DBSetSQLParameterStr(insertCMD, "@p5", combZeitEndeH.Text & ":" & combZeitEndeM.Text & ":00")
                    DBSetSQLParameterInt(insertCMD, "@p6", CInt(combWdhAnz.Text))
                    ' Stores only "W" or "M", the first letter of "Woche(n)" or "Monat(e)".
                    DBSetSQLParameterStr(insertCMD, "@p7", combWoMo.Text.Substring(0, 1))
                    DBSetSQLParameterInt(insertCMD, "@p8", picFarbanzeige.BackColor.ToArgb)
                    DBSetSQLParameterStr(insertCMD, "@p9", sqlStatus)
                    DBSetSQLParameterStr(insertCMD, "@p10", sqlBezeichnung)
                    If flag = "s" Or idxWochentag > 0 Then
                        'die Ressource muss durch aufruf eines labels oder der Liste ausgewählt werden
                        DBSetSQLParameterInt(insertCMD, "@p11", getAlleRessourcen.Item(combRessource.SelectedIndex).getID)
                        ' RefDat is set only on insert, so an update keeps the old reference date.
                        ' The string follows the current culture's short date format.
                        DBSetSQLParameterStr(insertCMD, "@p12", wochentag.ToShortDateString)
                    Else
                        ' The update targets lfdNr from column 10 of the current grid row.
                        ' btnAendern is enabled only after a row has been picked.
                        DBSetSQLParameterInt(insertCMD, "@p11", CInt(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 10)))
                    End If
                    DBRowsAffected = insertCMD.ExecuteNonQuery()
                Catch ex As System.Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                Finally
                    ' nothing
                End Try
            Next
            'zurücksetzen, da ja geschrieben wurde
            combWdhAnz.SelectedIndex = 0
            combWoMo.SelectedIndex = 0
            combZeitEndeH.SelectedIndex = 8
            combZeitEndeM.SelectedIndex = 0
            combZeitStartH.SelectedIndex = 8
            combZeitStartM.SelectedIndex = 0
            txtZusatztext.Text = ""
            cbxGueltigEingrenzen.Checked = False

            picFarbanzeige.BackColor = Color.FromArgb(-2039837)
            LbxWochentag.SelectedIndex = -1

        Else
            Exit Sub
        End If
        'Errechnung der Termine für kommenden Zeitraum ---> auf starten des Hauptprogrammes delegiert.

        'Anzeige Refresh
        EinstellungenAnzeigen() 'Je nach Auswahl der Raume oben, anzeigen

        'Speichern-Taste wieder ausschalten bis es etwas neues gibt.
        btnAendern.Enabled = False
    End Sub
    Private Sub setContext()
        Me.Text = i18n("Background")
        Me.gbox_einstellung.Text = i18n("Settings")
        Me.gbox_farbe.Text = i18n("Color")
        Me.gbox_gueltig.Text = i18n("Validation")
        Me.gbox_ressource.Text = i18n("Ressource and Description")
        Me.gbox_wiederholung.Text = i18n("Repeat all")
        Me.gbox_wochentag.Text = i18n("Weekday")
        Me.gbox_zeit.Text = i18n("Time Start/End")
        Me.btnAendern.Text = i18n("Change")
        Me.btnAnzLöschen.Text = i18n("Clear Input")
        Me.btnEinstellungLoeschen.Text = i18n("Delete")
        Me.btnTerminEintragen.Text = i18n("New")
        Me.btnFarbewaehlen.Text = i18n("Color")
        Me.lbl_zeitBis.Text = i18n("till")
        Me.lbl_gueltigBis.Text = i18n("till")
        Me.cbxKernzeit.Text = i18n("Coretime")
        Me.cbxGueltigEingrenzen.Text = i18n("restrict from/till")


    End Sub


    Private Sub btn_copySettingtoRessource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copySettingtoRessource.Click
        panel_kopieren.Visible = True 'öffnen
    End Sub

    Private Sub btn_Schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Schliessen.Click
        panel_kopieren.Visible = False
    End Sub

    Private Sub btn_Kopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kopieren.Click
        Dim ds As DataSet


        'eine oder mehrere Ressourcen in der Ressourcenliste (lbox_ressourcen) ausgewählt sind:
        For Each ressource As ClassRessource In lbox_Ressourcen.SelectedItems
            'alle gewünschten (markierten) einstellungen in der einstellungslistenbox kopieren
            ds = DataGrid1.DataSource
            ' Each marked grid row is copied to each marked resource, so 2 rows and 3 resources
            ' give 6 inserts.
            For i8 As Integer = 0 To ds.Tables("Table1").Rows.Count() - 1
                If DataGrid1.IsSelected(i8) Then
                    UebernehmeHintergrund(DataGrid1.Item(i8, 10), ressource)
                End If
            Next 'alle ausgewählten einstellungen

        Next 'durch alle ausgewählten Ressourcen

    End Sub

    Private Sub UebernehmeHintergrund(ByVal srcDataSetID As Integer, ByVal destRess As ClassRessource)
        Dim sqlReadCMD As String
        Dim sqlWriteCMD As String
        'cmd objekte
        Dim ReadCMD As IDbCommand 'for reading correct data from registered src event
        Dim writeCMD As IDbCommand
        Dim EventReader As IDataReader = Nothing
        'sqlcommand für das lesen des wiederholungsdatums:

        sqlReadCMD = "SELECT Bezeichnung, Wochentag, StartZeit, EndeZeit, Gueltig_von, " & _
        " Gueltig_Bis, AnzZyklus, WasZyklus, Status, Farbe, lfdNr, RefDat " & _
            "FROM Hintergrund WHERE LfdNr = @p1"
        sqlWriteCMD = "INSERT INTO Hintergrund (Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, " & _
            " EndeZeit, AnzZyklus, WasZyklus, Farbe, Status, Bezeichnung, Ressource, RefDat) " & _
            "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)"
        'sqlcommand für das speichern des termins anhand wiederholungsdatum:
        Try
            'Parameter vorbereiten (lfdNr selected von ressource => srcDataSetID
            ReadCMD = DBSetSQLCommand(sqlReadCMD, globaleConnection)
            DBSetSQLParameterInt(ReadCMD, "@p1", srcDataSetID)
            EventReader = ReadCMD.ExecuteReader(CommandBehavior.Default)
            While EventReader.Read
                ' The reader still has globaleConnection busy, so the insert goes through
                ' globaleConnection2, opened and closed once per row.
                globaleConnection2.Open()
                writeCMD = DBSetSQLCommand(sqlWriteCMD, globaleConnection2)
                ' GetString needs these columns to come back as text. Any other type throws here,
                ' and the message box ends the copy of this row.
                DBSetSQLParameterStr(writeCMD, "@p1", EventReader.GetString(EventReader.GetOrdinal("Gueltig_von")))
                DBSetSQLParameterStr(writeCMD, "@p2", EventReader.GetString(EventReader.GetOrdinal("Gueltig_bis")))
                DBSetSQLParameterStr(writeCMD, "@p3", EventReader.GetString(EventReader.GetOrdinal("Wochentag")))
                DBSetSQLParameterStr(writeCMD, "@p4", EventReader.GetString(EventReader.GetOrdinal("StartZeit")))
                DBSetSQLParameterStr(writeCMD, "@p5", EventReader.GetString(EventReader.GetOrdinal("EndeZeit")))
                DBSetSQLParameterInt(writeCMD, "@p6", EventReader.GetInt32(EventReader.GetOrdinal("AnzZyklus")))
                DBSetSQLParameterStr(writeCMD, "@p7", EventReader.GetString(EventReader.GetOrdinal("WasZyklus")))
                DBSetSQLParameterInt(writeCMD, "@p8", EventReader.GetInt32(EventReader.GetOrdinal("Farbe")))
                DBSetSQLParameterStr(writeCMD, "@p9", EventReader.GetString(EventReader.GetOrdinal("Status")))
                DBSetSQLParameterStr(writeCMD, "@p10", EventReader.GetString(EventReader.GetOrdinal("Bezeichnung")))
                ' Everything except the resource is copied as it is, including Status, colour and
                ' RefDat.
                DBSetSQLParameterInt(writeCMD, "@p11", destRess.getID)
                DBSetSQLParameterStr(writeCMD, "@p12", EventReader.GetString(EventReader.GetOrdinal("RefDat")))
                writeCMD.ExecuteNonQuery()
                globaleConnection2.Close()
            End While
            EventReader.Close()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            If Not EventReader Is Nothing Then EventReader.Close()
            If globaleConnection2.State = ConnectionState.Open Then globaleConnection2.Close()
        End Try

    End Sub
End Class
