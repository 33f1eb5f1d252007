' Reads appointments from Tbl_Termine that overlap a date window, optionally filtered by text, and
' builds a plain ClassTermin or a ClassSerienTermin per row. A second pass then attaches secondary
' and primary resource IDs to each one through per-appointment lookups. Deleting removes an
' appointment and its resource links in one transaction; when sync is on, its OutlookID is
' recorded in Tbl_SyncDelApp, which other functions here read, trim by ID or empty. Saving goes
' through DBSetTermin, which can stamp the text and then inserts or updates. Every command shares
' globaleConnection, so each reader is closed before the next command runs.
Imports System.Data.OleDb

Partial Module ModuleDatenbank

    ''' <summary>
    ''' Database type tags compared with the result of gibDatenbanktyp() to choose provider-specific
    ''' command and parameter classes in DBGetTermineZuDatumsintervall.
    ''' </summary>
    Public Const DBTYP_MYSQL As String = "MYSQL"
    Public Const DBTYP_OLEDB As String = "OLEDB"

    'Datenbankabfragen zu Terminen'''''
    Public Function DBGetTermineZuInhaltUndDatumsintervall(ByVal suche1 As String, ByVal datumStart As Date, ByVal datumEnde As Date, Optional ByVal MitInhalt As Boolean = True) As ArrayList
        ' Returns plain and series appointments overlapping datumStart to datumEnde, optionally
        ' only those whose inhalt contains suche1. Rows are read in one pass, then resources are
        ' loaded in a second pass with two queries per appointment. On any error the message is
        ' shown and the list built so far is returned, so callers can get a partial or empty list
        ' but no exception.
        Dim ergebnis As New ArrayList
        Dim reader As IDataReader
        Dim ressCom, priRessCom, command As IDbCommand
        Dim tmpTermin As ClassTermin
        Dim tmpstr1 As String
        Dim i As Integer

        ' Both resource lookups are prepared once here and rerun for each appointment with a new
        ' @p_t_id.
        Dim sqlstrRess As String = "SELECT ressource_id "
        sqlstrRess += " FROM Tbl_TermineRessourcen WHERE "
        sqlstrRess += " termin_id = @p_t_id "

        tmpstr1 = "SELECT ressource_id"
        tmpstr1 += " FROM Tbl_TerminePrimaryRessourcen WHERE "
        tmpstr1 += " termin_id = @p_t_id"

        Dim sqlstr As String = "SELECT termin_id, datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, "
        sqlstr += " serie, anzahl, ende, muster, nurArbeitstage, schrittweite, tagDesMonats, wochentage, pat_nr_ais, pat_name_text, PrivatPat, OutlookID, LastChange "
        sqlstr += " FROM Tbl_Termine WHERE "
        ' With MitInhalt the overlap test is wrapped in parentheses after the LIKE condition.
        ' Without it the WHERE clause is only the overlap test, and @p_suche never appears in the
        ' SQL.
        If MitInhalt Then
            sqlstr += "  inhalt like @p_suche AND ("
        End If
        ' Overlap test: a row is excluded only if it ends before the start or begins after the
        ' end. Example for days 10 to 12: the end parameter becomes 00:00 of day 13, so an
        ' appointment on day 12 at 14:00 is kept. One ending exactly at 00:00 of day 10 is kept
        ' too, since < is strict, and one starting at 08:00 on day 13 is dropped.
        sqlstr += " not ("
        sqlstr += " datumbis < @p_i_start "
        sqlstr += " OR "
        sqlstr += " datumvon > @p_i_ende )"
        If MitInhalt Then
            sqlstr += " ) "
        End If

        Try
            command = DBSetSQLCommand(sqlstr, globaleConnection)
            ressCom = DBSetSQLCommand(sqlstrRess, globaleConnection)
            priRessCom = DBSetSQLCommand(tmpstr1, globaleConnection)

            ' Wraps the text for a substring LIKE match; an empty suche1 gives "%%", which matches
            ' any inhalt that is not NULL.
            suche1 = "%" & suche1 & "%"
            If MitInhalt Then
                ' Parameters are added in the order their placeholders appear in the SQL (suche,
                ' start, end), which matters for providers such as OleDb that bind by position.
                DBSetSQLParameterStr(command, "@p_suche", suche1)
                DBSetSQLParameterDat(command, "@p_i_start", datumStart)
                DBSetSQLParameterDat(command, "@p_i_ende", DateAdd(DateInterval.Day, +1, datumEnde))
            Else
                DBSetSQLParameterDat(command, "@p_i_start", datumStart)
                DBSetSQLParameterDat(command, "@p_i_ende", DateAdd(DateInterval.Day, +1, datumEnde))
            End If

            reader = command.ExecuteReader(CommandBehavior.Default)
            Do While reader.Read
                ' serie = 0 marks a single appointment; any other value is read as a series, which
                ' has the extra recurrence columns.
                If reader.GetInt32(reader.GetOrdinal("serie")) = 0 Then  'normaler Termin
                    tmpTermin = New ClassTermin
                    tmpTermin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    tmpTermin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    tmpTermin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    tmpTermin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    tmpTermin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    tmpTermin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    tmpTermin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    tmpTermin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    tmpTermin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                    ' Optional columns are each read in their own Try block. When a value is NULL
                    ' the getter throws and the property keeps its default, without losing the
                    ' row.
                    Try
                        tmpTermin.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                    Catch ex1 As Exception

                    End Try
                    Try
                        tmpTermin.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                    Catch ex2 As Exception

                    End Try
                    Try
                        tmpTermin.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                    Catch ex2 As Exception

                    End Try
                    Try
                        tmpTermin.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                    Catch ex2 As Exception

                    End Try
                    Try
                        tmpTermin.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                    Catch ex3 As Exception

                    End Try

                    ergebnis.Add(tmpTermin)
                Else    'Serientremin
                    ' Series objects go into the same list. The resource pass casts every entry to
                    ' ClassTermin, which works because ClassSerienTermin derives from ClassTermin,
                    ' as the casts in DBSetTermin also rely on.
                    Dim tmpSerie As New ClassSerienTermin
                    tmpSerie.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    tmpSerie.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    tmpSerie.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    tmpSerie.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    tmpSerie.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    tmpSerie.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    tmpSerie.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    tmpSerie.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    tmpSerie.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                    Try
                        tmpSerie.Pat_NR_AIS = reader.GetString(reader.GetOrdinal("pat_nr_ais"))
                    Catch ex1 As Exception

                    End Try
                    Try
                        tmpSerie.PatName_text = reader.GetString(reader.GetOrdinal("pat_name_text"))
                    Catch ex2 As Exception

                    End Try
                    tmpSerie.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                    tmpSerie.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                    tmpSerie.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                    ' Any nonzero nurArbeitstage counts as true.
                    tmpSerie.setNurAnArbeitstage(Not reader.GetInt32(reader.GetOrdinal("nurArbeitstage")) = 0)
                    tmpSerie.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                    tmpSerie.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                    tmpSerie.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))
                    Try
                        tmpSerie.PrivatPatient = Convert.ToBoolean(reader.GetInt32(reader.GetOrdinal("PrivatPat")))
                    Catch ex2 As Exception

                    End Try
                    Try
                        tmpSerie.OutlookID = reader.GetString(reader.GetOrdinal("OutlookID"))
                    Catch ex2 As Exception

                    End Try
                    Try
                        tmpSerie.LastChange = reader.GetDateTime(reader.GetOrdinal("LastChange"))
                    Catch ex3 As Exception

                    End Try
                    ergebnis.Add(tmpSerie)
                End If
            Loop
            ' The main reader is closed before the resource pass because the lookups below run on
            ' the same globaleConnection.
            If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                reader.Close()
            End If

            ' Second pass: for N appointments this runs 2 x N small queries, adding secondary and
            ' then primary resource IDs to each object in place.
            For i = 0 To ergebnis.Count - 1
                tmpTermin = CType(ergebnis(i), ClassTermin)
                'secondary Resources
                ressCom.Parameters.Clear()
                DBSetSQLParameterInt(ressCom, "@p_t_id", tmpTermin.getID())
                reader = ressCom.ExecuteReader(CommandBehavior.Default)
                Do While reader.Read
                    tmpTermin.addRessource(reader.GetInt32(0))
                Loop
                If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                    reader.Close()
                End If
                'primary Resources
                priRessCom.Parameters.Clear()
                DBSetSQLParameterInt(priRessCom, "@p_t_id", tmpTermin.getID())
                reader = priRessCom.ExecuteReader(CommandBehavior.Default)
                Do While reader.Read
                    tmpTermin.addPrimaryRessource(reader.GetInt32(0))
                Loop
                If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                    reader.Close()
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuInhaltUndDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Closes whichever reader was opened last if an exception left it open.
            If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                reader.Close()
            End If
        End Try

        Return ergebnis
    End Function

    ''' <summary>
    ''' Runs the same overlap query as the function above, but without a text filter and without the
    ''' patient, OutlookID and LastChange columns, and returns a ClassTerminCollection. Commands are
    ''' built directly for the configured provider. Their parameters are created once, and only
    ''' their values change for each appointment.
    ''' </summary>
    Public Function DBGetTermineZuDatumsintervall(ByVal datumStart As Date, ByVal datumEnde As Date) As ClassTerminCollection
        Dim ergebnis As New ClassTerminCollection
        Dim reader As IDataReader
        Dim ressCom, priRessCom, command As IDbCommand
        Dim tmpTermin As ClassTermin
        Dim i As Integer


        Dim sqlstrRess As String = "SELECT ressource_id "
        sqlstrRess += " FROM Tbl_TermineRessourcen WHERE "
        sqlstrRess += " termin_id = @p_t_id "

        Dim tmpstr1 As String = "SELECT ressource_id"
        tmpstr1 += " FROM Tbl_TerminePrimaryRessourcen WHERE "
        tmpstr1 += " termin_id = @p_t_id"

        Dim sqlstr As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sqlstr += " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sqlstr += " FROM Tbl_Termine t WHERE "
        sqlstr += " ( not ("
        sqlstr += " t.datumBis < @p_i_start "
        sqlstr += " OR "
        sqlstr += " t.datumVon > @p_i_ende"
        sqlstr += " ) ) "

        Try

            Select Case gibDatenbanktyp()
                Case ModuleDatenbank.DBTYP_MYSQL
                    ' Here MySql.Data parameters use a ? prefix, so each @ placeholder in the
                    ' three SQL strings is rewritten before the commands are created.
                    sqlstr = sqlstr.Replace("@", "?")
                    command = New MySql.Data.MySqlClient.MySqlCommand(sqlstr)
                    command.Connection = globaleConnection
                    command.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_i_start", MySql.Data.MySqlClient.MySqlDbType.Date))
                    command.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_i_ende", MySql.Data.MySqlClient.MySqlDbType.Date))

                    sqlstrRess = sqlstrRess.Replace("@", "?")
                    ressCom = New MySql.Data.MySqlClient.MySqlCommand(sqlstrRess)
                    ressCom.Connection = globaleConnection
                    ressCom.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))

                    tmpstr1 = tmpstr1.Replace("@", "?")
                    priRessCom = New MySql.Data.MySqlClient.MySqlCommand(tmpstr1)
                    priRessCom.Connection = globaleConnection
                    priRessCom.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))

                Case ModuleDatenbank.DBTYP_OLEDB
                    ' OleDb keeps the @ names. Parameters are typed DBDate and Integer and are
                    ' added in the same order as their placeholders.
                    command = New OleDb.OleDbCommand(sqlstr)
                    command.Connection = globaleConnection
                    command.Parameters.Add(New OleDb.OleDbParameter("@p_i_start", OleDb.OleDbType.DBDate))
                    command.Parameters.Add(New OleDb.OleDbParameter("@p_i_ende", OleDb.OleDbType.DBDate))

                    ressCom = New OleDb.OleDbCommand(sqlstrRess)
                    ressCom.Connection = globaleConnection
                    ressCom.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))

                    priRessCom = New OleDb.OleDbCommand(tmpstr1)
                    priRessCom.Connection = globaleConnection
                    priRessCom.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
            End Select
            ' Values are set by index, so index 0 must stay the start and index 1 the end,
            ' matching the order they were added above. If gibDatenbanktyp() returned neither tag,
            ' command is still unset, this line throws into the Catch, and an empty collection is
            ' returned.
            command.Parameters(0).value = datumStart
            command.Parameters(1).value = DateAdd(DateInterval.Day, +1, datumEnde)
            reader = command.ExecuteReader(CommandBehavior.Default)
            Do While reader.Read
                If reader.GetInt32(reader.GetOrdinal("serie")) = 0 Then  'normaler Termin
                    tmpTermin = New ClassTermin
                    tmpTermin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    tmpTermin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    tmpTermin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    tmpTermin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    tmpTermin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    tmpTermin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    tmpTermin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    tmpTermin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    tmpTermin.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))

                    ergebnis.Add(tmpTermin)
                Else    'Serientremin
                    Dim tmpSerie As New ClassSerienTermin
                    tmpSerie.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    tmpSerie.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    tmpSerie.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    tmpSerie.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    tmpSerie.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    tmpSerie.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    tmpSerie.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    tmpSerie.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    tmpSerie.setWiederErinnernZeit(reader.GetInt32(reader.GetOrdinal("wiederErinnernZeit")))
                    tmpSerie.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                    tmpSerie.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                    tmpSerie.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                    tmpSerie.setNurAnArbeitstage(Not reader.GetInt32(reader.GetOrdinal("nurArbeitstage")) = 0)
                    tmpSerie.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                    tmpSerie.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                    tmpSerie.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))

                    ergebnis.Add(tmpSerie)
                End If
            Loop
            If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                reader.Close()
            End If

            For i = 0 To ergebnis.Count - 1
                ' Series entries also come back as ClassTermin here, and the resource IDs are
                ' added to that same object.
                tmpTermin = ergebnis.Item(i)
                'secondaray Resource
                ressCom.Parameters(0).value = tmpTermin.getID()
                reader = ressCom.ExecuteReader(CommandBehavior.Default)
                Do While reader.Read
                    tmpTermin.addRessource(reader.GetInt32(0))
                Loop
                If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                    reader.Close()
                End If
                'primary Ressource
                priRessCom.Parameters(0).value = tmpTermin.getID()
                reader = priRessCom.ExecuteReader(CommandBehavior.Default)
                Do While reader.Read
                    tmpTermin.addPrimaryRessource(reader.GetInt32(0))
                Loop
                If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                    reader.Close()
                End If
            Next

        Catch ex As Exception
            ' Errors are shown, and the collection is returned with whatever it holds at that
            ' point.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                reader.Close()
            End If
        End Try
        Return ergebnis
    End Function

    ''' <summary>
    ''' Public entry point; the deletion itself works on the ID alone.
    ''' </summary>
    Public Function DBDeleteTermin(ByVal termin As ClassTermin) As Boolean
        Return DBDeleteTermin(termin.getID)
    End Function

    ''' <summary>
    ''' Deletes one appointment and its resource links in a single transaction, then updates change
    ''' tracking and the sync deletion list. Returns False only if the transaction part fails.
    ''' Failures after the commit are shown but still return True, because the rows are already
    ''' gone.
    ''' </summary>
    Private Function DBDeleteTermin(ByVal terminID As Integer) As Boolean
        Dim ergebnis As Boolean = True
        Dim command As IDbCommand
        Dim transaction As IDbTransaction
        Dim delRessOhneBeziehung, delRessourcen, delPRIRess As String
        Dim chgTremin As ClassTermin
        Dim OlID As String

        'To be Synchronized purposes 
        chgTremin = DBGetTerminZuID(terminID, Nothing, False)
        OlID = ""
        If chgTremin.OutlookID <> "" Then
            OlID = chgTremin.OutlookID
        End If

        delRessOhneBeziehung = "DELETE FROM Tbl_Termine WHERE termin_id = " & terminID
        delRessourcen = "DELETE FROM Tbl_TermineRessourcen WHERE termin_id = " & terminID
        delPRIRess = "DELETE FROM Tbl_TerminePrimaryRessourcen WHERE termin_id = " & terminID
        Try
            ' Link rows in Tbl_TermineRessourcen and Tbl_TerminePrimaryRessourcen are removed
            ' before the Tbl_Termine row. All three deletes go through one command whose text is
            ' swapped between executions within one transaction, so either all three commit or the
            ' Catch rolls them back.
            command = DBSetSQLCommand(delRessourcen, globaleConnection)
            'Transaktion
            transaction = globaleConnection.BeginTransaction
            command.Transaction = transaction
            command.ExecuteNonQuery()
            command.CommandText = delPRIRess
            command.ExecuteNonQuery()
            command.CommandText = delRessOhneBeziehung
            command.ExecuteNonQuery()
            transaction.Commit()

            Try
                ' After the commit, the ID is registered as changed and, when the global
                ' appointment list is in use, the object is removed from it.
                DBGlobTermList_AddChange(chgTremin.getID)
                If GlobaleTerminListe = True Then
                    ComplAppList_DelAppointment(chgTremin)
                End If

                'Synchronsiation
                If SyncAktiv = True And OlID <> "" Then
                    Call DBSync_DeleteTerminAddToList(OlID, Date.Now)
                End If
            Catch exNachCommit As Exception
                MessageBox.Show(exNachCommit.Message, "Fehler in DBDeleteTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Catch ex As Exception
            Dim msg As String = ""
            ergebnis = False
            Try
                ' If BeginTransaction itself failed, transaction is unset and this Rollback
                ' throws. That error is caught and added to the message instead of escaping.
                transaction.Rollback()
            Catch ex2 As Exception
                msg += "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                msg += ex2.Message & vbNewLine
            End Try
            msg += "Ein Fehler ist beim Löschen des Termins aufgetreten" & vbNewLine
            msg += ex.Message & vbNewLine
            MessageBox.Show(msg, "Fehler in DBDeleteTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
        Return ergebnis
    End Function

    ''' <summary>
    ''' Appends one OutlookID with its deletion time to Tbl_SyncDelApp. No return type is declared,
    ''' so the function returns Object: a boxed True on success, or False on any error, which is
    ''' swallowed without a message.
    ''' </summary>
    Public Function DBSync_DeleteTerminAddToList(ByVal OutlookID As String, ByVal DelDatum As Date)
        Dim ergebnis As Boolean = True
        Dim command As IDbCommand
        Dim sqlstr As String
        sqlstr = "INSERT INTO Tbl_SyncDelApp (sda_OutlookID, sda_DelDatum) VALUES (@pOutlookID,@pDelDatum)"

        Try
            command = DBSetSQLCommand(sqlstr, globaleConnection)
            DBSetSQLParameterStr(command, "@pOutlookID", OutlookID)
            DBSetSQLParameterDat(command, "@pDelDatum", DelDatum)
            command.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try
        Return ergebnis

    End Function

    ''' <summary>
    ''' Reads every row of Tbl_SyncDelApp into an array of strucDelAppList. An empty table yields a
    ''' zero-length array rather than Nothing. On error the message is shown and the rows read so
    ''' far are returned.
    ''' </summary>
    Public Function DBSync_GetDeltedApps() As strucDelAppList()
        Dim ergebnis() As strucDelAppList = {}
        Dim reader As IDataReader
        Dim command As IDbCommand
        Dim sqlstr As String

        sqlstr = "SELECT * FROM Tbl_SyncDelApp"

        Try
            command = DBSetSQLCommand(sqlstr, globaleConnection)
            reader = command.ExecuteReader(CommandBehavior.Default)
            Do While reader.Read
                ' Grows the array by one for each row. ReDim to upper bound Length gives Length +
                ' 1 elements; for example, 0 elements become one at index 0, and the new row is
                ' filled at the last index.
                ReDim Preserve ergebnis(ergebnis.Length)
                ergebnis(ergebnis.Length - 1).ID = reader.GetInt32(reader.GetOrdinal("sda_id"))
                ergebnis(ergebnis.Length - 1).OutlookID = reader.GetString(reader.GetOrdinal("sda_OutlookID"))
                ergebnis(ergebnis.Length - 1).DelDat = reader.GetDateTime(reader.GetOrdinal("sda_DelDatum"))
            Loop

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBSync_GetDeltedApps", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                reader.Close()
            End If
        End Try
        Return ergebnis
    End Function

    ''' <summary>
    ''' Removes one deletion record by sda_id. Returns True whenever the statement runs, even if no
    ''' row matched, and False on any exception, which is not reported.
    ''' </summary>
    Public Function DBSync_DelItem(ByVal ID As Integer) As Boolean
        Dim ergebnis As Boolean = False
        Dim command As IDbCommand
        Dim sqlstr As String

        sqlstr = "DELETE FROM Tbl_SyncDelApp WHERE sda_id = @p1"

        Try
            command = DBSetSQLCommand(sqlstr, globaleConnection)
            DBSetSQLParameterInt(command, "@p1", ID)
            command.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally

        End Try
        Return ergebnis
    End Function

    ''' <summary>
    ''' Empties Tbl_SyncDelApp completely; any error is ignored without a message.
    ''' </summary>
    Public Sub DBsync_DeleteDelAppList()

        Dim command As IDbCommand
        Dim sqlstr As String

        sqlstr = "DELETE FROM Tbl_SyncDelApp"

        Try
            command = DBSetSQLCommand(sqlstr, globaleConnection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        Finally

        End Try

    End Sub


    ' ##########################################################
    ' ++++++++++++++++++++++ KALTERMIN +++++++++++++++++++++++++
    Private Sub SetRessourceWhitoutRelation(ByRef termin As ClassTermin, ByRef txtPriRess As String, ByRef txtRess As String)
        ' Turns both resource lists of termin into semicolon-separated text and writes it back
        ' through the ByRef strings, appending to whatever they already hold. An empty list is
        ' filled from the other one, so neither string ends up empty.
        Dim iii As Integer
        For iii = 0 To termin.countPrimaryRessourcen - 1
            txtPriRess += termin.itemPrimaryRessource(iii) & ";"
        Next
        Try
            ' Drops the trailing semicolon. With no entries, LastIndexOf gives -1, Substring
            ' throws, and the Catch leaves the string unchanged.
            txtPriRess = txtPriRess.Substring(0, txtPriRess.LastIndexOf(";"))
        Catch ex As Exception

        End Try

        For iii = 0 To termin.countRessourcen - 1
            txtRess += termin.itemRessource(iii) & ";"
        Next
        Try
            txtRess = txtRess.Substring(0, txtRess.LastIndexOf(";"))
        Catch ex As Exception

        End Try


        ' Example: with primary IDs 3 and 5 and no secondary ones, txtPriRess is "3;5" and txtRess
        ' is copied to "3;5". If both lists are empty, each string becomes "999999".
        If txtPriRess = "" Then
            If txtRess = "" Then
                txtPriRess = "999999"
                txtRess = "999999"
            Else
                txtPriRess = txtRess
            End If
        Else
            If txtRess = "" Then
                txtRess = txtPriRess
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves an appointment: inserts it when its ID is 0 and updates it otherwise. Overloads are
    ''' chosen by declared type, so a series passed as ClassTermin is detected at run time and
    ''' redirected to the ClassSerienTermin overload.
    ''' </summary>
    Public Function DBSetTermin(ByVal termin As ClassTermin, Optional ByVal SkipComplAppList As Boolean = False) As Boolean

        If TypeOf termin Is ClassSerienTermin Then
            Return DBSetTermin(CType(termin, ClassSerienTermin), SkipComplAppList)
        Else
            ' Optional stamp appended to the text before saving: a new line, the current short
            ' date between ***, then n*** for a new or g*** for an existing appointment, and the
            ' user name plus *** if enabled. For example, new text "Kontrolle" becomes
            ' "Kontrolle", a line break, then "***<short date>***n***<user>***". The stamp stays
            ' in the stored text, so each save adds another line.
            If AddDateLineToApp = True Then
                termin.setText(termin.getText & vbCrLf & "***" & DateTime.Now.ToShortDateString & "***")
                If termin.getID = 0 Then
                    termin.setText(termin.getText & "n***")
                Else
                    termin.setText(termin.getText & "g***")
                End If

                If AddUserToApp = True Then
                    termin.setText(termin.getText & MyUser.GetUserName & "***")
                End If
            End If

            If termin.getID = 0 Then
                ' In demo mode a new appointment is inserted only while DBGetAnzahlTermine is
                ' below LIC_DemoAppsMax. At the limit the user is informed, lic.CheckIt runs, and
                ' the function ends without a Return, so it yields the Boolean default False.
                If lic.isDemo = True Then
                    If DBGetAnzahlTermine(Nothing) < LIC_DemoAppsMax Then
                        Return DBInsertTermin(termin)
                    Else
                        MessageBox.Show("In der Demoversion sind nur maximal 300 Termine erlaubt!", "Lizenzinformation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        lic.CheckIt(False, False)
                    End If
                Else
                    Return DBInsertTermin(termin)
                End If

            Else
                ' SkipComplAppList is passed on only for updates; inserts never receive it.
                Return DBUpdateTermin(termin, SkipComplAppList)
            End If
        End If

    End Function

    ''' <summary>
    ''' Series overload with the same text stamp and the same insert/update choice by ID. New series
    ''' go straight to DBInsertTermin; no demo count is consulted on this path.
    ''' </summary>
    Public Function DBSetTermin(ByVal termin As ClassSerienTermin, Optional ByVal SkipComplAppList As Boolean = False) As Boolean

        If AddDateLineToApp = True Then
            termin.setText(termin.getText & vbCrLf & "***" & DateTime.Now.ToShortDateString & "***")
            If termin.getID = 0 Then
                termin.setText(termin.getText & "n***")
            Else
                termin.setText(termin.getText & "g***")
            End If

            If AddUserToApp = True Then
                termin.setText(termin.getText & MyUser.GetUserName & "***")
            End If
        End If

        If termin.getID = 0 Then
            Return DBInsertTermin(termin)
        Else
            Return DBUpdateTermin(termin, SkipComplAppList)
        End If
    End Function

End Module
