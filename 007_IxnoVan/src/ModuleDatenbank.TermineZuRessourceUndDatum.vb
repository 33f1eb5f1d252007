' Loads the appointments of one resource that overlap a given day, using the module's
' DBSetSQLCommand and DBSetSQLParameter helpers on either a supplied connection or
' globaleConnection. A first query reads appointments through the resource link table and a second
' reads them through the primary-resource link table; both add to one collection. Each row becomes
' a ClassTermin when serie is 0 and a ClassSerienTermin otherwise. The resource ids of each entry
' are then filled in one of two ways, chosen by OldMethod. With OldMethod, one link query per
' entry reads them from the link tables. Without it, they are parsed from the semicolon-separated
' text columns read with the row.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports <xmlns:ns="http://www.avaibleforms.com/calllist.xsd">
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports SolvaNex.WertC

Partial Module ModuleDatenbank



    ''' <summary>
    ''' Returns every appointment linked to resID whose span overlaps the day starting at datum. It
    ''' reads twice: through the resource links, then through the primary-resource links. MyConn
    ''' overrides the global connection. After an error a message is shown, and whatever was loaded
    ''' up to that point is returned, possibly an empty collection.
    ''' </summary>
    Public Function DBGetTermineZuRessourceUndDatumNeu(ByVal resID As Integer, ByVal datum As Date, Optional ByVal MyConn As IDbConnection = Nothing, Optional OldMethod As Boolean = False) As ClassTerminCollection

        ' Created before the Try, so the Return at the end always has a collection, even when
        ' building or running the first command fails.
        Dim termine As New ClassTerminCollection
        Dim cmdPriRessLieferZuTermin As IDbCommand
        Dim cmdRessLieferZuTermin As IDbCommand
        Dim cmdTermine As IDbCommand
        Dim reader As IDataReader

        ' command1 and command1Pr run only on the OldMethod path, once per loaded entry, with
        ' @p_t_id bound to that entry's id.
        Dim command1 As String = "SELECT ressource_id, termin_id "
        command1 &= " FROM Tbl_TermineRessourcen WHERE "
        command1 &= " termin_id = @p_t_id "

        Dim command1Pr As String = "SELECT ressource_id, termin_id "
        command1Pr &= " FROM Tbl_TerminePrimaryRessourcen WHERE "
        command1Pr &= " termin_id = @p_t_id"

        ' With datum at midnight of day D, @p_d_von is D+1 and @p_d_bis is D, so a row matches
        ' when it starts before D+1 and ends at or after D. A span from D-1 22:00 to D 01:00
        ' matches, and so does one ending exactly at D 00:00. One starting at D+1 00:00 does not.
        Dim command2 As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        command2 &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat, t.OutlookID, t.LastChange, t.PriRessourcen, t.Ressourcen "

        command2 &= " FROM Tbl_Termine t, Tbl_TermineRessourcen tr WHERE "
        command2 &= " tr.termin_id = t.termin_id  AND tr.ressource_id = @p_r_id AND "
        command2 &= " t.datumvon < @p_d_von AND " ' <
        command2 &= " t.datumBis >= @p_d_bis " ' >=

        ' Only on the text-parsing path are rows left out whose PriRessourcen or Ressourcen is an
        ' empty string. With OldMethod they are kept, because their resources come from the link
        ' tables instead.
        If OldMethod = False Then
            command2 &= " AND NOT (PriRessourcen='' OR Ressourcen='')" 'Ressourcenliste füllen 29.02.2012 Error: Linie 3880 Sub
        End If

        ' Same columns and day window as command2, but joined through the primary-resource links.
        ' It later replaces command2 as the text of cmdTermine.
        Dim command2Pr As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        command2Pr &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.pat_nr_ais, t.pat_name_text, t.PrivatPat, t.OutlookID, t.LastChange, t.PriRessourcen, t.Ressourcen "
        command2Pr &= " FROM Tbl_Termine t, Tbl_TerminePrimaryRessourcen tpr WHERE "
        command2Pr &= " tpr.termin_id = t.termin_id  AND tpr.ressource_id = @p_r_id AND "
        command2Pr &= " t.datumvon < @p_d_von  AND " ' <
        command2Pr &= " t.datumBis >= @p_d_bis " ' >=

        If OldMethod = False Then
            command2Pr &= " AND NOT (PriRessourcen='' OR Ressourcen='')" 'Ressourcenliste füllen 29.02.2012  Error: Linie 3880 Sub
        End If


        Dim terminDaten As ClassTermin
        Dim SerientermineDaten As ClassSerienTermin

        Try
            ' All three commands share one connection, which is why each reader is closed before
            ' the next command is executed.
            If MyConn Is Nothing Then
                cmdTermine = DBSetSQLCommand(command2, globaleConnection)
                cmdRessLieferZuTermin = DBSetSQLCommand(command1, globaleConnection)
                cmdPriRessLieferZuTermin = DBSetSQLCommand(command1Pr, globaleConnection)
            Else
                cmdTermine = DBSetSQLCommand(command2, MyConn)
                cmdRessLieferZuTermin = DBSetSQLCommand(command1, MyConn)
                cmdPriRessLieferZuTermin = DBSetSQLCommand(command1Pr, MyConn)
            End If

            ' These parameters are bound once and stay attached when the command text is switched
            ' to command2Pr, so both passes query the same resource and day.
            DBSetSQLParameterInt(cmdTermine, "@p_r_id", resID)
            DBSetSQLParameterDat(cmdTermine, "@p_d_von", DateAdd(DateInterval.Day, 1, datum))
            DBSetSQLParameterDat(cmdTermine, "@p_d_bis", datum)

            Dim t As String = cmdTermine.CommandText
            ' Daten laden für alle Termine in dieser Liste 

            reader = cmdTermine.ExecuteReader(CommandBehavior.Default)
            ' The Try around each row means a failing row shows a message and the loop goes on
            ' with the next one.
            While reader.Read()
                Try
                    ' serie = 0 builds a single appointment, and any other value builds a series
                    ' entry that also carries the recurrence columns. If serie itself cannot be
                    ' read as an integer, the row-level catch handles it.
                    If reader.GetInt32(reader.GetOrdinal("serie")) = 0 Then
                        terminDaten = New ClassTermin
                        Try
                            terminDaten.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                            terminDaten.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                            terminDaten.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                            terminDaten.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                            ' Each optional column has its own Try, so a NULL or mistyped value
                            ' only replaces that one field with a default (-1 for the colour, 0
                            ' for the flags and times) instead of losing the row.
                            Try
                                terminDaten.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                            Catch ex As Exception
                                terminDaten.setFarbe(-1)
                            End Try
                            Try
                                terminDaten.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                            Catch ex As Exception
                                terminDaten.setErledigt(0)
                            End Try
                            Try
                                terminDaten.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                            Catch ex As Exception
                                terminDaten.setErinnern(0)
                            End Try
                            Try
                                terminDaten.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                            Catch ex As Exception
                                terminDaten.setErinnernZeit(0)
                            End Try
                            Try
                                terminDaten.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                            Catch ex As Exception
                                terminDaten.setWiederErinnernZeit(0)
                            End Try
                            Try
                                ' Reading a NULL through GetString or GetInt32 throws, and that is
                                ' what triggers these fallbacks: -1 for the number, an empty name
                                ' and False for the private flag.
                                terminDaten.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                            Catch ex As Exception
                                terminDaten.Pat_NR_AIS = -1
                            End Try
                            Try
                                terminDaten.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                            Catch ex As Exception
                                terminDaten.PatName_text = ""
                            End Try
                            Try
                                ' Convert.ToBoolean yields True for any non-zero integer, so a
                                ' stored 2 counts the same as 1.
                                terminDaten.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                            Catch ex As Exception
                                terminDaten.PrivatPatient = False
                            End Try
                            ' OutlookID and LastChange have no fallback; on failure they keep
                            ' whatever value the new object starts with.
                            Try
                                terminDaten.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                            Catch ex As Exception
                            End Try
                            Try
                                terminDaten.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                            Catch ex As Exception
                            End Try
                            ' Both lists share one Try, so if PriRessourcen fails, Ressourcen is
                            ' not read either and both stay unset for the parsing step below.
                            Try
                                terminDaten.txtPriRess = reader.GetString(reader.GetOrdinal("PriRessourcen"))
                                terminDaten.txtRess = reader.GetString(reader.GetOrdinal("Ressourcen"))
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception
                            ' The entry is still added below after this message, holding only the
                            ' fields set before the failure.
                            MessageBox.Show("Fehler SqlTermine")
                        End Try
                        termine.Add(terminDaten)
                    Else
                        ' For series rows the required and recurrence columns share one silent
                        ' Try. The first failing column skips all later ones, and the partly
                        ' filled entry is still added.
                        SerientermineDaten = New ClassSerienTermin
                        Try
                            SerientermineDaten.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                            SerientermineDaten.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                            SerientermineDaten.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                            SerientermineDaten.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                            SerientermineDaten.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                            SerientermineDaten.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                            SerientermineDaten.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                            SerientermineDaten.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                            SerientermineDaten.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                            SerientermineDaten.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                            SerientermineDaten.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                            SerientermineDaten.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                            ' The integer column is turned into a Boolean here, with any non-zero
                            ' value giving True.
                            SerientermineDaten.setNurAnArbeitstage(reader.GetInt32(reader.GetOrdinal("nurArbeitstage")) <> 0)
                            SerientermineDaten.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                            SerientermineDaten.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                            SerientermineDaten.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))
                            Try
                                SerientermineDaten.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                            Catch ex As Exception
                                SerientermineDaten.Pat_NR_AIS = -1
                            End Try
                            Try
                                SerientermineDaten.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                            Catch ex As Exception
                                SerientermineDaten.PatName_text = ""
                            End Try
                            Try
                                SerientermineDaten.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                            Catch ex As Exception
                                SerientermineDaten.PrivatPatient = False
                            End Try
                            Try
                                SerientermineDaten.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                            Catch ex As Exception
                            End Try
                            Try
                                SerientermineDaten.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                            Catch ex As Exception
                            End Try
                            ' Unlike the single-appointment branch, these two reads sit directly
                            ' in the enclosing Try, so a failure here ends that Try without a
                            ' message after all other fields are set.
                            SerientermineDaten.txtPriRess = reader.GetString(reader.GetOrdinal("PriRessourcen"))
                            SerientermineDaten.txtRess = reader.GetString(reader.GetOrdinal("Ressourcen"))
                        Catch ex As Exception
                        End Try
                        termine.Add(SerientermineDaten)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Fehler: SqlTermine")
                End Try
            End While

            ' Closed before the command text is replaced and the command executed again on the
            ' same connection.
            reader.Close()

            ' #### überschreiben mit primary Termineliste
            cmdTermine.CommandText = command2Pr


            ' This pass adds its rows to the same collection without looking at the entries of the
            ' first pass.
            reader = cmdTermine.ExecuteReader(CommandBehavior.Default)
            While reader.Read()
                If (reader.GetInt32(reader.GetOrdinal("serie")) = 0) Then
                    terminDaten = New ClassTermin
                    ' setID stands outside any Try here. An unreadable termin_id therefore leaves
                    ' the loop through the outer catch, and the method returns what was loaded
                    ' until then.
                    terminDaten.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    ' A failure among these four fields is silent and skips the rest of this block
                    ' only; the fields in the next block are still attempted.
                    Try
                        terminDaten.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                        terminDaten.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                        terminDaten.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                        terminDaten.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))

                    Catch ex As Exception
                    End Try
                    ' A failure in one of these four integer flags skips all later fields of this
                    ' row, the optional columns included, because they are nested in the same Try.
                    Try
                        terminDaten.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                        terminDaten.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                        terminDaten.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                        terminDaten.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                        Try
                            terminDaten.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                        Catch ex As Exception
                            terminDaten.Pat_NR_AIS = -1
                        End Try
                        Try
                            terminDaten.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                        Catch ex As Exception
                            terminDaten.PatName_text = ""
                        End Try
                        Try
                            terminDaten.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                        Catch ex As Exception
                            terminDaten.PrivatPatient = False
                        End Try
                        Try
                            terminDaten.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                        Catch ex As Exception
                        End Try
                        Try
                            terminDaten.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                        Catch ex As Exception
                        End Try
                        Try
                            terminDaten.txtPriRess = reader.GetString(reader.GetOrdinal("PriRessourcen"))
                            terminDaten.txtRess = reader.GetString(reader.GetOrdinal("Ressourcen"))
                        Catch ex As Exception
                        End Try

                    Catch ex As Exception

                    End Try
                    termine.Add(terminDaten)
                Else
                    ' Built the same way as the series branch of the first pass: one silent Try,
                    ' and the entry is added even when it is only partly filled.
                    SerientermineDaten = New ClassSerienTermin
                    Try
                        SerientermineDaten.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                        SerientermineDaten.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                        SerientermineDaten.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                        SerientermineDaten.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                        SerientermineDaten.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                        SerientermineDaten.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                        SerientermineDaten.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                        SerientermineDaten.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                        SerientermineDaten.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                        SerientermineDaten.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                        SerientermineDaten.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                        SerientermineDaten.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                        SerientermineDaten.setNurAnArbeitstage(reader.GetInt32(reader.GetOrdinal("nurArbeitstage")) <> 0)
                        SerientermineDaten.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                        SerientermineDaten.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                        SerientermineDaten.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))
                        Try
                            SerientermineDaten.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                        Catch ex As Exception
                            SerientermineDaten.Pat_NR_AIS = -1
                        End Try
                        Try
                            SerientermineDaten.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                        Catch ex As Exception
                            SerientermineDaten.PatName_text = ""
                        End Try
                        Try
                            SerientermineDaten.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                        Catch ex As Exception
                            SerientermineDaten.PrivatPatient = False
                        End Try
                        Try
                            SerientermineDaten.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                        Catch ex As Exception
                        End Try
                        Try
                            SerientermineDaten.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                        Catch ex As Exception
                        End Try
                        SerientermineDaten.txtPriRess = reader.GetString(reader.GetOrdinal("PriRessourcen"))
                        SerientermineDaten.txtRess = reader.GetString(reader.GetOrdinal("Ressourcen"))

                    Catch ex As Exception
                    End Try
                    termine.Add(SerientermineDaten)
                End If
            End While

            ' After this close no reader is open, so the per-entry link queries below can run on
            ' the same connection.
            reader.Close()

            '#### Termine aus Tbl_Termine über alterfunktion lesen
            If OldMethod Then
                ' Runs over every entry from both passes, including entries whose fields were only
                ' partly read.
                For i As Integer = 0 To termine.Count - 1
                    terminDaten = termine(i)

                    'Ressourcen eines Termins ermitteln:
                    cmdRessLieferZuTermin.Parameters.Clear()
                    ' The parameter list is cleared first, so the command carries only the id of
                    ' the current entry.
                    DBSetSQLParameterInt(cmdRessLieferZuTermin, "@p_t_id", terminDaten.getID())

                    ' Column 0 is ressource_id as selected in command1, and each link row adds one
                    ' resource to the entry.
                    reader = cmdRessLieferZuTermin.ExecuteReader(CommandBehavior.Default)
                    While reader.Read()
                        terminDaten.addRessource(reader.GetInt32(0))
                    End While
                    ' Closed before the primary-link command runs, since both commands use the
                    ' same connection.
                    reader.Close()

                    cmdPriRessLieferZuTermin.Parameters.Clear()
                    DBSetSQLParameterInt(cmdPriRessLieferZuTermin, "@p_t_id", terminDaten.getID())

                    ' Same pattern for the primary links: each row read from
                    ' Tbl_TerminePrimaryRessourcen adds one primary resource.
                    reader = cmdPriRessLieferZuTermin.ExecuteReader(CommandBehavior.Default)
                    While reader.Read()
                        terminDaten.addPrimaryRessource(reader.GetInt32(0))
                    End While
                    reader.Close()

                Next
            Else

                ' The loop and each entry have their own Try blocks, so one bad entry does not
                ' stop the others. An entry whose parsing fails keeps the ids added before the
                ' failure.
                Try
                    For i As Integer = 0 To termine.Count - 1
                        terminDaten = termine(i)
                        Try

                            ' A row whose PriRessourcen could not be read keeps Nothing, which
                            ' also equals "" in this comparison. Such entries therefore take the
                            ' queried resource as their only primary resource.
                            If terminDaten.txtPriRess = "" Then
                                terminDaten.txtPriRess = resID
                            End If

                            ' Empty pieces are skipped and Val turns each other piece into a number.
                            ' So "3;5;" adds 3 and 5, and "12x" adds 12.
                            Dim einzelneRess() As String = terminDaten.txtPriRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                            For ressCount As Integer = 0 To einzelneRess.Length - 1
                                terminDaten.addPrimaryRessource(Val(einzelneRess(ressCount)))
                            Next
                        Catch ex As Exception

                        End Try


                        Try

                            ' txtRess has no default. If it was never read it is Nothing, Split
                            ' throws, and the catch leaves that entry without secondary resources.
                            Dim einzelneRess() As String = terminDaten.txtRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                            For ressCount As Integer = 0 To einzelneRess.Length - 1
                                terminDaten.addRessource(Val(einzelneRess(ressCount)))
                            Next
                        Catch ex As Exception

                        End Try

                    Next
                Catch ex As Exception

                End Try


            End If

        Catch ex As Exception
            ' Errors not handled closer in end up here. After the message, the function still
            ' returns the entries collected so far.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuRessourceUndDatumNeu", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' A reader can still be open when an exception left a read loop early. Closing it here
            ' frees the connection for later commands on it.
            If Not reader Is Nothing Then
                If Not reader.IsClosed() Then
                    reader.Close()
                End If
            End If
        End Try
        ' The collection may hold entries from both passes and partly filled objects, and it is
        ' empty when nothing matched or the first query failed.
        Return termine
    End Function


End Module
