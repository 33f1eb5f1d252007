' Reads every appointment that overlaps a date interval and is linked to one resource, and returns
' them in a ClassTerminCollection. A single command runs two SELECTs in turn: it first joins
' Tbl_Termine with Tbl_TermineRessourcen, then its CommandText is swapped to join with
' Tbl_TerminePrimaryRessourcen, using the same three parameters. Each row becomes a ClassTermin
' when serie is 0 and a ClassSerienTermin otherwise. The resource and primary-resource lists of
' each collected appointment are then filled in one of two ways: by per-appointment queries on the
' two link tables (OldMethod), or by splitting the semicolon lists stored in the Ressourcen and
' PriRessourcen columns. Errors are shown in a message box, and whatever was collected up to then
' is still returned.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Module ModuleDatenbank

    ''' <summary>
    ''' Lädt alle Termine zu einer Ressource im Intervall (Start / Ende) aus der Datenbank
    ''' und gibt sie als Collection zurück
    ''' </summary>
    ''' <param name="resID">Ressourcen ID</param>
    ''' <param name="datumStart">Anfangsdatum des Intervalls</param>
    ''' <param name="datumEnde">Endedatum des Intervalls</param>
    ''' <param name="MyConn">Datenbankverbindung oder Nothing, dann wird die Globale DB Connection verwendet</param>
    ''' <param name="OldMethod">Alte Suchmethode verwenden?</param>
    ''' <returns>ClassTerminCollection mit den Terminen</returns>
    Function DBGetTermineZuRessourceUndDatumsintervall(ByVal resID As Integer, ByVal datumStart As Date, ByVal datumEnde As Date, Optional ByVal MyConn As System.Data.IDbConnection = Nothing, Optional ByVal OldMethod As Boolean = False) As ClassTerminCollection
        Dim i, j As Integer
        Dim DBResult As System.Data.IDataReader
        Dim tmpArray() As String
        Dim ActTermin As ClassTermin
        Dim ActSerieTermin As ClassSerienTermin
        ' The collection is created before the Try so it can be returned even when a query fails;
        ' with no matching rows it comes back empty.
        Dim ReturnColl As New ClassTerminCollection
        Dim SelectCommand As System.Data.IDbCommand ' für Ressourcen Abfrage bei jedem Termin
        Dim SelectCommandPR As System.Data.IDbCommand ' für die Primary Ressourcen Abfrage bei jedem Termin
        Dim SelectCommand_new As System.Data.IDbCommand ' DAS Abfragecommand im Array
        ' Link-table lookup by appointment id, executed only when OldMethod is True; ordinal 0 of
        ' its result is ressource_id.
        Dim queryText As String = "SELECT ressource_id, termin_id "
        Dim queryTextPR As String
        Dim querytext_new As String
        queryText &= " FROM Tbl_TermineRessourcen"
        queryText &= " WHERE termin_id = @p_t_id "

        ' Primary-resource counterpart of the lookup above, likewise executed only when OldMethod
        ' is True.
        queryTextPR = "SELECT ressource_id, termin_id"
        queryTextPR &= " FROM Tbl_TerminePrimaryRessourcen"
        queryTextPR &= " WHERE termin_id = @p_t_id"

        ' Main query: an implicit inner join, so only appointments with a row in
        ' Tbl_TermineRessourcen for @p_r_id can be returned.
        querytext_new = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        querytext_new &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat, t.OutlookID, t.LastChange, t.Ressourcen, t.PriRessourcen,  t.isWebTermin, t.PatWebID, t.WebID, t.WebDeleted"
        querytext_new &= " FROM Tbl_Termine t, Tbl_TermineRessourcen tr WHERE "
        querytext_new &= " t.termin_id = tr.termin_id AND "
        querytext_new &= " tr.ressource_id = @p_r_id AND "
        ' Overlap test: an appointment is kept unless it ends before the interval starts or starts
        ' after it ends, so both edges are inclusive. Example with interval 10:00 to 12:00: 12:00
        ' to 13:00 is kept because datumVon is not greater than 12:00, 08:00 to 09:59 is dropped
        ' because datumBis is less than 10:00, and 09:00 to 14:00 spanning the whole interval is
        ' kept.
        querytext_new &= " ( not ("
        querytext_new &= " t.datumBis < @p_i_start "
        querytext_new &= " OR "
        querytext_new &= " t.datumVon > @p_i_ende"
        querytext_new &= " ) ) "

        ' anstelle von Tbl_TermineResourcen wird Tbl Termine primary resourcen abgefragt
        Dim querytext_new_PR As String
        ' Same column list and overlap test as the main query, differing only in the link table.
        ' Both select lists must stay in step because both passes read their rows by the same
        ' column names.
        querytext_new_PR = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        querytext_new_PR &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat, t.OutlookID, t.LastChange, t.Ressourcen, t.PriRessourcen,  t.isWebTermin, t.PatWebID, t.WebID, t.WebDeleted "
        querytext_new_PR &= " FROM Tbl_Termine t, Tbl_TerminePrimaryRessourcen tpr WHERE "
        querytext_new_PR &= " t.termin_id = tpr.termin_id AND "
        querytext_new_PR &= " tpr.ressource_id = @p_r_id AND "
        querytext_new_PR &= " ( not ("
        querytext_new_PR &= " t.datumBis < @p_i_start "
        querytext_new_PR &= " OR "
        querytext_new_PR &= " t.datumVon > @p_i_ende"
        querytext_new_PR &= " ) ) "

        Try

            ' All three commands share one connection, MyConn when given and otherwise
            ' globaleConnection. This method itself neither opens nor closes it.
            If MyConn Is Nothing Then
                SelectCommand_new = DBSetSQLCommand(querytext_new, globaleConnection)
                SelectCommand = DBSetSQLCommand(queryText, globaleConnection)
                SelectCommandPR = DBSetSQLCommand(queryTextPR, globaleConnection)
            Else
                SelectCommand_new = DBSetSQLCommand(querytext_new, MyConn)
                SelectCommand = DBSetSQLCommand(queryText, MyConn)    'Abfragekommand erzeugen
                SelectCommandPR = DBSetSQLCommand(queryTextPR, MyConn)
            End If

            ' The parameters are set once and stay on SelectCommand_new for the second pass, which
            ' only replaces CommandText.
            DBSetSQLParameterInt(SelectCommand_new, "@p_r_id", resID)
            DBSetSQLParameterDat(SelectCommand_new, "@p_i_start", datumStart)
            DBSetSQLParameterDat(SelectCommand_new, "@p_i_ende", datumEnde)

            ' CommandBehavior.Default leaves the connection open when the reader closes, which the
            ' later queries on the same connection depend on.
            DBResult = SelectCommand_new.ExecuteReader(CommandBehavior.Default)  'Durchführen der Abfrage
            ' serie decides the type: 0 gives a plain ClassTermin, and any other value gives a
            ' ClassSerienTermin that also reads the recurrence columns anzahl through wochentage.
            ' Columns read outside a Try have no fallback. An exception there, for example when a
            ' value cannot be read as the requested type, leaves the loop for the outer Catch, and
            ' the remaining rows are not read.
            While DBResult.Read  'aus den gelesenen Datensätzen Collection füllen

                'Neuen Termin anlegen und Daten aus DB einlesen
                If DBResult.GetInt32(DBResult.GetOrdinal("serie")) = 0 Then
                    ActTermin = New ClassTermin

                    ActTermin.setID(DBResult.GetInt32(DBResult.GetOrdinal("termin_id")))

                    ActTermin.setDatumVon(DBResult.GetDateTime(DBResult.GetOrdinal("datumVon")))
                    ActTermin.setDatumBis(DBResult.GetDateTime(DBResult.GetOrdinal("datumBis")))

                    ActTermin.setText(DBResult.GetString(DBResult.GetOrdinal("inhalt")))
                    ActTermin.setFarbe(DBResult.GetInt32(DBResult.GetOrdinal("farbe")))
                    ActTermin.setErledigt(DBResult.GetInt32(DBResult.GetOrdinal("erledigt")))
                    ActTermin.setErinnern(DBResult.GetInt32(DBResult.GetOrdinal("erinnern")))
                    ActTermin.setErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("erinnernZeit")))
                    ActTermin.setWiederErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("wiederErinnernZeit")))

                    ' These columns are optional: a failing read is swallowed, and the property
                    ' keeps the value the new object was created with.
                    Try : ActTermin.Pat_NR_AIS = DBResult.GetString(DBResult.GetOrdinal("pat_nr_ais")) : Catch ex As Exception : End Try
                    Try : ActTermin.PatName_text = DBResult.GetString(DBResult.GetOrdinal("pat_name_text")) : Catch ex As Exception : End Try
                    Try : ActTermin.PrivatPatient = Convert.ToBoolean(DBResult.GetInt32(DBResult.GetOrdinal("PrivatPat"))) : Catch ex As Exception : End Try
                    Try : ActTermin.OutlookID = DBResult.GetString(DBResult.GetOrdinal("OutlookID")) : Catch ex As Exception : End Try
                    Try : ActTermin.LastChange = DBResult.GetDateTime(DBResult.GetOrdinal("LastChange")) : Catch ex As Exception : End Try
                    ' Each assignment has its own Try, so a failure reading one column does not
                    ' skip the other.
                    Try : ActTermin.txtPriRess = DBResult.GetString(DBResult.GetOrdinal("PriRessourcen")) : Catch ex As Exception : End Try
                    Try : ActTermin.txtRess = DBResult.GetString(DBResult.GetOrdinal("Ressourcen")) : Catch ex As Exception : End Try
                    ' isWebTermin and PatWebID share one Try, so PatWebID is set only when reading
                    ' isWebTermin succeeded.
                    Try : ActTermin.isWebTermin = DBResult.GetString(DBResult.GetOrdinal("isWebTermin")) : ActTermin.PatWebID = DBResult.GetString(DBResult.GetOrdinal("PatWebID")) : Catch ex As Exception : End Try
                    Try : ActTermin.WebID = DBResult.GetInt32(DBResult.GetOrdinal("WebID")) : Catch ex As Exception : End Try
                    Try : ActTermin.WebDeleted = DBResult.GetBoolean(DBResult.GetOrdinal("WebDeleted")) : Catch ex As Exception : End Try

                    ' Both passes add to the same collection, so appointments from the
                    ' primary-resource pass follow those of the first pass.
                    ReturnColl.Add(ActTermin)
                Else
                    ' A series row is matched, like any other row, by its stored datumVon and
                    ' datumBis overlapping the interval. Its recurrence settings are copied as raw
                    ' integers, and no occurrences are expanded here.
                    ActSerieTermin = New ClassSerienTermin

                    ActSerieTermin.setID(DBResult.GetInt32(DBResult.GetOrdinal("termin_id")))

                    ActSerieTermin.setDatumVon(DBResult.GetDateTime(DBResult.GetOrdinal("datumVon")))
                    ActSerieTermin.setDatumBis(DBResult.GetDateTime(DBResult.GetOrdinal("datumBis")))

                    ActSerieTermin.setText(DBResult.GetString(DBResult.GetOrdinal("inhalt")))
                    ActSerieTermin.setFarbe(DBResult.GetInt32(DBResult.GetOrdinal("farbe")))
                    ActSerieTermin.setErledigt(DBResult.GetInt32(DBResult.GetOrdinal("erledigt")))
                    ActSerieTermin.setErinnern(DBResult.GetInt32(DBResult.GetOrdinal("erinnern")))
                    ActSerieTermin.setErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("erinnernZeit")))
                    ActSerieTermin.setWiederErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("wiederErinnernZeit")))

                    ActSerieTermin.setAnzahl(DBResult.GetInt32(DBResult.GetOrdinal("anzahl")))
                    ActSerieTermin.setEnde(DBResult.GetInt32(DBResult.GetOrdinal("ende")))
                    ActSerieTermin.setMuster(DBResult.GetInt32(DBResult.GetOrdinal("muster")))
                    ActSerieTermin.setNurAnArbeitstage(DBResult.GetInt32(DBResult.GetOrdinal("nurArbeitstage")))
                    ActSerieTermin.setSchrittweite(DBResult.GetInt32(DBResult.GetOrdinal("schrittweite")))
                    ActSerieTermin.setTagDesMonats(DBResult.GetInt32(DBResult.GetOrdinal("tagDesMonats")))
                    ActSerieTermin.setWochentage(DBResult.GetInt32(DBResult.GetOrdinal("wochentage")))

                    Try : ActSerieTermin.Pat_NR_AIS = DBResult.GetString(DBResult.GetOrdinal("pat_nr_ais")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.PatName_text = DBResult.GetString(DBResult.GetOrdinal("pat_name_text")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.PrivatPatient = Convert.ToBoolean(DBResult.GetInt32(DBResult.GetOrdinal("PrivatPat"))) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.OutlookID = DBResult.GetString(DBResult.GetOrdinal("OutlookID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.LastChange = DBResult.GetDateTime(DBResult.GetOrdinal("LastChange")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.txtPriRess = DBResult.GetString(DBResult.GetOrdinal("PriRessourcen")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.txtRess = DBResult.GetString(DBResult.GetOrdinal("Ressourcen")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.isWebTermin = DBResult.GetString(DBResult.GetOrdinal("isWebTermin")) : ActSerieTermin.PatWebID = DBResult.GetString(DBResult.GetOrdinal("PatWebID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.WebID = DBResult.GetInt32(DBResult.GetOrdinal("WebID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.WebDeleted = DBResult.GetBoolean(DBResult.GetOrdinal("WebDeleted")) : Catch ex As Exception : End Try

                    ReturnColl.Add(ActSerieTermin)
                End If
            End While
            ' The reader must be closed before the same command runs again on the same connection.
            ' The Nothing and IsClosed checks let the Finally block skip a second close.
            If Not DBResult Is Nothing Then
                If Not DBResult.IsClosed Then
                    DBResult.Close()
                End If
            End If

            ' The command and its parameters are reused. The second query must keep the names
            ' @p_r_id, @p_i_start and @p_i_ende. ClassTerminCollection.Add skips a termin_id
            ' already read in the first pass, so an appointment linked to this resource in both
            ' link tables is added only once.
            SelectCommand_new.CommandText = querytext_new_PR
            ' Second pass: same parameter values, primary-resource link table; rows are mapped
            ' exactly as in the first pass.
            DBResult = SelectCommand_new.ExecuteReader(CommandBehavior.Default)  'Durchführen der Abfrage
            While DBResult.Read  'aus den gelesenen Datensätzen Collection füllen

                'Neuen Termin anlegen und Daten aus DB einlesen
                If DBResult.GetInt32(DBResult.GetOrdinal("serie")) = 0 Then
                    ActTermin = New ClassTermin

                    ActTermin.setID(DBResult.GetInt32(DBResult.GetOrdinal("termin_id")))

                    ActTermin.setDatumVon(DBResult.GetDateTime(DBResult.GetOrdinal("datumVon")))
                    ActTermin.setDatumBis(DBResult.GetDateTime(DBResult.GetOrdinal("datumBis")))

                    ActTermin.setText(DBResult.GetString(DBResult.GetOrdinal("inhalt")))
                    ActTermin.setFarbe(DBResult.GetInt32(DBResult.GetOrdinal("farbe")))
                    ActTermin.setErledigt(DBResult.GetInt32(DBResult.GetOrdinal("erledigt")))
                    ActTermin.setErinnern(DBResult.GetInt32(DBResult.GetOrdinal("erinnern")))
                    ActTermin.setErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("erinnernZeit")))
                    ActTermin.setWiederErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("wiederErinnernZeit")))

                    Try : ActTermin.Pat_NR_AIS = DBResult.GetString(DBResult.GetOrdinal("pat_nr_ais")) : Catch ex As Exception : End Try
                    Try : ActTermin.PatName_text = DBResult.GetString(DBResult.GetOrdinal("pat_name_text")) : Catch ex As Exception : End Try
                    Try : ActTermin.PrivatPatient = Convert.ToBoolean(DBResult.GetInt32(DBResult.GetOrdinal("PrivatPat"))) : Catch ex As Exception : End Try
                    Try : ActTermin.OutlookID = DBResult.GetString(DBResult.GetOrdinal("OutlookID")) : Catch ex As Exception : End Try
                    Try : ActTermin.LastChange = DBResult.GetDateTime(DBResult.GetOrdinal("LastChange")) : Catch ex As Exception : End Try
                    Try : ActTermin.txtPriRess = DBResult.GetString(DBResult.GetOrdinal("PriRessourcen")) : Catch ex As Exception : End Try
                    Try : ActTermin.txtRess = DBResult.GetString(DBResult.GetOrdinal("Ressourcen")) : Catch ex As Exception : End Try
                    Try : ActTermin.isWebTermin = DBResult.GetString(DBResult.GetOrdinal("isWebTermin")) : ActTermin.PatWebID = DBResult.GetString(DBResult.GetOrdinal("PatWebID")) : Catch ex As Exception : End Try
                    Try : ActTermin.WebID = DBResult.GetInt32(DBResult.GetOrdinal("WebID")) : Catch ex As Exception : End Try
                    Try : ActTermin.WebDeleted = DBResult.GetBoolean(DBResult.GetOrdinal("WebDeleted")) : Catch ex As Exception : End Try

                    ReturnColl.Add(ActTermin)
                Else
                    ActSerieTermin = New ClassSerienTermin

                    ActSerieTermin.setID(DBResult.GetInt32(DBResult.GetOrdinal("termin_id")))

                    ActSerieTermin.setDatumVon(DBResult.GetDateTime(DBResult.GetOrdinal("datumVon")))
                    ActSerieTermin.setDatumBis(DBResult.GetDateTime(DBResult.GetOrdinal("datumBis")))

                    ActSerieTermin.setText(DBResult.GetString(DBResult.GetOrdinal("inhalt")))
                    ActSerieTermin.setFarbe(DBResult.GetInt32(DBResult.GetOrdinal("farbe")))
                    ActSerieTermin.setErledigt(DBResult.GetInt32(DBResult.GetOrdinal("erledigt")))
                    ActSerieTermin.setErinnern(DBResult.GetInt32(DBResult.GetOrdinal("erinnern")))
                    ActSerieTermin.setErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("erinnernZeit")))
                    ActSerieTermin.setWiederErinnernZeit(DBResult.GetInt32(DBResult.GetOrdinal("wiederErinnernZeit")))

                    ActSerieTermin.setAnzahl(DBResult.GetInt32(DBResult.GetOrdinal("anzahl")))
                    ActSerieTermin.setEnde(DBResult.GetInt32(DBResult.GetOrdinal("ende")))
                    ActSerieTermin.setMuster(DBResult.GetInt32(DBResult.GetOrdinal("muster")))
                    ActSerieTermin.setNurAnArbeitstage(DBResult.GetInt32(DBResult.GetOrdinal("nurArbeitstage")))
                    ActSerieTermin.setSchrittweite(DBResult.GetInt32(DBResult.GetOrdinal("schrittweite")))
                    ActSerieTermin.setTagDesMonats(DBResult.GetInt32(DBResult.GetOrdinal("tagDesMonats")))
                    ActSerieTermin.setWochentage(DBResult.GetInt32(DBResult.GetOrdinal("wochentage")))
                    Try : ActSerieTermin.Pat_NR_AIS = DBResult.GetString(DBResult.GetOrdinal("pat_nr_ais")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.PatName_text = DBResult.GetString(DBResult.GetOrdinal("pat_name_text")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.PrivatPatient = Convert.ToBoolean(DBResult.GetInt32(DBResult.GetOrdinal("PrivatPat"))) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.OutlookID = DBResult.GetString(DBResult.GetOrdinal("OutlookID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.LastChange = DBResult.GetDateTime(DBResult.GetOrdinal("LastChange")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.txtPriRess = DBResult.GetString(DBResult.GetOrdinal("PriRessourcen")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.txtRess = DBResult.GetString(DBResult.GetOrdinal("Ressourcen")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.isWebTermin = DBResult.GetString(DBResult.GetOrdinal("isWebTermin")) : ActSerieTermin.PatWebID = DBResult.GetString(DBResult.GetOrdinal("PatWebID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.WebID = DBResult.GetInt32(DBResult.GetOrdinal("WebID")) : Catch ex As Exception : End Try
                    Try : ActSerieTermin.WebDeleted = DBResult.GetBoolean(DBResult.GetOrdinal("WebDeleted")) : Catch ex As Exception : End Try


                    ReturnColl.Add(ActSerieTermin)
                End If
            End While
            ' Closing here frees the connection for the per-appointment queries of the OldMethod
            ' branch.
            If Not DBResult Is Nothing Then
                If Not DBResult.IsClosed Then
                    DBResult.Close()
                End If
            End If

            ' With OldMethod, two queries run per collected appointment, so n appointments cost 2n
            ' extra round trips. Otherwise the lists are rebuilt from the text columns already
            ' read with each row, and no further query is made.
            If OldMethod Then
                ' Ablauf aller Termine durchgehen und Ressourcen anhängen
                For i = 0 To ReturnColl.Count - 1
                    ActTermin = ReturnColl.Item(i)
                    'Anlegen der Abfrage für die Ressourcen des aktuellen Termins
                    SelectCommand.Parameters.Clear()
                    ' Clearing first keeps only the current appointment's id on the command that
                    ' is reused for every appointment.
                    DBSetSQLParameterInt(SelectCommand, "@p_t_id", ActTermin.getID)
                    DBResult = SelectCommand.ExecuteReader(CommandBehavior.Default)  'Durchführen der Ressourcen Abfrage
                    While DBResult.Read  'aus den gelesenen Datensätzen Collection füllen
                        'hinzufügen einer zusätzlichen Ressource
                        ActTermin.addRessource(DBResult.GetInt32(0))
                    End While
                    ' Closed inside the loop because the next ExecuteReader on the shared
                    ' connection follows immediately. If a query throws, the open reader is closed
                    ' in Finally instead.
                    DBResult.Close()
                    ' Anlegen der Abfrage für die Primary Ressourcen des aktuellen Termins
                    SelectCommandPR.Parameters.Clear()
                    DBSetSQLParameterInt(SelectCommandPR, "@p_t_id", ActTermin.getID)
                    DBResult = SelectCommandPR.ExecuteReader(CommandBehavior.Default)  'Durchführen der Abfrage
                    While DBResult.Read  'aus den gelesenen Datensätzen Collection füllen
                        'hinzufügen einer zusätzlichen Primary Ressource
                        ActTermin.addPrimaryRessource(DBResult.GetInt32(0))
                    End While
                    DBResult.Close()
                Next i
            Else
                ' This outer Try means an exception outside the two inner Try blocks ends the loop
                ' silently. Later appointments are then left without their lists, and no message
                ' box is shown.
                Try
                    For i = 0 To ReturnColl.Count - 1
                        ActTermin = ReturnColl.Item(i)
                        ' An empty primary list falls back to the queried resource. Example: resID
                        ' 5 with an empty PriRessourcen gives "5", so addPrimaryRessource(5) is
                        ' called. VB string comparison treats Nothing as equal to "", so a Nothing
                        ' value takes the same fallback.
                        If ActTermin.txtPriRess = "" Then ActTermin.txtPriRess = resID
                        Try
                            ' The list is semicolon separated, e.g. "3;7" adds 3 and 7. Empty parts
                            ' are skipped; Val turns a non-numeric part into 0.
                            tmpArray = ActTermin.txtPriRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                            For j = 0 To tmpArray.Length - 1
                                ActTermin.addPrimaryRessource(Val(tmpArray(j)))
                            Next
                        Catch ex As Exception
                        End Try
                        Try
                            ' Ressourcen has no fallback: if it is Nothing, Split throws, the
                            ' Catch swallows it, and the appointment gets no resources from this
                            ' list. Example: "2;;9" splits into "2" and "9".
                            tmpArray = ActTermin.txtRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                            For j = 0 To tmpArray.Length - 1
                                ActTermin.addRessource(Val(tmpArray(j)))
                            Next
                        Catch ex As Exception
                        End Try
                    Next i
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            ' The appointments read up to the error are still returned; the message tells the user
            ' that they may be incomplete.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuRessourceUndDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' DBResult can still be open here when an exception interrupted a read loop. It is
            ' Nothing when the failure came before the first ExecuteReader.
            If Not DBResult Is Nothing Then
                If Not DBResult.IsClosed Then
                    DBResult.Close()
                End If
            End If
            ' Only the commands are disposed; the connection stays open for the caller or for
            ' later users of globaleConnection.
            If Not SelectCommand_new Is Nothing Then SelectCommand_new.Dispose()
            If Not SelectCommand Is Nothing Then SelectCommand.Dispose()
            If Not SelectCommandPR Is Nothing Then SelectCommandPR.Dispose()
        End Try
        ' Returned in every case, possibly partial after an error, and empty when nothing overlaps
        ' the interval.
        Return ReturnColl
    End Function

End Module
