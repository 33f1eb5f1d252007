' Database routines for appointments that write edits back to Tbl_Termine and its resource link
' tables, repair appointments that have no resource, and generate test appointments.
' DBUpdateTermin is the central writer: it rewrites all columns of one appointment and replaces
' both of its resource link lists inside one transaction. DBCheckTermine reads every appointment
' lacking a Tbl_TermineRessourcen row, attaches the id returned by getNotRessourceID, and sends
' each one back through DBUpdateTermin. DBErzeugeTermine builds test entries with DBErzeugeTermin
' and stores them with DBInsertTermin. Every routine runs its commands on the shared
' globaleConnection and picks MySQL or OleDb classes from gibDatenbanktyp.
Partial Module ModuleDatenbank

    ''' <summary>
    ''' Returns True only if the update, both deletes and every insert ran and the transaction
    ''' committed; any exception shows a message box and returns False.
    ''' </summary>
    Public Function DBUpdateTermin(ByVal termin As ClassSerienTermin) As Boolean
        Dim ret As Boolean = True

        Dim lTerminCommand As IDbCommand
        Dim lRessourceCommand As IDbCommand

        Dim lTransaction As IDbTransaction

        Dim I As Integer

        ' The id is written into the WHERE clause directly and every other value is passed as a
        ' parameter; serie is set to 1 on every call, whatever object is passed.
        Dim SQL As String = "UPDATE Tbl_Termine SET "
        SQL &= " datumVon = @p_dv , datumBis = @p_db, inhalt = @p_txt, farbe = @p_far, erledigt = @p_erl, erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ, "
        SQL &= " serie=1, anzahl = @p_anz, ende=@p_end, muster=@p_mus, nurArbeitstage=@p_arb, schrittweite=@p_wei, tagDesMonats=@p_tdm, wochentage=@p_wot"
        SQL &= " WHERE termin_id = " & termin.getID

        ' The link tables are rebuilt by deleting all rows for this id and inserting the current
        ' lists, so both deletes must run before their matching inserts.
        Dim SQLDelRessource As String = "DELETE from Tbl_TermineRessourcen WHERE termin_id = " & termin.getID
        Dim SQLAddRessource As String = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Dim SQLDelPrimaryRessource As String = "DELETE from Tbl_TerminePrimaryRessourcen WHERE termin_id = " & termin.getID
        Dim SQLAddPrimaryRessource As String = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Try
            Dim DBTyp As String
            DBTyp = gibDatenbanktyp()


            ' Both branches build the same two commands with provider-specific classes; only the
            ' parameter and type classes differ.
            If DBTyp = DBTYP_MYSQL Then
                lTerminCommand = New MySql.Data.MySqlClient.MySqlCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_dv", termin.getDatumVon))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_db", termin.getDatumBis))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_txt", termin.getText))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_far", termin.getFarbe))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_erl", termin.getErledigt))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_erin", termin.getErinnern))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_erinZ", termin.getErinnernZeit))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_anz", termin.getAnzahl))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_end", termin.getEnde))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_mus", termin.getMuster))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_arb", termin.getNurAnArbeitstage))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_wei", termin.getSchrittweite))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_tdm", termin.getTagDesMonats))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_wot", termin.getWochentage))


                ' The insert parameters are created with a type only; their values are filled per
                ' row in the loops below.
                lRessourceCommand = New MySql.Data.MySqlClient.MySqlCommand(SQLAddRessource)
                lRessourceCommand.Connection = globaleConnection
                lRessourceCommand.Parameters.Clear()
                lRessourceCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                lRessourceCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_r_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
            ElseIf DBTyp = DBTYP_OLEDB Then
                lTerminCommand = New System.Data.OleDb.OleDbCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                ' OleDb binds parameters by position rather than by name, so these Add calls must
                ' keep the order of the placeholders in the UPDATE text.
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_dv", termin.getDatumVon))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_db", termin.getDatumBis))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_txt", termin.getText))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_far", termin.getFarbe))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_erl", termin.getErledigt))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_erin", termin.getErinnern))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_erinZ", termin.getErinnernZeit))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_anz", termin.getAnzahl))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_end", termin.getEnde))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_mus", termin.getMuster))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_arb", termin.getNurAnArbeitstage))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_wei", termin.getSchrittweite))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_tdm", termin.getTagDesMonats))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_wot", termin.getWochentage))


                lRessourceCommand = New System.Data.OleDb.OleDbCommand(SQLAddRessource)
                lRessourceCommand.Connection = globaleConnection
                lRessourceCommand.Parameters.Clear()
                lRessourceCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_t_id", System.Data.OleDb.OleDbType.Integer))
                lRessourceCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_r_id", System.Data.OleDb.OleDbType.Integer))
            End If
            ' Both commands are enlisted in the same transaction, so a failure in any later step
            ' can be rolled back together with the column update.
            lTransaction = globaleConnection.BeginTransaction

            lTerminCommand.Transaction = lTransaction
            lRessourceCommand.Transaction = lTransaction

            ' The column update runs first; the delete commands below reuse this command object by
            ' replacing only its CommandText.
            lTerminCommand.ExecuteNonQuery()

            ' damit lTerminCommand weiß worum es geht
            lTerminCommand.CommandText = SQLDelRessource
            lTerminCommand.ExecuteNonQuery()

            ' Example: an appointment with id 12 and resources 3 and 7 ends with exactly the rows
            ' (12,3) and (12,7), whatever it was linked to before.
            For I = 0 To termin.countRessourcen - 1
                lRessourceCommand.Parameters(0).value = termin.getID
                lRessourceCommand.Parameters(1).value = termin.itemRessource(I)
                lRessourceCommand.ExecuteNonQuery()
            Next

            ' damit lTerminCommand weiß worum es geht
            lTerminCommand.CommandText = SQLDelPrimaryRessource
            lTerminCommand.ExecuteNonQuery()

            ' The primary insert uses the same two placeholders, so the parameters created above
            ' are reused with only the statement text swapped.
            lRessourceCommand.CommandText = SQLAddPrimaryRessource
            For I = 0 To termin.countPrimaryRessourcen - 1
                lRessourceCommand.Parameters(0).value = termin.getID
                lRessourceCommand.Parameters(1).value = termin.itemPrimaryRessource(I)
                lRessourceCommand.ExecuteNonQuery()
            Next

            ' Nothing is made permanent before this commit; an exception in any earlier step lands
            ' in the catch block and triggers a rollback.
            lTransaction.Commit()
        Catch er As Exception
            ' A failing rollback is caught separately so its message is added to the report and
            ' the original error is still shown.
            ret = False
            Dim Fehlerstring As String = ""
            Try
                lTransaction.Rollback()
            Catch er2 As Exception
                Fehlerstring &= "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                Fehlerstring &= er2.Message & vbNewLine
            End Try
            Fehlerstring &= "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            Fehlerstring &= er.Message & vbNewLine
            MessageBox.Show(Fehlerstring, "Fehler in DBUpdateTermin (serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Changes only the erledigt column of one row, as a single statement without a transaction.
    ''' </summary>
    Public Function DBUpdateTerminDone(ByVal termin As ClassTermin) As Boolean
        Dim ret As Boolean = True
        Dim lTerminCommand As IDbCommand

        Dim SQL As String = "UPDATE Tbl_Termine SET "
        SQL &= " erledigt = @p5 "
        SQL &= " WHERE termin_id = " & termin.getID

        Try
            Dim DBTyp As String
            DBTyp = gibDatenbanktyp()

            If DBTyp = DBTYP_MYSQL Then

                lTerminCommand = New MySql.Data.MySqlClient.MySqlCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p5", termin.getErledigt))

            ElseIf DBTyp = DBTYP_OLEDB Then

                lTerminCommand = New System.Data.OleDb.OleDbCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p5", termin.getErledigt))

            End If
            ' The number of affected rows is not checked, so the result is True even when no row
            ' carries this id; only an exception gives False.
            lTerminCommand.ExecuteNonQuery()
        Catch er As Exception
            ret = False
            Dim Fehlerstring As String = ""
            Fehlerstring &= "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            Fehlerstring &= er.Message & vbNewLine
            MessageBox.Show(Fehlerstring, "Fehler in DBUpdateTerminDone", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Changes only the three reminder columns of one row and leaves date, text and series fields
    ''' as stored.
    ''' </summary>
    Public Function DBUpdateTerminErinnern(ByVal termin As ClassTermin) As Boolean
        Dim ret As Boolean = True
        Dim lTerminCommand As IDbCommand

        Dim SQL As String = "UPDATE Tbl_Termine SET "
        SQL &= " erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ "
        SQL &= " WHERE termin_id = " & termin.getID

        Try
            Dim DBTyp As String
            DBTyp = gibDatenbanktyp()

            If DBTyp = DBTYP_MYSQL Then

                lTerminCommand = New MySql.Data.MySqlClient.MySqlCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_erin", termin.getErinnern))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_erinZ", termin.getErinnernZeit))
                lTerminCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_wErinZ", termin.getWiederErinnernZeit))

            ElseIf DBTyp = DBTYP_OLEDB Then

                lTerminCommand = New System.Data.OleDb.OleDbCommand(SQL)
                lTerminCommand.Connection = globaleConnection
                lTerminCommand.Parameters.Clear()

                '-- Termineigenschaften Setzen --
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_erin", termin.getErinnern))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_erinZ", termin.getErinnernZeit))
                lTerminCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))

            End If
            ' As in DBUpdateTerminDone, the result depends only on whether an exception occurs,
            ' not on the affected row count.
            lTerminCommand.ExecuteNonQuery()
        Catch er As Exception
            ret = False
            Dim Fehlerstring As String = ""
            Fehlerstring &= "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            Fehlerstring &= er.Message & vbNewLine
            MessageBox.Show(Fehlerstring, "Fehler in DBUpdateTerminErinnnern", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>function used to check about corruption dates
    ''' without ressource  
    ''' </summary>
    ''' <returns>count corrupted dates</returns>
    Public Function DBCheckTermine() As Integer
        ' Counts every row the query returns, so the result is the number of appointments found
        ' without a resource, not the number updated successfully.
        Dim lCounter As Integer = 0
        Dim lTerminCommand As IDbCommand

        Dim lReaderTermine As IDataReader

        Dim lTermin As ClassTermin
        Dim lSerienTermin As ClassSerienTermin

        Dim I As Integer

        Dim dbLoadCommand As String

        Dim idxAktREs As Integer

        Dim myTerminMngList As New ArrayList()

        Dim tw As System.IO.StreamWriter

        ' Selects appointments with no link row through a correlated NOT IN; this text is used for
        ' OleDb, while MySQL gets an equivalent LEFT JOIN below.
        dbLoadCommand = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, "
        dbLoadCommand &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage, t.wiederErinnernZeit "
        dbLoadCommand &= " FROM Tbl_Termine t WHERE "

        dbLoadCommand &= " t.termin_id not in (SELECT termin_id FROM Tbl_TermineRessourcen WHERE "
        dbLoadCommand &= " t.termin_id = termin_id) "

        Try
            ' The check appends to the log file under the application path, so earlier runs stay
            ' in the file and each run adds a block framed by Start and End lines.
            tw = IO.File.AppendText(getAppPath() & DBlogDateiName)

            Dim DBTyp As String
            DBTyp = gibDatenbanktyp()

            If DBTyp = DBTYP_MYSQL Then

                ' Rows of t1 with no join partner in t2 have a NULL t2.Termin_id; the column list
                ' keeps the same order as the OleDb query, so ordinal 8 is serie in both.
                dbLoadCommand = "SELECT t1.termin_id, t1.datumVon, t1.datumBis, t1.inhalt, t1.farbe, t1.erledigt, t1.erinnern, t1.erinnernZeit, "
                dbLoadCommand &= " t1.serie, t1.anzahl, t1.ende, t1.muster, t1.nurArbeitstage, t1.schrittweite, t1.tagDesMonats, t1.wochentage, t1.wiederErinnernZeit "
                dbLoadCommand &= " FROM Tbl_Termine t1"
                dbLoadCommand &= " LEFT JOIN Tbl_TermineRessourcen t2 ON t1.Termin_id = t2.Termin_id"
                dbLoadCommand &= "  WHERE(t2.Termin_id Is NULL)"

                lTerminCommand = New MySql.Data.MySqlClient.MySqlCommand(dbLoadCommand)
                lTerminCommand.Connection = globaleConnection
            ElseIf DBTyp = DBTYP_OLEDB Then

                lTerminCommand = New System.Data.OleDb.OleDbCommand(dbLoadCommand)
                lTerminCommand.Connection = globaleConnection

            End If

            tw.WriteLine(vbNewLine & "-------------------------------------------------------------")
            tw.Write(i18n("Date check: "))
            tw.WriteLine(i18n("at %0 %1 ", Date.Now.ToLongTimeString, Date.Now.ToLongDateString))
            tw.WriteLine(i18n("---%0------------------------------------------------------", i18n("Start")))

            ' Each repaired appointment is linked to this single resource id, read once before the
            ' loop.
            idxAktREs = getNotRessourceID()


            ' The reader keeps the shared connection busy, which is why the updates are collected
            ' in myTerminMngList and run only after it is closed.
            lReaderTermine = lTerminCommand.ExecuteReader(CommandBehavior.Default)

            Do While lReaderTermine.Read
                lCounter += 1

                ' Column 8 is serie: 0 builds a plain ClassTermin with only the common fields, any
                ' other value builds a ClassSerienTermin that also reads the repetition fields.
                If lReaderTermine.GetInt32(8) = 0 Then ' normaler Termin

                    lTermin = New ClassTermin()

                    lTermin.setID(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("termin_id")))
                    lTermin.setDatumVon(lReaderTermine.GetDateTime(lReaderTermine.GetOrdinal("datumVon")))
                    lTermin.setDatumBis(lReaderTermine.GetDateTime(lReaderTermine.GetOrdinal("datumBis")))

                    lTermin.setText(lReaderTermine.GetString(lReaderTermine.GetOrdinal("inhalt")))
                    lTermin.setFarbe(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("farbe")))

                    lTermin.setErledigt(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erledigt")))
                    lTermin.setErinnern(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erinnern")))
                    lTermin.setErinnernZeit(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erinnernZeit")))
                    lTermin.setWiederErinnernZeit(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("wiederErinnernZeit")))

                    ' The list holds only this resource, so DBUpdateTermin later replaces the
                    ' empty link set with this one row.
                    lTermin.addRessource(idxAktREs)

                    tw.WriteLine(lTermin.getEintragListeKurz)

                    myTerminMngList.Add(lTermin)

                Else ' serientermin

                    lSerienTermin = New ClassSerienTermin()
                    lSerienTermin.setID(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("termin_id")))
                    lSerienTermin.setDatumVon(lReaderTermine.GetDateTime(lReaderTermine.GetOrdinal("datumVon")))
                    lSerienTermin.setDatumBis(lReaderTermine.GetDateTime(lReaderTermine.GetOrdinal("datumBis")))
                    lSerienTermin.setText(lReaderTermine.GetString(lReaderTermine.GetOrdinal("inhalt")))
                    lSerienTermin.setFarbe(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("farbe")))

                    lSerienTermin.setErledigt(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erledigt")))
                    lSerienTermin.setErinnern(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erinnern")))
                    lSerienTermin.setErinnernZeit(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("erinnernZeit")))
                    lSerienTermin.setWiederErinnernZeit(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("wiederErinnernZeit")))

                    lSerienTermin.setAnzahl(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("anzahl")))
                    ' ende and muster are stored as integers and cast straight to the enums of
                    ' ClassSerienTermin.
                    lSerienTermin.setEnde(CType(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    lSerienTermin.setMuster(CType(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("muster")), ClassSerienTermin.musterwerte))

                    ' nurArbeitstage is stored as an integer; any nonzero value becomes True.
                    lSerienTermin.setNurAnArbeitstage(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("nurArbeitstage")) <> 0)
                    lSerienTermin.setSchrittweite(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("schrittweite")))
                    lSerienTermin.setTagDesMonats(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("tagDesMonats")))
                    lSerienTermin.setWochentage(lReaderTermine.GetInt32(lReaderTermine.GetOrdinal("wochentage")))

                    lSerienTermin.addRessource(idxAktREs)

                    tw.WriteLine(lSerienTermin.getEintragListeKurz)

                    myTerminMngList.Add(lSerienTermin)
                End If
            Loop

            ' The reader is closed here so the shared connection can run the updates; the Finally
            ' block checks IsClosed again, so this close is not repeated.
            If Not lReaderTermine Is Nothing Then
                If Not lReaderTermine.IsClosed Then
                    lReaderTermine.Close()
                End If
            Else
            End If

            ' Each collected appointment goes through DBUpdateTermin, which shows its own message
            ' box on failure and does not stop this loop.
            For I = 0 To myTerminMngList.Count - 1
                DBUpdateTermin(myTerminMngList.Item(I))
            Next

            tw.WriteLine("-------------------------------------------------------------")
            ' lCounter includes every row read, including those whose update failed.
            tw.WriteLine(i18n("%0 corrupted dates found.", lCounter))
            tw.WriteLine(i18n("---%0------------------------------------------------------", i18n("End")))


        Catch er As Exception
            MessageBox.Show(er.Message, "Fehler in DBCheckTermine", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Flush and close run whether or not an exception occurred, so the lines written so
            ' far reach the log file.
            If Not tw Is Nothing Then
                tw.Flush()
                tw.Close()
            End If
            If Not lReaderTermine Is Nothing Then
                If Not lReaderTermine.IsClosed Then
                    lReaderTermine.Close()
                End If
            Else
            End If
        End Try

        Return lCounter
    End Function

    ''' <summary>Ressource Nicht zugeordnete Termine in die Datenbank hinzufügen
    ''' </summary>
    Private Function DBNotRessourceHinzufuegen() As Boolean
        ' Returns False only when an exception occurs; finding the resource already present counts
        ' as success.
        Dim ret As Boolean = True

        Dim SQLCheck As String
        Dim SQLInsertRes As String

        Dim cmdNotResTest As IDbCommand
        Dim drCheck As IDataReader

        ' The resource is recognized by its name alone, so any row with exactly this name counts
        ' as existing.
        SQLCheck = "Select * FROM Tbl_Ressourcen WHERE Name = 'Nicht zugeordnete Termine'"
        SQLInsertRes = "INSERT INTO Tbl_Ressourcen (kategorie_id, stufe, name, farbe, "
        SQLInsertRes &= "anzahlPrimary, reihenfolge, zeitintervall ) "
        ' Fixed column values for the new resource; reihenfolge 99 and zeitintervall 30 are
        ' literals here, not read from settings.
        SQLInsertRes &= "VALUES (1,1,'Nicht zugeordnete Termine',-65536,0,99,30)"

        Try
            Dim DBTyp As String
            DBTyp = gibDatenbanktyp()

            If DBTyp = DBTYP_MYSQL Then
                cmdNotResTest = New MySql.Data.MySqlClient.MySqlCommand(SQLCheck)
                cmdNotResTest.Connection = globaleConnection
            ElseIf DBTyp = DBTYP_OLEDB Then
                cmdNotResTest = New System.Data.OleDb.OleDbCommand(SQLCheck)
                cmdNotResTest.Connection = globaleConnection
            Else
                cmdNotResTest = New System.Data.OleDb.OleDbCommand("")
            End If

            ' Read returning False means no row has this name, which is the only case where an
            ' insert follows.
            drCheck = cmdNotResTest.ExecuteReader(CommandBehavior.Default)
            'Falls es die Ressource noch nicht gibt, füge diese hinzu.
            If Not drCheck.Read Then
                ' The reader must be closed before the same command and connection can run the
                ' INSERT.
                If Not drCheck Is Nothing Then
                    If Not drCheck.IsClosed Then
                        drCheck.Close()
                    End If
                Else
                End If
                cmdNotResTest.CommandText = SQLInsertRes
                cmdNotResTest.ExecuteNonQuery()
                ' updateRessourcen is called only after an insert; when the resource already
                ' exists nothing changes.
                updateRessourcen()
            End If
        Catch er As Exception
            MessageBox.Show(er.Message, "Fehler in NotRessourceHinzufuegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ret = False
        Finally
            ' Closes the reader on the path where a row was found, and on errors, since the insert
            ' path has already closed it.
            If Not drCheck Is Nothing Then
                If Not drCheck.IsClosed Then
                    drCheck.Close()
                End If
            End If
        End Try

        Return ret
    End Function

    ''' <summary>Erzeuge Termine
    ''' Funktion zum erzeugen von Terminen (Für jede Ressource werden Termine in die Datenbank übertragen).
    ''' </summary>
    ''' <param name="anzahlTermine">Anzahl welche erzeugt wird je Ressource.</param>
    Public Sub DBErzeugeTermine(ByVal anzahlTermine As Integer)
        ' Skips the resource whose id equals getNotRessourceID, so test entries go only to regular
        ' resources; each other resource gets anzahlTermine entries numbered 0 upward.
        Dim i As Integer
        Dim j As Integer
        Dim aRes As ClassRessource
        Dim neuTermin As ClassTermin

        For i = 0 To getAlleRessourcen.Count - 1
            aRes = getAlleRessourcen.Item(i)
            ' getNotRessourceID is called again for every resource, and getAlleRessourcen is read
            ' again for each item.
            If Not aRes.getID = getNotRessourceID() Then
                ' With anzahlTermine = 0 or less, this inner loop does not run and nothing is
                ' inserted.
                For j = 0 To anzahlTermine - 1
                    neuTermin = DBErzeugeTermin(aRes, j)
                    DBInsertTermin(neuTermin)
                Next
            End If
        Next
    End Sub

    ''' <summary>Funktion zum erzeugen von Terminen (Für jede Ressource wird ein Termine in die Datenbank übertragen).
    ''' </summary>
    ''' <param name="aRes">Ressourcen welchen der Termin erzeugt wird.</param>
    ''' <param name="aNumber">Interne Nummerierung.</param>
    Private Function DBErzeugeTermin(ByVal aRes As ClassRessource, ByVal aNumber As Integer) As ClassTermin
        ' Builds one test appointment for today in memory; the caller stores it.
        Dim i As Integer

        Dim aTermin As New ClassTermin()
        Dim aTerminStart As String = ""
        Dim auxPrimaryRes As ClassRessource

        aTermin.addRessource(aRes.getID)
        ' For a resource that is not primary, each of its getAnzahlPrimary primary resources is
        ' added as well, so the appointment shows up for all of them.
        If Not aRes.isPrimary Then
            For i = 0 To aRes.getAnzahlPrimary - 1
                auxPrimaryRes = aRes.getPrimaryRessourcen.Item(i)
                aTermin.addPrimaryRessource(auxPrimaryRes.getID)
            Next
        End If

        ' The hour is 9 plus the number, stored as text; aNumber 0 gives "9" and aNumber 3 gives
        ' "12".
        aTerminStart = 9 + aNumber
        ' With aNumber 3 the text becomes today's date followed by "12:00" and "12:15", so each
        ' entry lasts 15 minutes, one hour after the previous one; CDate parses it with the
        ' current culture, and numbers above 14 give hours past 23 that do not form a valid time.
        aTermin.setDatumVon(CDate(Format(Today(), "dd.MM.yyyy") & " " & aTerminStart & ":00"))
        aTermin.setDatumBis(CDate(Format(Today(), "dd.MM.yyyy") & " " & aTerminStart & ":15"))

        ' The visible number is one higher than aNumber, so the first entry reads "Nummer 1".
        aTermin.setText("Dies ist der Testtermin Nummer " & aNumber + 1)

        ' Assigning to the function name sets the return value.
        DBErzeugeTermin = aTermin
    End Function


End Module
