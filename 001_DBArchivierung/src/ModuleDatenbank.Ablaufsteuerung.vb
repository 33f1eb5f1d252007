' Loads appointments (Termine) from Tbl_Termine as plain ClassTermin or ClassSerienTermin objects,
' chosen by the serie column, and attaches resource IDs from Tbl_TermineRessourcen and
' Tbl_TerminePrimaryRessourcen. Each function builds MySQL or OLE DB commands according to
' gibDatenbanktyp and runs them on the shared globaleConnection. The day-based queries share one
' overlap filter: the start lies before the following day and the end lies on or after the day.
' Only one reader is open at a time, and it is closed before the next command runs. Errors are
' shown in a message box instead of being raised, so callers receive whatever was collected up to
' that point.
Option Explicit On 

Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

#Region "Datenbankabfragen für die Ablaufsteuerung"


    ''' <summary>
    ''' Returns all reminder-enabled Termine that overlap the given day, across every resource, each
    ''' with its resource and primary resource IDs. Series entries are then reduced to those whose
    ''' isValidAt(datum) holds on that day.
    ''' </summary>
    Public Function DBGetTermineZuDatumMitErinnerung(ByVal datum As Date) As ArrayList
        ' Collects Termine that had no resource link and were given the NotRessource ID. They are
        ' passed to DBUpdateTermin only after all reader work is finished.
        Dim ret As New ArrayList
        Dim numRessourcenGesamt As Integer = 0
        Dim myCmdRessource As IDbCommand
        Dim rdrTermine As IDataReader
        Dim termin As ClassTermin
        Dim serienTermin As ClassSerienTermin
        Dim serie As Integer
        Dim tempArr As ArrayList
        Dim i As Integer
        Dim j As Integer
        Dim sql As String
        Dim ressourcenIDStr As String
        Dim ressourcenIDPrimaryStr As String
        Dim cmdTermine As IDbCommand
        Dim dbTyp As String

        ' tempArr is the result list. It holds both plain and series objects and is filtered in
        ' place by the later loops.
        tempArr = New ArrayList

        Try
            ' The SELECT lists every column the mapping code reads by name through GetOrdinal, so
            ' renaming or dropping a column here makes that row mapping throw.
            sql = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
            sql += " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
            sql += " FROM Tbl_Termine t WHERE "
            sql += " t.erinnern > 0 AND "
            sql += " t.datumvon < @p_t_von "
            sql += " AND t.datumBis >= @p_t_bis "

            ressourcenIDStr = "SELECT ressource_id FROM Tbl_TermineRessourcen WHERE termin_id = @p_t_id"

            ressourcenIDPrimaryStr = "SELECT ressource_id FROM Tbl_TerminePrimaryRessourcen WHERE termin_id = @p_t_id"

            ' Any type other than DBTYP_MYSQL or DBTYP_OLEDB leaves both commands as Nothing. The
            ' first Parameters access then throws, and the Catch block reports the error.
            dbTyp = gibDatenbanktyp()
            If dbTyp = DBTYP_MYSQL Then
                cmdTermine = New MySqlCommand(sql)
                cmdTermine.Connection = globaleConnection
                cmdTermine.Parameters.Add(New MySqlParameter("@p_t_von", MySqlDbType.Date))
                cmdTermine.Parameters.Add(New MySqlParameter("@p_t_bis", MySqlDbType.Date))

                myCmdRessource = New MySqlCommand(ressourcenIDStr)
                myCmdRessource.Connection = globaleConnection
                myCmdRessource.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
            ElseIf dbTyp = DBTYP_OLEDB Then
                cmdTermine = New OleDb.OleDbCommand(sql)
                cmdTermine.Connection = globaleConnection
                cmdTermine.Parameters.Add(New OleDb.OleDbParameter("@p_t_von", OleDb.OleDbType.DBDate))
                cmdTermine.Parameters.Add(New OleDb.OleDbParameter("@p_t_bis", OleDb.OleDbType.DBDate))

                myCmdRessource = New OleDb.OleDbCommand(ressourcenIDStr)
                myCmdRessource.Connection = globaleConnection
                myCmdRessource.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
            End If

            ' @p_t_von receives the following day and @p_t_bis the day itself. For day D this
            ' selects any Termin with datumVon before D+1 and datumBis on or after D. For example,
            ' a Termin from D-2 to D+3 matches, while one ending on D-1 does not. Long-running
            ' series rows also match here and are narrowed later by isValidAt.
            cmdTermine.Parameters(0).Value = DateAdd(DateInterval.Day, 1, datum)
            cmdTermine.Parameters(1).Value = datum

            rdrTermine = cmdTermine.ExecuteReader(CommandBehavior.Default)
            While rdrTermine.Read()
                ' A serie value of 0 marks a single Termin. Any other value, whether positive or
                ' negative, produces a ClassSerienTermin with the extra recurrence columns.
                serie = rdrTermine.GetInt32(rdrTermine.GetOrdinal("serie"))

                If serie = 0 Then
                    'es handelt sich um einen normalen Termin
                    termin = New ClassTermin
                    termin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    termin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    termin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    termin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    termin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    termin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    termin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    termin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    termin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    tempArr.Add(termin)
                Else
                    'es handelt sich um einen Serientermin
                    serienTermin = New ClassSerienTermin
                    serienTermin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    serienTermin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    serienTermin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    serienTermin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    serienTermin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    serienTermin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    serienTermin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    serienTermin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    serienTermin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    serienTermin.setAnzahl(rdrTermine.GetInt32(rdrTermine.GetOrdinal("anzahl")))
                    ' The ende and muster integers are cast straight to the ClassSerienTermin
                    ' enums. Values outside the enum still convert, because VB does not check enum
                    ' ranges on CType.
                    serienTermin.setEnde(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    serienTermin.setMuster(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("muster")), ClassSerienTermin.musterwerte))
                    ' The integer flag becomes a Boolean. Any value other than 0 counts as true.
                    serienTermin.setNurAnArbeitstage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("nurArbeitstage")) <> 0)
                    serienTermin.setSchrittweite(rdrTermine.GetInt32(rdrTermine.GetOrdinal("schrittweite")))
                    serienTermin.setTagDesMonats(rdrTermine.GetInt32(rdrTermine.GetOrdinal("tagDesMonats")))
                    serienTermin.setWochentage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wochentage")))
                    tempArr.Add(serienTermin)
                End If
            End While
            ' The reader must be closed here because myCmdRessource uses the same
            ' globaleConnection next.
            If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()

            'Ressourcen bestimmen
            For i = tempArr.Count - 1 To 0 Step -1
                termin = DirectCast(tempArr.Item(i), ClassTermin)

                ' CommandText is reset on every pass. The primary-resource loop below reuses the
                ' same command with different text, so this keeps the two phases independent of
                ' each other.
                myCmdRessource.CommandText = ressourcenIDStr
                myCmdRessource.Parameters(0).Value = termin.getID()

                rdrTermine = myCmdRessource.ExecuteReader(CommandBehavior.Default)
                ' The counter is reset for each Termin. It tells whether that Termin has any row
                ' in Tbl_TermineRessourcen.
                numRessourcenGesamt = 0
                While rdrTermine.Read()
                    numRessourcenGesamt += 1
                    termin.addRessource(rdrTermine.GetInt32(rdrTermine.GetOrdinal("ressource_id")))
                End While
                If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()

                ' A Termin without any resource link is handled according to getNotRessourceID.
                ' When it returns -1, the Termin is dropped from the result. Otherwise it receives
                ' that ID and is queued in ret.
                If numRessourcenGesamt = 0 Then
                    'Termine ohne Ressource löschen und beachten
                    If getNotRessourceID() = -1 Then
                        tempArr.RemoveAt(i)
                    Else
                        ' The NotRessource ID is only added to the in-memory object here. It
                        ' reaches DBUpdateTermin through ret after the Try block.
                        termin.addRessource(getNotRessourceID)
                        ret.Add(termin)
                    End If
                End If
            Next i

            'primäre Ressource bestimmen
            For i = 0 To tempArr.Count - 1
                termin = DirectCast(tempArr(i), ClassTermin)

                myCmdRessource.CommandText = ressourcenIDPrimaryStr
                myCmdRessource.Parameters(0).Value = termin.getID()

                rdrTermine = myCmdRessource.ExecuteReader(CommandBehavior.Default)
                While rdrTermine.Read()
                    termin.addPrimaryRessource(rdrTermine.GetInt32(rdrTermine.GetOrdinal("ressource_id")))
                End While
                If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()
            Next i

        Catch ex As Exception
            ' Errors are reported rather than raised. Execution continues to the DBUpdateTermin
            ' loop and the isValidAt filter, working on whatever tempArr and ret hold at this
            ' point.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuDatum", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' The reader is closed here as well, in case an exception left one open in the middle
            ' of a loop.
            If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()
        End Try

        ' This runs outside the Try block. An exception raised by DBUpdateTermin therefore reaches
        ' the caller and is not shown in a message box.
        For j = 0 To ret.Count - 1
            DBUpdateTermin(ret(j))
        Next


        'Serientermine bereinigen.  enspricht isValidAt() aus ClassTermin
        For i = tempArr.Count - 1 To 0 Step -1
            ' The item is taken from the untyped ArrayList, so the isValidAt call is resolved at
            ' run time. Every entry must provide that method, and plain and series Termine each
            ' apply their own version for the day.
            If Not tempArr.Item(i).isValidAt(datum) Then
                tempArr.RemoveAt(i)
            End If
        Next

        ' The result can be empty. It can also be partial if an exception was caught above.
        Return tempArr
    End Function

    ''' <summary>
    ''' Loads one Termin by ID, using the given transaction, and returns it as a ClassTermin or
    ''' ClassSerienTermin according to serie. If no row matches, termin is never assigned and
    ''' Nothing is returned. The resource lists are not loaded here.
    ''' </summary>
    Private Function DBGetTermin(ByVal terminID As Integer, ByVal myTrans As IDbTransaction) As ClassTermin
        Dim termin As ClassTermin
        Dim serienTermin As ClassSerienTermin
        Dim myReader As IDataReader
        Dim serie As Integer
        Dim sql As String
        Dim cmdTermine As IDbCommand
        Dim dbTyp As String

        ' The column list is the same as in the day queries, so the field mapping below reads
        ' identical ordinals by name.
        sql = "SELECT termin_id, datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, "
        sql += " serie, anzahl, ende, muster, nurArbeitstage, schrittweite, tagDesMonats, wochentage "
        sql += " FROM Tbl_Termine WHERE termin_id = @p_t_id"

        Try
            dbTyp = gibDatenbanktyp()
            If dbTyp = DBTYP_MYSQL Then
                cmdTermine = New MySqlCommand(sql)
                cmdTermine.Connection = globaleConnection
                ' The command is enlisted in myTrans so that it runs inside the caller's
                ' transaction on globaleConnection. It then also sees rows written earlier in that
                ' transaction.
                cmdTermine.Transaction = myTrans
                cmdTermine.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
            ElseIf dbTyp = DBTYP_OLEDB Then
                cmdTermine = New OleDb.OleDbCommand(sql)
                cmdTermine.Connection = globaleConnection
                cmdTermine.Transaction = myTrans
                cmdTermine.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
            End If

            ' There is only one parameter, so position 0 is @p_t_id for both providers.
            cmdTermine.Parameters(0).Value = terminID

            myReader = cmdTermine.ExecuteReader(CommandBehavior.Default)
            ' The while loop would keep the last row if several matched. With termin_id as the
            ' filter, at most one row is expected.
            While myReader.Read()
                serie = myReader.GetInt32(myReader.GetOrdinal("serie"))
                If serie = 0 Then
                    'es handelt sich um einen normalen Termin
                    termin = New ClassTermin
                    termin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    termin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    termin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    termin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    termin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    termin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    termin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    termin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    termin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                Else
                    'es handelt sich um einen Serientermin
                    serienTermin = New ClassSerienTermin
                    serienTermin.setID(myReader.GetInt32(myReader.GetOrdinal("termin_id")))
                    serienTermin.setDatumVon(myReader.GetDateTime(myReader.GetOrdinal("datumVon")))
                    serienTermin.setDatumBis(myReader.GetDateTime(myReader.GetOrdinal("datumBis")))
                    serienTermin.setText(myReader.GetString(myReader.GetOrdinal("inhalt")))
                    serienTermin.setFarbe(myReader.GetInt32(myReader.GetOrdinal("farbe")))
                    serienTermin.setErledigt(myReader.GetInt32(myReader.GetOrdinal("erledigt")))
                    serienTermin.setErinnern(myReader.GetInt32(myReader.GetOrdinal("erinnern")))
                    serienTermin.setErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("erinnernZeit")))
                    serienTermin.setWiederErinnernZeit(myReader.GetInt32(myReader.GetOrdinal("wiederErinnernZeit")))
                    serienTermin.setAnzahl(myReader.GetInt32(myReader.GetOrdinal("anzahl")))
                    serienTermin.setEnde(CType(myReader.GetInt32(myReader.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    serienTermin.setMuster(CType(myReader.GetInt32(myReader.GetOrdinal("muster")), ClassSerienTermin.musterwerte))
                    serienTermin.setNurAnArbeitstage(myReader.GetInt32(myReader.GetOrdinal("nurArbeitstage")) <> 0)
                    serienTermin.setSchrittweite(myReader.GetInt32(myReader.GetOrdinal("schrittweite")))
                    serienTermin.setTagDesMonats(myReader.GetInt32(myReader.GetOrdinal("tagDesMonats")))
                    serienTermin.setWochentage(myReader.GetInt32(myReader.GetOrdinal("wochentage")))
                    ' The series object is returned through the ClassTermin variable, so callers
                    ' must check its type to reach the recurrence fields.
                    termin = serienTermin
                End If
            End While
            ' The reader is closed on the normal path. The Finally block repeats the check for the
            ' case where an exception occurred before this point.
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then myReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetTermin", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then myReader.Close()
        End Try

        ' After a caught exception, this returns whatever termin holds at that point, which may be
        ' Nothing.
        Return termin
    End Function

    ''' <summary>
    ''' Convenience overload that takes a resource object. It passes only res.getID() on, so res
    ''' must not be Nothing.
    ''' </summary>
    Public Function DBGetTermineZuRessourceUndDatum(ByVal res As ClassRessource, ByVal datum As Date) As ClassTerminCollection
        Return DBGetTermineZuRessourceUndDatumNeu(res.getID(), datum)
    End Function

    ''' <summary>
    ''' Returns the Termine of one resource that overlap the given day, found through either link
    ''' table. Each Termin then receives its full resource and primary-resource ID lists. Unlike
    ''' DBGetTermineZuDatumMitErinnerung, there is no erinnern filter and no isValidAt filtering of
    ''' series.
    ''' </summary>
    Public Function DBGetTermineZuRessourceUndDatumNeu(ByVal resID As Integer, ByVal datum As Date) As ClassTerminCollection
        Dim myCmdTermin As IDbCommand
        Dim myCmdRessource As IDbCommand
        Dim myCmdRessourcePrimary As IDbCommand
        Dim rdrTermine As IDataReader
        Dim termin As ClassTermin
        Dim termine As New ClassTerminCollection
        Dim serienTermin As ClassSerienTermin
        Dim serie As Integer
        Dim i As Integer
        Dim sql As String
        Dim ressourcenStr As String
        Dim ressourcenPrimaryStr As String
        Dim dbTyp As String

        ' Both link queries return ressource_id as the first column. The reading loops below
        ' depend on this by using GetInt32(0).
        ressourcenStr = "SELECT ressource_id, termin_id "
        ressourcenStr += " FROM Tbl_TermineRessourcen WHERE "
        ressourcenStr += " termin_id = @p_t_id "

        ressourcenPrimaryStr = "SELECT ressource_id, termin_id "
        ressourcenPrimaryStr += " FROM Tbl_TerminePrimaryRessourcen WHERE "
        ressourcenPrimaryStr += " termin_id = @p_t_id"

        sql = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sql += " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sql += " FROM Tbl_Termine t, Tbl_TermineRessourcen tr WHERE "
        sql += " tr.termin_id = t.termin_id  AND tr.ressource_id = @p_r_id AND "
        sql += " t.datumvon < @p_d_von AND "
        sql += " t.datumBis >= @p_d_bis "

        ' sqlPrimary uses the same placeholders in the same order as sql. This lets the command
        ' swap its text at run time and keep the already bound parameter values.
        Dim sqlPrimary As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sqlPrimary += " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sqlPrimary += " FROM Tbl_Termine t, Tbl_TerminePrimaryRessourcen tpr WHERE "
        sqlPrimary += " tpr.termin_id = t.termin_id  AND tpr.ressource_id = @p_r_id AND "
        sqlPrimary += " t.datumvon < @p_d_von  AND "
        sqlPrimary += " t.datumBis >= @p_d_bis "

        Try
            dbTyp = gibDatenbanktyp()
            ' Three commands are prepared. The first finds Termine by resource and day. The other
            ' two list all resources and all primary resources of a single Termin.
            If dbTyp = DBTYP_MYSQL Then
                myCmdTermin = New MySqlCommand(sql)
                myCmdTermin.Connection = globaleConnection
                myCmdTermin.Parameters.Add(New MySqlParameter("@p_r_id", MySqlDbType.Int32))
                myCmdTermin.Parameters.Add(New MySqlParameter("@p_d_von", MySqlDbType.Date))
                myCmdTermin.Parameters.Add(New MySqlParameter("@p_d_bis", MySqlDbType.Date))

                myCmdRessource = New MySqlCommand(ressourcenStr)
                myCmdRessource.Connection = globaleConnection
                myCmdRessource.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))

                myCmdRessourcePrimary = New MySqlCommand(ressourcenPrimaryStr)
                myCmdRessourcePrimary.Connection = globaleConnection
                myCmdRessourcePrimary.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
            ElseIf dbTyp = DBTYP_OLEDB Then
                myCmdTermin = New OleDb.OleDbCommand(sql)
                myCmdTermin.Connection = globaleConnection
                myCmdTermin.Parameters.Add(New OleDb.OleDbParameter("@p_r_id", OleDb.OleDbType.Integer))
                myCmdTermin.Parameters.Add(New OleDb.OleDbParameter("@p_d_von", OleDb.OleDbType.DBDate))
                myCmdTermin.Parameters.Add(New OleDb.OleDbParameter("@p_d_bis", OleDb.OleDbType.DBDate))

                myCmdRessource = New OleDb.OleDbCommand(ressourcenStr)
                myCmdRessource.Connection = globaleConnection
                myCmdRessource.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))

                myCmdRessourcePrimary = New OleDb.OleDbCommand(ressourcenPrimaryStr)
                myCmdRessourcePrimary.Connection = globaleConnection
                myCmdRessourcePrimary.Parameters.Add(New OleDb.OleDbParameter("@p_t_id", OleDb.OleDbType.Integer))
            End If

            ' Positions follow the SQL order: resource ID, then the following day, then the day
            ' itself. For day D the overlap test is the same as in
            ' DBGetTermineZuDatumMitErinnerung: datumVon before D+1 and datumBis on or after D.
            myCmdTermin.Parameters(0).Value = resID
            myCmdTermin.Parameters(1).Value = DateAdd(DateInterval.Day, 1, datum)
            myCmdTermin.Parameters(2).Value = datum
            rdrTermine = myCmdTermin.ExecuteReader(CommandBehavior.Default)
            While rdrTermine.Read()
                serie = rdrTermine.GetInt32(rdrTermine.GetOrdinal("serie"))
                If serie = 0 Then
                    'es handelt sich um einen normalen Termin
                    termin = New ClassTermin
                    termin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    termin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    termin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    termin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    termin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    termin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    termin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    termin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    termin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    termine.Add(termin)
                Else
                    'es handelt sich um einen Serientermin
                    serienTermin = New ClassSerienTermin
                    serienTermin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    serienTermin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    serienTermin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    serienTermin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    serienTermin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    serienTermin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    serienTermin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    serienTermin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    serienTermin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    serienTermin.setAnzahl(rdrTermine.GetInt32(rdrTermine.GetOrdinal("anzahl")))
                    serienTermin.setEnde(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    serienTermin.setMuster(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("muster")), ClassSerienTermin.musterwerte))
                    serienTermin.setNurAnArbeitstage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("nurArbeitstage")) <> 0)
                    serienTermin.setSchrittweite(rdrTermine.GetInt32(rdrTermine.GetOrdinal("schrittweite")))
                    serienTermin.setTagDesMonats(rdrTermine.GetInt32(rdrTermine.GetOrdinal("tagDesMonats")))
                    serienTermin.setWochentage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wochentage")))
                    termine.Add(serienTermin)
                End If
            End While
            If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()

            ' Only the text changes. The three parameters keep resID and the two day values, so
            ' the primary-link query runs with the same filter.
            myCmdTermin.CommandText = sqlPrimary
            rdrTermine = myCmdTermin.ExecuteReader(CommandBehavior.Default)
            While rdrTermine.Read()
                serie = rdrTermine.GetInt32(rdrTermine.GetOrdinal("serie"))
                If serie = 0 Then
                    'es handelt sich um einen normalen Termin
                    termin = New ClassTermin
                    termin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    termin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    termin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    termin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    termin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    termin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    termin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    termin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    termin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    termine.Add(termin)
                Else
                    'es handelt sich um einen Serientermin
                    serienTermin = New ClassSerienTermin
                    serienTermin.setID(rdrTermine.GetInt32(rdrTermine.GetOrdinal("termin_id")))
                    serienTermin.setDatumVon(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumVon")))
                    serienTermin.setDatumBis(rdrTermine.GetDateTime(rdrTermine.GetOrdinal("datumBis")))
                    serienTermin.setText(rdrTermine.GetString(rdrTermine.GetOrdinal("inhalt")))
                    serienTermin.setFarbe(rdrTermine.GetInt32(rdrTermine.GetOrdinal("farbe")))
                    serienTermin.setErledigt(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erledigt")))
                    serienTermin.setErinnern(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnern")))
                    serienTermin.setErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("erinnernZeit")))
                    serienTermin.setWiederErinnernZeit(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wiederErinnernZeit")))
                    serienTermin.setAnzahl(rdrTermine.GetInt32(rdrTermine.GetOrdinal("anzahl")))
                    serienTermin.setEnde(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    serienTermin.setMuster(CType(rdrTermine.GetInt32(rdrTermine.GetOrdinal("muster")), ClassSerienTermin.musterwerte))
                    serienTermin.setNurAnArbeitstage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("nurArbeitstage")) <> 0)
                    serienTermin.setSchrittweite(rdrTermine.GetInt32(rdrTermine.GetOrdinal("schrittweite")))
                    serienTermin.setTagDesMonats(rdrTermine.GetInt32(rdrTermine.GetOrdinal("tagDesMonats")))
                    serienTermin.setWochentage(rdrTermine.GetInt32(rdrTermine.GetOrdinal("wochentage")))
                    termine.Add(serienTermin)
                End If
            End While
            If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()

            ' Each Termin gets all of its resource IDs, not only resID. This runs only after both
            ' reader loops are closed, because every lookup opens a new reader on
            ' globaleConnection.
            For i = 0 To termine.Count - 1
                termin = termine.Item(i)
                myCmdRessource.Parameters(0).Value = termin.getID()
                rdrTermine = myCmdRessource.ExecuteReader(CommandBehavior.Default)
                While rdrTermine.Read()
                    ' Column 0 is ressource_id, as listed first in ressourcenStr.
                    termin.addRessource(rdrTermine.GetInt32(0))
                End While
                If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()

                ' The primary lookup takes the same Termin ID. Its reader is opened only after the
                ' previous one is closed.
                myCmdRessourcePrimary.Parameters(0).Value = termin.getID()
                rdrTermine = myCmdRessourcePrimary.ExecuteReader(CommandBehavior.Default)
                While rdrTermine.Read()
                    termin.addPrimaryRessource(rdrTermine.GetInt32(0))
                End While
                If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()
            Next i

        Catch ex As Exception
            ' Errors are shown and swallowed, so the caller receives the Termine collected up to
            ' the point of failure.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuRessourceUndDatumNeu", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If Not rdrTermine Is Nothing AndAlso Not rdrTermine.IsClosed Then rdrTermine.Close()
        End Try


        ' The collection can be empty when no rows match, and partial after a caught error.
        Return termine
    End Function


#End Region


End Module
