' Loads appointment records from Tbl_Termine that overlap a date window, selected either by a
' linked resource or by a text search on their content. Each function first picks MySQL or OleDb
' command objects according to gibDatenbanktyp(), all bound to the shared globaleConnection. It
' then runs the main query and turns every row into a plain or series appointment object. A second
' pass queries the common and primary resource IDs for each loaded appointment and attaches them.
' Every reader is closed before the next command runs on that connection, and any error is shown
' to the user and rethrown.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Partial Module ModuleDatenbank

    ''' <summary>
    ''' Collects every appointment that overlaps the interval from datumStart to the end of the day
    ''' datumEnde and is linked to resID, either as a common resource through Tbl_TermineRessourcen
    ''' or as a primary resource through Tbl_TerminePrimaryRessourcen. Rows from both link tables
    ''' are appended to one collection. Each returned object carries its full lists of common and
    ''' primary resource IDs, not only resID.
    ''' </summary>
    Public Function DBGetTermineZuRessourceUndDatumsintervall(ByVal resID As Int32, ByVal datumStart As Date, ByVal datumEnde As Date) As ClassTerminCollection
        ' Stays Nothing until the first ExecuteReader, which the Finally block relies on when a
        ' failure happens before any query has run.
        Dim myReader As IDataReader
        Dim cmdGetPrimary, cmdGetCommon As IDbCommand
        Dim cmdGeneral As IDbCommand
        Dim myTerminCollection As New ClassTerminCollection
        Dim myTermin As ClassTermin
        Dim mySerienTermin As ClassSerienTermin
        ' Per-appointment lookups, run once for each loaded appointment after the main queries
        ' have finished.
        Dim commandGetCommons As String = "SELECT ressource_id "
        commandGetCommons &= " FROM Tbl_TermineRessourcen WHERE "
        commandGetCommons &= " termin_id = @p_t_id "
        Dim commandGetPrimary As String = "SELECT ressource_id"
        commandGetPrimary &= " FROM Tbl_TerminePrimaryRessourcen WHERE "
        commandGetPrimary &= " termin_id = @p_t_id"
        ' The condition not (datumBis < start OR datumVon > end) keeps every appointment whose
        ' span touches the window at all. That includes appointments that begin before the window
        ' and ones that end after it, not only those lying fully inside it.
        Dim commandGetCommonTermine As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        commandGetCommonTermine &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        commandGetCommonTermine &= " FROM Tbl_Termine t, Tbl_TermineRessourcen tr WHERE "
        commandGetCommonTermine &= " t.termin_id = tr.termin_id AND "
        commandGetCommonTermine &= " tr.ressource_id = @p_r_id AND "
        commandGetCommonTermine &= " ( not ("
        commandGetCommonTermine &= " t.datumBis < @p_i_start "
        commandGetCommonTermine &= " OR "
        commandGetCommonTermine &= " t.datumVon > @p_i_ende"
        commandGetCommonTermine &= " ) ) "
        ' Same column list and overlap test as the common query, joined through the
        ' primary-resource link table instead. This lets the reader loop below read both result
        ' sets with identical column names.
        Dim commandGetPrimaryTermine As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        commandGetPrimaryTermine &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        commandGetPrimaryTermine &= " FROM Tbl_Termine t, Tbl_TerminePrimaryRessourcen tpr WHERE "
        commandGetPrimaryTermine &= " t.termin_id = tpr.termin_id AND "
        commandGetPrimaryTermine &= " tpr.ressource_id = @p_r_id AND "
        commandGetPrimaryTermine &= " ( not ("
        commandGetPrimaryTermine &= " t.datumBis < @p_i_start "
        commandGetPrimaryTermine &= " OR "
        commandGetPrimaryTermine &= " t.datumVon > @p_i_ende"
        commandGetPrimaryTermine &= " ) ) "
        Try
            ' If gibDatenbanktyp() returns neither constant, the commands stay Nothing and the
            ' first Parameters access throws. That exception is then handled by the Catch below.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmdGeneral = New MySqlCommand(commandGetCommonTermine)
                    cmdGeneral.Connection = globaleConnection
                    ' Parameters are added in the same order as their placeholders appear in the
                    ' SQL. OleDb binds them by position, and the values are later assigned by
                    ' index 0, 1 and 2.
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_r_id", MySqlDbType.Int32))
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_i_start", MySqlDbType.Date))
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_i_ende", MySqlDbType.Date))
                    cmdGetCommon = New MySqlCommand(commandGetCommons)
                    cmdGetCommon.Connection = globaleConnection
                    cmdGetCommon.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
                    cmdGetPrimary = New MySqlCommand(commandGetPrimary)
                    cmdGetPrimary.Connection = globaleConnection
                    cmdGetPrimary.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
                Case DBTYP_OLEDB
                    cmdGeneral = New OleDbCommand(commandGetCommonTermine)
                    cmdGeneral.Connection = globaleConnection
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_i_start", OleDbType.DBDate))
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_i_ende", OleDbType.DBDate))
                    cmdGetCommon = New OleDbCommand(commandGetCommons)
                    cmdGetCommon.Connection = globaleConnection
                    cmdGetCommon.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    cmdGetPrimary = New OleDbCommand(commandGetPrimary)
                    cmdGetPrimary.Connection = globaleConnection
                    cmdGetPrimary.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
            End Select


            ' Values are assigned by index, so they depend on the Add order above rather than on
            ' the parameter names.
            cmdGeneral.Parameters(0).value = resID
            cmdGeneral.Parameters(1).value = datumStart
            ' The upper bound is moved to the start of the following day so that appointments
            ' later on the last day still count. For end day D, an appointment starting at 15:00
            ' on D is not later than D+1 00:00 and is kept. One starting at 10:00 on D+1 is later
            ' and is dropped.
            cmdGeneral.Parameters(2).value = DateAdd(DateInterval.Day, 1, datumEnde)

            ' A NULL in any column read below makes the typed Get call throw, which aborts the
            ' whole load through the Catch.
            myReader = cmdGeneral.ExecuteReader(CommandBehavior.Default)

            While myReader.Read()
                ' A serie value of 0 marks a single appointment. Any other value builds a series
                ' object, and only that branch reads the recurrence columns anzahl through
                ' wochentage.
                If myReader.GetInt32(myReader.GetOrdinal("serie")) = 0 Then
                    myTermin = New ClassTermin
                    myTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    myTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    myTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    myTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    myTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    myTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    myTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    myTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    myTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    myTerminCollection.Add(myTermin)
                Else
                    ' The recurrence values are stored as raw integers exactly as they come from
                    ' the table, with no interpretation here.
                    mySerienTermin = New ClassSerienTermin
                    mySerienTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    mySerienTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    mySerienTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    mySerienTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    mySerienTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    mySerienTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    mySerienTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    mySerienTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    mySerienTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    mySerienTermin.setAnzahl(myReader.GetInt32(myReader.GetOrdinal("anzahl")))
                    mySerienTermin.setEnde(myReader.GetInt32(myReader.GetOrdinal("ende")))
                    mySerienTermin.setMuster(myReader.GetInt32(myReader.GetOrdinal("muster")))
                    mySerienTermin.setNurAnArbeitstage(myReader.GetInt32(myReader.GetOrdinal("nurArbeitstage")))
                    mySerienTermin.setSchrittweite(myReader.GetInt32(myReader.GetOrdinal("schrittweite")))
                    mySerienTermin.setTagDesMonats(myReader.GetInt32(myReader.GetOrdinal("tagDesMonats")))
                    mySerienTermin.setWochentage(myReader.GetInt32(myReader.GetOrdinal("wochentage")))
                    myTerminCollection.Add(mySerienTermin)
                End If
            End While

            ' The reader must be closed before the next ExecuteReader, because all commands share
            ' globaleConnection.
            If Not (myReader Is Nothing) Then
                If Not (myReader.IsClosed) Then
                    myReader.Close()
                End If
            End If

            ' The same command object is reused, so the three parameter values set earlier still
            ' apply. This works only because the primary query uses the same placeholders in the
            ' same order. Its rows are appended without checking for IDs already loaded from the
            ' common query.
            cmdGeneral.CommandText = commandGetPrimaryTermine
            myReader = cmdGeneral.ExecuteReader(CommandBehavior.Default)
            While myReader.Read()
                If myReader.GetInt32(myReader.GetOrdinal("serie")) = 0 Then
                    myTermin = New ClassTermin
                    myTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    myTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    myTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    myTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    myTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    myTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    myTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    myTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    myTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    myTerminCollection.Add(myTermin)
                Else
                    mySerienTermin = New ClassSerienTermin
                    mySerienTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    mySerienTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    mySerienTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    mySerienTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    mySerienTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    mySerienTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    mySerienTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    mySerienTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    mySerienTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    mySerienTermin.setAnzahl(myReader.GetInt32(myReader.GetOrdinal("anzahl")))
                    mySerienTermin.setEnde(myReader.GetInt32(myReader.GetOrdinal("ende")))
                    mySerienTermin.setMuster(myReader.GetInt32(myReader.GetOrdinal("muster")))
                    mySerienTermin.setNurAnArbeitstage(myReader.GetInt32(myReader.GetOrdinal("nurArbeitstage")))
                    mySerienTermin.setSchrittweite(myReader.GetInt32(myReader.GetOrdinal("schrittweite")))
                    mySerienTermin.setTagDesMonats(myReader.GetInt32(myReader.GetOrdinal("tagDesMonats")))
                    mySerienTermin.setWochentage(myReader.GetInt32(myReader.GetOrdinal("wochentage")))
                    myTerminCollection.Add(mySerienTermin)
                End If
            End While

            If Not (myReader Is Nothing) Then
                If Not (myReader.IsClosed) Then
                    myReader.Close()
                End If
            End If

            ' This runs only after both main readers are closed, since every lookup opens a new
            ' reader on the same connection. Series entries are handled through the ClassTermin
            ' variable as well, so both kinds receive their resource lists.
            For counter As Integer = 0 To myTerminCollection.Count - 1
                myTermin = myTerminCollection(counter)

                ' Each pass reuses the single parameter of the lookup command, replacing the
                ' previous appointment's ID.
                cmdGetCommon.Parameters(0).value = myTermin.getID()
                myReader = cmdGetCommon.ExecuteReader(CommandBehavior.Default)
                While myReader.Read()

                    ' Column 0 is ressource_id, the only column the lookup selects. Each matching
                    ' row appends one ID.
                    myTermin.addRessource(myReader.GetInt32(0))

                End While

                ' Closing here, inside the loop, keeps only one reader open at a time while the
                ' next lookup runs.
                If Not (myReader Is Nothing) Then
                    If Not (myReader.IsClosed) Then
                        myReader.Close()
                    End If
                End If

                ' Primary resources are read in a separate query and kept in their own list on the
                ' appointment, apart from the common resources.
                cmdGetPrimary.Parameters(0).value = myTermin.getID()
                myReader = cmdGetPrimary.ExecuteReader(CommandBehavior.Default)
                While myReader.Read()

                    myTermin.addPrimaryRessource(myReader.GetInt32(0))

                End While

                If Not (myReader Is Nothing) Then
                    If Not (myReader.IsClosed) Then
                        myReader.Close()
                    End If
                End If
            Next
        Catch ex As Exception
            ' The user sees a warning, and the error is then passed on to the caller, so no
            ' incomplete collection is returned.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuRessourceUndDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw
        Finally
            ' This runs on success as well as on failure. A reader left open by an exception in
            ' the middle of a loop is closed here, and the Nothing check covers failures that
            ' occur before any reader exists.
            If Not (myReader Is Nothing) Then
                If Not (myReader.IsClosed) Then
                    myReader.Close()
                End If
            End If
        End Try
        ' This is reached only when no exception occurred, because the Catch always rethrows.
        Return myTerminCollection
    End Function

    ''' <summary>
    ''' Searches appointments by content instead of by resource. It returns those whose inhalt
    ''' contains suche1 and that overlap the date window, whatever resources they are linked to. The
    ''' result is a plain ArrayList holding plain and series appointment objects, each with its
    ''' common and primary resource IDs attached.
    ''' </summary>
    Public Function DBGetTermineZuInhaltUndDatumsintervall(ByVal suche1 As String, ByVal datumStart As Date, ByVal datumEnde As Date) As ArrayList
        Dim myReader As IDataReader
        Dim cmdGetCommon, cmdGetPrimary As IDbCommand
        Dim cmdGeneral As IDbCommand
        Dim res As New ArrayList
        Dim myTermin As ClassTermin
        Dim mySerienTermin As ClassSerienTermin
        Dim commandGetCommons As String = "SELECT ressource_id "
        commandGetCommons &= " FROM Tbl_TermineRessourcen WHERE "
        commandGetCommons &= " termin_id = @p_t_id "
        Dim commandGetPrimary As String = "SELECT ressource_id"
        commandGetPrimary &= " FROM Tbl_TerminePrimaryRessourcen WHERE "
        commandGetPrimary &= " termin_id = @p_t_id"
        ' Only Tbl_Termine is queried here, with no join to a link table, so each matching
        ' appointment appears once.
        Dim commandGetTermine As String = "SELECT termin_id, datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, "
        commandGetTermine &= " serie, anzahl, ende, muster, nurArbeitstage, schrittweite, tagDesMonats, wochentage "
        commandGetTermine &= " FROM Tbl_Termine WHERE "
        ' The LIKE pattern comes from the parameter, so the wildcards added below control the
        ' match and the search text is never spliced into the SQL string.
        commandGetTermine &= "  inhalt like @p_suche AND "
        commandGetTermine &= " ( not ("
        commandGetTermine &= " datumbis < @p_i_start "
        commandGetTermine &= " OR "
        commandGetTermine &= " datumvon > @p_i_ende "
        commandGetTermine &= " ) ) "
        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmdGeneral = New MySqlCommand(commandGetTermine)
                    cmdGeneral.Connection = globaleConnection
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_suche", MySqlDbType.String))
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_i_start", MySqlDbType.Date))
                    cmdGeneral.Parameters.Add(New MySqlParameter("@p_i_ende", MySqlDbType.Date))
                    cmdGetCommon = New MySqlCommand(commandGetCommons)
                    cmdGetCommon.Connection = globaleConnection
                    cmdGetCommon.Parameters.Add(New MySqlParameter("p_t_id", MySqlDbType.Int32))
                    cmdGetPrimary = New MySqlCommand(commandGetPrimary)
                    cmdGetPrimary.Connection = globaleConnection
                    cmdGetPrimary.Parameters.Add(New MySqlParameter("p_t_id", MySqlDbType.Int32))
                    ' Wrapping the text in % turns the LIKE into a substring match. For example,
                    ' "Arzt" becomes "%Arzt%" and matches any content containing it. An empty
                    ' search gives "%%", which matches every non-NULL inhalt.
                    suche1 = "%" & suche1 & "%"
                Case DBTYP_OLEDB
                    cmdGeneral = New OleDbCommand(commandGetTermine)
                    cmdGeneral.Connection = globaleConnection
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_suche", OleDbType.LongVarChar))
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_i_start", OleDbType.DBDate))
                    cmdGeneral.Parameters.Add(New OleDbParameter("@p_i_ende", OleDbType.DBDate))
                    cmdGetCommon = New OleDbCommand(commandGetCommons)
                    cmdGetCommon.Connection = globaleConnection
                    cmdGetCommon.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    cmdGetPrimary = New OleDbCommand(commandGetPrimary)
                    cmdGetPrimary.Connection = globaleConnection
                    cmdGetPrimary.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    suche1 = "%" & suche1 & "%"
            End Select


            ' Index 0 is the search pattern, and indexes 1 and 2 are the window bounds, following
            ' the Add order above.
            cmdGeneral.Parameters(0).value = suche1
            cmdGeneral.Parameters(1).value = datumStart
            ' As in the resource query, the end bound is moved to the start of the following day
            ' so that the whole last day is included.
            cmdGeneral.Parameters(2).value = DateAdd(DateInterval.Day, 1, datumEnde)
            myReader = cmdGeneral.ExecuteReader(CommandBehavior.Default)
            While myReader.Read()
                ' A serie value of 0 selects a single appointment. Anything else builds a series
                ' object with the recurrence columns filled in.
                If myReader.GetInt32(myReader.GetOrdinal("serie")) = 0 Then
                    myTermin = New ClassTermin
                    myTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    myTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    myTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    myTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    myTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    myTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    myTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    myTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    myTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    res.Add(myTermin)
                Else
                    mySerienTermin = New ClassSerienTermin
                    mySerienTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    mySerienTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    mySerienTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    mySerienTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    mySerienTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    mySerienTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    mySerienTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    mySerienTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    mySerienTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    mySerienTermin.setAnzahl(myReader.GetInt32(myReader.GetOrdinal("anzahl")))
                    mySerienTermin.setEnde(myReader.GetInt32(myReader.GetOrdinal("ende")))
                    mySerienTermin.setMuster(myReader.GetInt32(myReader.GetOrdinal("muster")))
                    mySerienTermin.setNurAnArbeitstage(myReader.GetInt32(myReader.GetOrdinal("nurArbeitstage")))
                    mySerienTermin.setSchrittweite(myReader.GetInt32(myReader.GetOrdinal("schrittweite")))
                    mySerienTermin.setTagDesMonats(myReader.GetInt32(myReader.GetOrdinal("tagDesMonats")))
                    mySerienTermin.setWochentage(myReader.GetInt32(myReader.GetOrdinal("wochentage")))
                    res.Add(mySerienTermin)
                End If
            End While

            If Not (myReader Is Nothing) Then
                If Not (myReader.IsClosed) Then
                    myReader.Close()
                End If
            End If

            ' The cast to ClassTermin is applied to every entry, series objects included, so the
            ' resource lookups run for both kinds.
            For counter As Integer = 0 To res.Count - 1
                myTermin = CType(res(counter), ClassTermin)

                ' The lookup parameter is overwritten on each pass, so a single command serves all
                ' the appointments in turn.
                cmdGetCommon.Parameters(0).value = myTermin.getID()
                myReader = cmdGetCommon.ExecuteReader(CommandBehavior.Default)
                While myReader.Read()

                    myTermin.addRessource(myReader.GetInt32(0))

                End While

                ' The lookup reader is closed before the primary-resource query is executed on the
                ' shared connection.
                If Not (myReader Is Nothing) Then
                    If Not (myReader.IsClosed) Then
                        myReader.Close()
                    End If
                End If

                cmdGetPrimary.Parameters(0).value = myTermin.getID()
                myReader = cmdGetPrimary.ExecuteReader(CommandBehavior.Default)
                While myReader.Read()

                    myTermin.addPrimaryRessource(myReader.GetInt32(0))

                End While

                If Not (myReader Is Nothing) Then
                    If Not (myReader.IsClosed) Then
                        myReader.Close()
                    End If
                End If
            Next
        Catch ex As Exception
            ' The user sees a warning, and the error is then passed on to the caller, so no
            ' incomplete list is returned.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuInhaltUndDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw
        Finally
            ' This closes whichever reader was open at the moment of failure. On success, every
            ' reader is already closed, and the IsClosed check skips it.
            If Not (myReader Is Nothing) Then
                If Not (myReader.IsClosed) Then
                    myReader.Close()
                End If
            End If
        End Try
        ' On success the list holds one entry per matching row of Tbl_Termine, in the order the
        ' database returned them.
        Return res
    End Function

End Module
