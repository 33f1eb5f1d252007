' Writes appointment changes to Tbl_Termine and its two resource link tables, on either a MySQL or
' an OLE DB connection held in globaleConnection. The full update replaces the row and both
' resource link sets inside one transaction, then refreshes the in-memory appointment lists.
' Smaller updates change only the done flag, the reminder fields or LastChange. A check routine
' finds appointments with no resource link, assigns them the "not assigned" resource through the
' full update, and logs them to a text file. Further helpers create that resource if it is missing
' and generate test appointments for every resource.
Imports System.IO
Imports System.Net.Mail
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

    ''' <summary>
    ''' Log file name that DBCheckTermine appends to the getAppPath() result; each check run appends
    ''' a block to this file rather than replacing it.
    ''' </summary>
    Public Const DBlogDateiName As String = "Terminliste.txt"


#Region "Termine"



    ''' <summary>
    ''' Returns True once the transaction has committed; errors after the commit, while refreshing
    ''' the lists, are shown but leave the result True because the data is already stored.
    ''' SkipComplAppList lets a caller skip the remove-and-reload of the complete appointment list.
    ''' </summary>
    Public Function DBUpdateTermin(ByVal termin As ClassSerienTermin, Optional ByVal SkipComplAppList As Boolean = False) As Boolean
        Dim i As Integer
        Dim command As IDbCommand
        Dim commandInsRess As IDbCommand

        Dim aTransaction As IDbTransaction
        Dim success As Boolean = True
        Dim sql As String
        Dim sqlDeletePrimRess As String
        Dim sqlDeleteRess As String
        Dim sqlInsertRess As String
        Dim sqlInsertPrimRess As String

        Dim sRess As String = ""
        Dim sPrimRess As String = ""

        ' Builds the two resource strings that are written into the PriRessourcen and Ressourcen
        ' columns alongside the link table rows.
        Call SetRessourceWhitoutRelation(termin, sRess, sPrimRess)

        ' Every call writes serie=1 and all recurrence fields, whatever kind of appointment is
        ' passed. The id is concatenated into the text, while all other values go through
        ' parameters.
        sql = "UPDATE Tbl_Termine SET " _
            & " datumVon = @p_dv , datumBis = @p_db, inhalt = @p_txt, farbe = @p_far, erledigt = @p_erl, erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ, "
        'Hier alle Serieoptionen ergänzen
        sql = sql _
        & " serie=1, anzahl = @p_anz, ende=@p_end, muster=@p_mus, nurArbeitstage=@p_arb, schrittweite=@p_wei, tagDesMonats=@p_tdm, wochentage=@p_wot, pat_nr_ais = @p_nr_ais, pat_name_text=@p_patnam , PrivatPat=@p_PrivatPat, OutlookID=@p_OutlookID, LastChange=@p_LastChange, PriRessourcen=@p_PriRessource, " _
            & "Ressourcen=@p_Ressource, isWebTermin=@p_WebTermin, PatWebID=@p_PatWebID WHERE termin_id = " & termin.getID()

        ' The link rows are replaced rather than compared: all old rows for this id are deleted,
        ' then one row is inserted per current resource.
        sqlDeleteRess = "DELETE from Tbl_TermineRessourcen WHERE termin_id = " & termin.getID()
        sqlInsertRess = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        sqlDeletePrimRess = "DELETE from Tbl_TerminePrimaryRessourcen WHERE termin_id = " & termin.getID()
        sqlInsertPrimRess = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Try
            ' Both branches must give command and commandInsRess the same parameter set in the
            ' same order, because the shared code below only sets CommandText and the values at
            ' positions 0 and 1.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    ' MySqlClient takes named parameters with a "?" prefix, so the "@"
                    ' placeholders are rewritten before the command is created.
                    sql = sql.Replace("@", "?")
                    command = New MySqlCommand(sql)
                    command.Connection = globaleConnection
                    command.Parameters.Clear()
                    command.Parameters.Add(New MySqlParameter("?p_dv", termin.getDatumVon()))
                    command.Parameters.Add(New MySqlParameter("?p_db", termin.getDatumBis()))
                    command.Parameters.Add(New MySqlParameter("?p_txt", termin.getText()))
                    command.Parameters.Add(New MySqlParameter("?p_far", termin.getFarbe()))
                    command.Parameters.Add(New MySqlParameter("?p_erl", termin.getErledigt()))
                    command.Parameters.Add(New MySqlParameter("?p_erin", termin.getErinnern()))
                    command.Parameters.Add(New MySqlParameter("?p_erinZ", termin.getErinnernZeit()))
                    command.Parameters.Add(New MySqlParameter("?p_wErinZ", termin.getWiederErinnernZeit()))
                    command.Parameters.Add(New MySqlParameter("?p_anz", termin.getAnzahl()))
                    command.Parameters.Add(New MySqlParameter("?p_end", termin.getEnde()))
                    command.Parameters.Add(New MySqlParameter("?p_mus", termin.getMuster()))
                    command.Parameters.Add(New MySqlParameter("?p_arb", termin.getNurAnArbeitstage()))
                    command.Parameters.Add(New MySqlParameter("?p_wei", termin.getSchrittweite()))
                    command.Parameters.Add(New MySqlParameter("?p_tdm", termin.getTagDesMonats()))
                    command.Parameters.Add(New MySqlParameter("?p_wot", termin.getWochentage()))
                    command.Parameters.Add(New MySqlParameter("?p_nr_ais", termin.Pat_NR_AIS))
                    command.Parameters.Add(New MySqlParameter("?p_patnam", termin.PatName_text))
                    command.Parameters.Add(New MySqlParameter("?p_PrivatPat", termin.PrivatPatient))
                    command.Parameters.Add(New MySqlParameter("?p_OutlookID", termin.OutlookID))
                    ' The timestamp is taken at the time of the update. MySQL receives a Date
                    ' value, while the OLE DB branch passes the same moment as a string.
                    command.Parameters.Add(New MySqlParameter("?p_LastChange", Date.Now))
                    command.Parameters.Add(New MySqlParameter("?p_PriRessource", sRess))
                    command.Parameters.Add(New MySqlParameter("?p_Ressource", sPrimRess))
                    command.Parameters.Add(New MySqlParameter("?p_WebTermin", termin.isWebTermin))
                    command.Parameters.Add(New MySqlParameter("?p_PatWebID", termin.PatWebID))


                    ' The insert command is prepared once with typed, empty parameters and then
                    ' reused for every link row, with only its values changing.
                    sqlInsertRess = sqlInsertRess.Replace("@", "?")
                    commandInsRess = New MySqlCommand(sqlInsertRess)
                    commandInsRess.Connection = globaleConnection
                    commandInsRess.Parameters.Clear()
                    commandInsRess.Parameters.Add(New MySqlParameter("?p_t_id", MySqlDbType.Int32))
                    commandInsRess.Parameters.Add(New MySqlParameter("?p_r_id", MySqlDbType.Int32))

                Case DBTYP_OLEDB
                    ' OLE DB binds parameters by position, not by name, so these Add calls must
                    ' keep exactly the order of the placeholders in the UPDATE text.
                    command = New OleDbCommand(sql)
                    command.Connection = globaleConnection
                    command.Parameters.Clear()
                    command.Parameters.Add(New OleDbParameter("@p_dv", termin.getDatumVon()))
                    command.Parameters.Add(New OleDbParameter("@p_db", termin.getDatumBis()))
                    command.Parameters.Add(New OleDbParameter("@p_txt", termin.getText()))
                    command.Parameters.Add(New OleDbParameter("@p_far", termin.getFarbe()))
                    command.Parameters.Add(New OleDbParameter("@p_erl", termin.getErledigt()))
                    command.Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern()))
                    command.Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit()))
                    command.Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit()))
                    command.Parameters.Add(New OleDbParameter("@p_anz", termin.getAnzahl()))
                    command.Parameters.Add(New OleDbParameter("@p_end", termin.getEnde()))
                    command.Parameters.Add(New OleDbParameter("@p_mus", termin.getMuster()))
                    command.Parameters.Add(New OleDbParameter("@p_arb", termin.getNurAnArbeitstage()))
                    command.Parameters.Add(New OleDbParameter("@p_wei", termin.getSchrittweite()))
                    command.Parameters.Add(New OleDbParameter("@p_tdm", termin.getTagDesMonats()))
                    command.Parameters.Add(New OleDbParameter("@p_wot", termin.getWochentage()))
                    command.Parameters.Add(New OleDbParameter("@p_nr_ais", termin.Pat_NR_AIS))
                    command.Parameters.Add(New OleDbParameter("@p_patnam", termin.PatName_text()))
                    command.Parameters.Add(New OleDbParameter("@p_PrivatPat", termin.PrivatPatient()))
                    command.Parameters.Add(New OleDbParameter("@p_OutlookID", termin.OutlookID()))
                    command.Parameters.Add(New OleDbParameter("@p_LastChange", Date.Now.ToString()))
                    command.Parameters.Add(New OleDbParameter("@p_PriRessource", sRess))
                    command.Parameters.Add(New OleDbParameter("@p_Ressource", sPrimRess))
                    command.Parameters.Add(New OleDbParameter("@p_WebTermin", termin.isWebTermin))
                    command.Parameters.Add(New OleDbParameter("@p_PatWebID", termin.PatWebID))


                    commandInsRess = New OleDbCommand(sqlInsertRess)
                    commandInsRess.Connection = globaleConnection
                    commandInsRess.Parameters.Clear()
                    commandInsRess.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    commandInsRess.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))
            End Select

            ' The transaction starts only after both commands are built, so a failure while
            ' building them leaves aTransaction as Nothing. The Rollback in the catch block is
            ' therefore wrapped in its own Try.
            aTransaction = globaleConnection.BeginTransaction()
            command.Transaction = aTransaction
            commandInsRess.Transaction = aTransaction

            ' Order inside the transaction: update the row, delete and reinsert the normal
            ' resources, then delete and reinsert the primary resources. A failure at any step
            ' rolls back all of them.
            command.ExecuteNonQuery()

            'alte Ressourcen löschen
            command.CommandText = sqlDeleteRess
            ' The main command object is reused for the deletes by swapping its CommandText; its
            ' parameter collection still holds the UPDATE values.
            command.ExecuteNonQuery()
            'Ressourcen hinzufügen
            For i = 0 To termin.countRessourcen() - 1
                ' For example, with three resources the loop runs for i = 0, 1 and 2 and inserts
                ' three rows, each pairing the appointment id with one resource id. With no
                ' resources it inserts nothing, and only the delete takes effect.
                commandInsRess.Parameters(0).value = termin.getID()
                commandInsRess.Parameters(1).value = termin.itemRessource(i)
                commandInsRess.ExecuteNonQuery()
            Next

            'alte PrimaryRessourcen löschen
            command.CommandText = sqlDeletePrimRess
            command.ExecuteNonQuery()
            'Ressourcen hinzufügen
            commandInsRess.CommandText = sqlInsertPrimRess
            For i = 0 To termin.countPrimaryRessourcen() - 1
                commandInsRess.Parameters(0).value = termin.getID()
                commandInsRess.Parameters(1).value = termin.itemPrimaryRessource(i)
                commandInsRess.ExecuteNonQuery()
            Next

            aTransaction.Commit()
            ' Steps after the commit are in their own Try so that a list refresh failure cannot
            ' reach the outer catch and trigger a rollback of a transaction that has already been
            ' committed.
            Try
                Call DBGlobTermList_AddChange(termin.getID())

                ' The appointment is reloaded from the database by id before it is added again, so
                ' the list holds the stored state rather than the object passed in.
                If GlobaleTerminListe AndAlso SkipComplAppList = False Then
                    Call ComplAppList_DelAppointment(termin)
                    Call ComplAppList_AddAppointment(DBGetTerminZuID(termin.getID(), Nothing, False))
                End If
            Catch exNachCommit As Exception
                MessageBox.Show(exNachCommit.Message, "Fehler in DBUpdateTermin (serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        Catch ex As Exception
            ' Any failure up to and including the commit ends here; rollback errors are listed
            ' first in the message, followed by the original error.
            success = False
            Dim ausgabe As String = ""

            Try
                aTransaction.Rollback()
            Catch ex2 As Exception
                ausgabe = ausgabe & "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                ausgabe = ausgabe & ex2.Message & vbNewLine
            End Try
            ausgabe = ausgabe & "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            ausgabe = ausgabe & ex.Message & vbNewLine

            MessageBox.Show(ausgabe, "Fehler in DBUpdateTermin (serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
        Return success
    End Function

    ''' <summary>
    ''' Writes only the done flag, as an integer, without a transaction and without refreshing the
    ''' appointment lists. It returns False after showing the error.
    ''' </summary>
    Public Function DBUpdateTerminDone(ByVal termin As ClassTermin) As Boolean
        Dim command As IDbCommand
        Dim success As Boolean = True
        Dim sql As String
        sql = "UPDATE Tbl_Termine SET " _
         & " erledigt = @p5 " _
             & " WHERE termin_id = " & termin.getID()
        Try
            command = DBSetSQLCommand(sql, globaleConnection)

            Call DBSetSQLParameterInt(command, "@p5", termin.getErledigt())

            command.ExecuteNonQuery()
        Catch ex As Exception
            success = False
            Dim ausgabe As String = ""
            ausgabe = ausgabe & "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            ausgabe = ausgabe & ex.Message & vbNewLine

            MessageBox.Show(ausgabe, "Fehler in DBUpdateTerminDone", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

        Return success
    End Function

    ''' <summary>
    ''' Writes the three reminder fields with the same per-database parameter handling as
    ''' DBUpdateTermin. It also leaves the appointment lists untouched.
    ''' </summary>
    Public Function DBUpdateTerminErinnern(ByVal termin As ClassTermin) As Boolean
        Dim command As IDbCommand
        Dim success As Boolean = True
        Dim sql As String
        sql = "UPDATE Tbl_Termine SET " _
         & " erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ " _
             & " WHERE termin_id = " & termin.getID()
        Try
            ' As in DBUpdateTermin, the OLE DB parameters must follow the placeholder order erin,
            ' erinZ, wErinZ.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sql = sql.Replace("@", "?")
                    command = New MySqlCommand(sql)
                    command.Connection = globaleConnection
                    command.Parameters.Clear()
                    command.Parameters.Add(New MySqlParameter("?p_erin", termin.getErinnern()))
                    command.Parameters.Add(New MySqlParameter("?p_erinZ", termin.getErinnernZeit()))
                    command.Parameters.Add(New MySqlParameter("?p_wErinZ", termin.getWiederErinnernZeit()))
                Case DBTYP_OLEDB
                    command = New OleDbCommand(sql)
                    command.Connection = globaleConnection
                    command.Parameters.Clear()
                    command.Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern()))
                    command.Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit()))
                    command.Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit()))
            End Select
            command.ExecuteNonQuery()
        Catch ex As Exception
            success = False
            Dim ausgabe As String = ""
            ausgabe = ausgabe & "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            ausgabe = ausgabe & ex.Message & vbNewLine

            MessageBox.Show(ausgabe, "Fehler in DBUpdateTerminErinnnern", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

        Return success
    End Function

    ''' <summary>
    ''' Stores the given date rather than the current time, then records the change and reloads the
    ''' appointment into the complete list when GlobaleTerminListe is set.
    ''' </summary>
    Public Function DBUpdateTerminLastChange(ByVal termin As ClassTermin, ByVal LastChange As Date) As Boolean
        Dim command As IDbCommand
        Dim success As Boolean = True
        Dim sql As String
        sql = "UPDATE Tbl_Termine SET " _
         & " LastChange = @p1 " _
             & " WHERE termin_id = " & termin.getID()
        Try
            command = DBSetSQLCommand(sql, globaleConnection)

            Call DBSetSQLParameterDat(command, "@p1", LastChange)
            command.ExecuteNonQuery()
            ' These calls sit in the same Try as the UPDATE, and there is no transaction. A
            ' refresh failure is therefore reported as a LastChange error and returns False, even
            ' though the UPDATE has already run.
            Call DBGlobTermList_AddChange(termin.getID())
            If GlobaleTerminListe Then
                Call ComplAppList_DelAppointment(termin)
                Call ComplAppList_AddAppointment(DBGetTerminZuID(termin.getID(), Nothing, False))
            End If
        Catch ex As Exception
            success = False
            Dim ausgabe As String = ""
            ausgabe = ausgabe & "Fehler: Update LastChange!" & vbNewLine
            ausgabe = ausgabe & ex.Message & vbNewLine

            MessageBox.Show(ausgabe, "Fehler in DBUpdateTerminLastChange", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

        Return success
    End Function

    'Überprüft nur alle Termine, die einer Ressourcenzuordnung bedürfen
    Public Function DBCheckTermine() As Integer
        ' Returns the number of appointments found without any row in Tbl_TermineRessourcen, and
        ' links each of them to the "not assigned" resource. On an error it returns the count
        ' reached so far.
        Dim command As IDbCommand
        Dim reader As IDataReader

        Dim strAusgabe As String
        Dim sql As String
        Dim i As Integer
        Dim ausgabe As Integer = 0
        Dim notRessource As Integer
        Dim liste As New ArrayList

        Dim sw As StreamWriter

        ' Column positions matter: serie is index 8 (termin_id 0 through erinnernZeit 7), and the
        ' loop reads it by position. wiederErinnernZeit is not selected, so the rebuilt objects do
        ' not carry it.
        sql = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, "
        sql = sql & " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sql = sql & " FROM Tbl_Termine t WHERE "
        sql = sql & " t.termin_id not in (SELECT termin_id FROM Tbl_TermineRessourcen WHERE "
        sql = sql & " t.termin_id = termin_id) "
        Try
            ' The log file is opened before the query so that the Finally block can flush and
            ' close it on every path.
            sw = File.AppendText(getAppPath() & DBlogDateiName)
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    command = New MySqlCommand(sql)
                    command.Connection = globaleConnection
                Case DBTYP_OLEDB
                    command = New OleDbCommand(sql)
                    command.Connection = globaleConnection
            End Select

            sw.WriteLine(vbNewLine & "-------------------------------------------------------------")
            sw.Write(i18n("Date check: "))
            sw.WriteLine(i18n("at %0 %1 ", Date.Now.ToLongTimeString(), Date.Now.ToLongDateString()))
            sw.WriteLine(i18n("---%0------------------------------------------------------", i18n("Start")))

            Dim termin As ClassSerienTermin
            Dim fixTermin As ClassTermin
            ' The id is fetched once before reading and then attached to every appointment that
            ' was found.
            notRessource = getNotRessourceID()
            reader = command.ExecuteReader(CommandBehavior.Default)

            While reader.Read()
                ausgabe = ausgabe + 1
                ' serie = 0 builds a plain appointment from the first eight columns; any other
                ' value also reads the recurrence columns. For example, a row with serie 1 and
                ' muster 2 becomes a series object with Muster 2.
                If reader.GetInt32(8) = 0 Then
                    fixTermin = New ClassTermin()
                    fixTermin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    fixTermin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    fixTermin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    fixTermin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    fixTermin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    fixTermin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    fixTermin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    fixTermin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    ' The resource is only added to the object here; it reaches the database later
                    ' through DBUpdateTermin, which rewrites the link rows.
                    fixTermin.addRessource(notRessource)
                    sw.WriteLine(fixTermin.getEintragListeKurz())
                    liste.Add(fixTermin)
                Else
                    termin = New ClassSerienTermin()

                    termin.setID(reader.GetInt32(reader.GetOrdinal("termin_id")))
                    termin.setDatumVon(reader.GetDateTime(reader.GetOrdinal("datumVon")))
                    termin.setDatumBis(reader.GetDateTime(reader.GetOrdinal("datumBis")))
                    termin.setText(reader.GetString(reader.GetOrdinal("inhalt")))
                    termin.setFarbe(reader.GetInt32(reader.GetOrdinal("farbe")))
                    termin.setErledigt(reader.GetInt32(reader.GetOrdinal("erledigt")))
                    termin.setErinnern(reader.GetInt32(reader.GetOrdinal("erinnern")))
                    termin.setErinnernZeit(reader.GetInt32(reader.GetOrdinal("erinnernZeit")))
                    termin.setAnzahl(reader.GetInt32(reader.GetOrdinal("anzahl")))
                    termin.setEnde(reader.GetInt32(reader.GetOrdinal("ende")))
                    termin.setMuster(reader.GetInt32(reader.GetOrdinal("muster")))
                    termin.setNurAnArbeitstage(reader.GetInt32(reader.GetOrdinal("nurArbeitstage")))
                    termin.setSchrittweite(reader.GetInt32(reader.GetOrdinal("schrittweite")))
                    termin.setTagDesMonats(reader.GetInt32(reader.GetOrdinal("tagDesMonats")))
                    termin.setWochentage(reader.GetInt32(reader.GetOrdinal("wochentage")))

                    termin.addRessource(notRessource)
                    sw.WriteLine(termin.getEintragListeKurz())

                    liste.Add(termin)
                End If
            End While
            ' The reader is closed before the updates because DBUpdateTermin runs its own commands
            ' on the same globaleConnection.
            If (Not reader Is Nothing) Then
                If (Not reader.IsClosed()) Then
                    reader.Close()
                End If
            End If

            ' Each update is its own transaction, so one failure does not undo the others.
            ' Failures are shown by DBUpdateTermin itself and do not stop this loop.
            For i = 0 To liste.Count - 1
                Call DBUpdateTermin(liste.Item(i))
            Next
            sw.WriteLine("-------------------------------------------------------------")
            ' The logged number counts rows found, not successful updates. For example, 3 rows
            ' found logs "3 corrupted dates found." and returns 3.
            sw.WriteLine(i18n("%0 corrupted dates found.", ausgabe))
            sw.WriteLine(i18n("---%0------------------------------------------------------", i18n("End")))
        Catch ex As Exception
            strAusgabe = ex.Message
            MessageBox.Show(strAusgabe, "Fehler in DBCheckTermine", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If (Not sw Is Nothing) Then
                sw.Flush()
                sw.Close()
            End If
            If (Not reader Is Nothing) Then
                If (Not reader.IsClosed()) Then
                    reader.Close()
                End If
            End If
        End Try
        Return ausgabe
    End Function

    'Nicht Ressource (Liste für nicht zugeordnete Termine)
    Private Function DBNotRessourceHinzufuegen() As Boolean
        ' Ensures a resource with the fixed name "Nicht zugeordnete Termine" exists by looking it
        ' up by name and inserting it only when no row comes back. It returns False only on an
        ' exception.
        Dim command As IDbCommand
        Dim reader As IDataReader

        Dim success As Boolean = True
        Dim sqlSelect As String
        Dim sqlInsert As String

        ' The lookup goes by display name, so renaming that resource in the table would lead to a
        ' second one being inserted on the next call.
        sqlSelect = "Select * FROM Tbl_Ressourcen WHERE Name = 'Nicht zugeordnete Termine'"

        sqlInsert = "INSERT INTO Tbl_Ressourcen (kategorie_id, stufe, name, farbe, "
        sqlInsert = sqlInsert & "anzahlPrimary, reihenfolge, zeitintervall ) "
        ' Inserts fixed values: kategorie 1, stufe 1, anzahlPrimary 0, reihenfolge 99 and
        ' zeitintervall 30.
        sqlInsert = sqlInsert & "VALUES (1,1,'Nicht zugeordnete Termine',-65536,0,99,30)"
        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    command = New MySqlCommand(sqlSelect)
                    command.Connection = globaleConnection
                Case DBTYP_OLEDB
                    command = New OleDbCommand(sqlSelect)
                    command.Connection = globaleConnection
            End Select

            reader = command.ExecuteReader(CommandBehavior.Default)

            ' The reader is closed before the INSERT, which reuses the same command and
            ' connection.
            If (Not reader.Read()) Then
                If (Not reader Is Nothing) Then
                    If (Not reader.IsClosed()) Then
                        reader.Close()
                    End If
                End If
                command.CommandText = sqlInsert
                command.ExecuteNonQuery()
                ' Reloads the resources after the insert so that later lookups include the new
                ' row.
                Call updateRessourcen()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in NotRessourceHinzufuegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            success = False
        Finally
            If (Not reader Is Nothing) Then
                If (Not reader.IsClosed()) Then
                    reader.Close()
                End If
            End If
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Creates anzahlTermine test appointments for every resource except the "not assigned" one.
    ''' For example, 4 resources and anzahlTermine 2 insert 8 appointments. Zero or a negative count
    ''' inserts nothing.
    ''' </summary>
    Public Sub DBErzeugeTermine(ByVal anzahlTermine As Integer)
        Dim i, j As Integer
        Dim termin As ClassTermin
        Dim ressource As ClassRessource
        For j = 0 To getAlleRessourcen().Count - 1
            ressource = getAlleRessourcen.Item(j)
            If (Not ressource.getID() = getNotRessourceID()) Then
                For i = 0 To anzahlTermine - 1
                    termin = DBErzeugeTermin(ressource, i)
                    DBInsertTermin(termin)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one unsaved test appointment for today on aRes. When aRes is not primary, the
    ''' appointment also gets all of its primary resources.
    ''' </summary>
    Private Function DBErzeugeTermin(ByVal aRes As ClassRessource, ByVal aNumber As Integer) As ClassTermin
        Dim j As Integer
        Dim ausgabe As New ClassTermin
        Dim aPrimRes As ClassRessource
        Dim sDate As String = ""

        ausgabe.addRessource(aRes.getID())
        If (Not aRes.isPrimary) Then
            For j = 0 To aRes.getAnzahlPrimary() - 1
                aPrimRes = aRes.getPrimaryRessourcen().Item(j)
                ausgabe.addPrimaryRessource(aPrimRes.getID())
            Next
        End If
        ' The start hour is 9 plus the index, so index 0 gives 9:00–9:15 and index 3 gives
        ' 12:00–12:15. Dates are passed as "dd.MM.yyyy H:mm" text.
        sDate = CStr(9 + aNumber)
        ausgabe.setDatumVon(Format(Today, "dd.MM.yyyy") & " " & sDate & ":00")
        ausgabe.setDatumBis(Format(Today, "dd.MM.yyyy") & " " & sDate & ":15")
        ' Addition binds tighter than "&", so index 3 produces the text "…Nummer 4".
        ausgabe.setText("Dies ist der Testtermin Nummer " & aNumber + 1)

        Return ausgabe
    End Function


#End Region

End Module
