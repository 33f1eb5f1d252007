' Writes appointments to Tbl_Termine, together with their rows in Tbl_TermineRessourcen and
' Tbl_TerminePrimaryRessourcen, with each write held in one transaction on globaleConnection.
' DBInsertTermin builds MySQL or OleDb commands, inserts a series row, fetches its new id and
' reads the row back to compare key fields before adding the relation rows. DBUpdateTermin
' rewrites an existing row and replaces its relation rows by deleting them and inserting them
' again. After commit, both functions record the id with DBGlobTermList_AddChange and refresh
' ComplAppList when GlobaleTerminListe is set; errors in that step are shown but leave the result
' True.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank


#Region "Inserts"


    ''' <summary>
    ''' Inserts a series appointment and its resource and primary-resource rows in one transaction.
    ''' On success termin gets the new id and True is returned. On any failure before the commit the user
    ''' sees a message and False is returned.
    ''' </summary>
    Private Function DBInsertTermin(ByVal termin As ClassSerienTermin) As Boolean
        Dim cmd As IDbCommand
        Dim cmdTRRel As IDbCommand
        Dim cmdTRPrimRel As IDbCommand
        Dim cmdTER As IDbCommand
        Dim trnsact As IDbTransaction
        Dim GlobID As Integer
        Dim RowsAffected As Integer
        Dim reader As IDataReader
        Dim succInsTerm = True
        Dim i As Integer
        Dim sql As String
        Dim sqlRel As String
        Dim sqlPrimRel As String
        Dim sqlTER As String
        Dim newTermin As ClassTermin
        Dim PriRessourcen As String = ""
        Dim Ressourcen As String = ""

        ' PriRessourcen and Ressourcen are handed to SetRessourceWhitoutRelation and then bound as
        ' the PriRessourcen and Ressourcen text columns, alongside the relation tables filled
        ' below.
        SetRessourceWhitoutRelation(termin, PriRessourcen, Ressourcen)

        ' The 23 column names and 23 placeholders appear in matching order. The OleDb branch
        ' depends on that order because it binds by position, not by name.
        sql = "INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, serie, " & _
        "anzahl, ende, muster, nurArbeitstage, schrittweite, tagDesMonats, wochentage, pat_nr_ais, pat_name_text, PrivatPat, OutlookID, LastChange, PriRessourcen, Ressourcen) " & _
            " VALUES (" & _
            "@p_dv,@p_db,@p_txt,@p_far,@p_erl,@p_erin,@p_erinZ,@p_wErinZ,@p_ser,@p_anz,@p_end,@p_mus,@p_arb,@p_wei,@p_tdm,@p_wot,@p_nrais,@p_pattxt,@p_PrivatPat,@p_OutlookID,@p_LastChange,@p_PriRess,@p_Ress)"
        ' One command serves every resource row; only its two parameter values change between
        ' executions.
        sqlRel = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"
        sqlPrimRel = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"
        ' The new id is the identity last generated on this connection, so this query must run
        ' after the INSERT and on the same transaction.
        sqlTER = "SELECT @@IDENTITY"

        Try

            ' Both branches build all four commands, so the code after End Select can use them
            ' through IDbCommand alone.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    ' Placeholders are written with @ and turned into ? here, so they match the
                    ' ?-prefixed MySqlParameter names. sqlTER is not passed through this
                    ' replacement, so its @@IDENTITY text stays as written.
                    sql = sql.Replace("@", "?")
                    cmd = New MySqlClient.MySqlCommand(sql)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_dv", termin.getDatumVon))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_db", termin.getDatumBis))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_txt", termin.getText))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_far", termin.getFarbe))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_erl", termin.getErledigt))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_erin", termin.getErinnern))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_erinZ", termin.getErinnernZeit))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_wErinZ", termin.getWiederErinnernZeit))
                    ' The series flag is created with a type only and set to 1 on the next line,
                    ' so each row inserted here has serie = 1. DBUpdateTermin writes 0 into the
                    ' same column.
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_ser", MySqlClient.MySqlDbType.Int32))
                    cmd.Parameters("?p_ser").value = 1
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_anz", termin.getAnzahl))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_end", termin.getEnde))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_mus", termin.getMuster))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_arb", termin.getNurAnArbeitstage))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_wei", termin.getSchrittweite))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_tdm", termin.getTagDesMonats))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_wot", termin.getWochentage))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_nrais", termin.Pat_NR_AIS))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_pattxt", termin.PatName_text))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_PrivatPat", termin.PrivatPatient))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_OutlookID", termin.OutlookID))
                    ' MySQL receives LastChange as a DateTime, while the OleDb branch passes
                    ' DateTime.Now.ToString, which is a string in the current culture's format.
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_LastChange", DateTime.Now))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_PriRess", PriRessourcen))
                    cmd.Parameters.Add(New MySqlClient.MySqlParameter("?p_Ress", Ressourcen))
                    'Ressourcenbeziehung
                    sqlRel = sqlRel.Replace("@", "?")
                    cmdTRRel = New MySqlClient.MySqlCommand(sqlRel)
                    cmdTRRel.Connection = globaleConnection
                    cmdTRRel.Parameters.Clear()
                    ' The relation parameters carry only a type here. Their values are set per row
                    ' through Parameters(0) and Parameters(1), so this Add order decides which
                    ' index holds the termin id and which holds the resource id.
                    cmdTRRel.Parameters.Add(New MySqlClient.MySqlParameter("?p_t_id", MySqlClient.MySqlDbType.Int32))
                    cmdTRRel.Parameters.Add(New MySqlClient.MySqlParameter("?p_r_id", MySqlClient.MySqlDbType.Int32))

                    'Primaryressourcen
                    sqlPrimRel = sqlPrimRel.Replace("@", "?")
                    cmdTRPrimRel = New MySqlClient.MySqlCommand(sqlPrimRel)
                    cmdTRPrimRel.Connection = globaleConnection
                    cmdTRPrimRel.Parameters.Clear()
                    cmdTRPrimRel.Parameters.Add(New MySqlClient.MySqlParameter("?p_t_id", MySqlClient.MySqlDbType.Int32))
                    cmdTRPrimRel.Parameters.Add(New MySqlClient.MySqlParameter("?p_r_id", MySqlClient.MySqlDbType.Int32))

                    'letzten Termin abholen
                    cmdTER = New MySqlClient.MySqlCommand(sqlTER)
                    cmdTER.Connection = globaleConnection

                Case DBTYP_OLEDB
                    ' OleDb binds parameters by position, so these Add calls must keep the column
                    ' order of sql; the names serve readability only.
                    cmd = New OleDbCommand(sql)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDbParameter("@p_dv", termin.getDatumVon))
                    cmd.Parameters.Add(New OleDbParameter("@p_db", termin.getDatumBis))
                    cmd.Parameters.Add(New OleDbParameter("@p_txt", termin.getText))
                    cmd.Parameters.Add(New OleDbParameter("@p_far", termin.getFarbe))
                    cmd.Parameters.Add(New OleDbParameter("@p_erl", termin.getErledigt))
                    cmd.Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern))
                    cmd.Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit))
                    cmd.Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                    cmd.Parameters.Add(New OleDbParameter("@p_ser", OleDbType.Integer))
                    cmd.Parameters("@p_ser").value = 1
                    cmd.Parameters.Add(New OleDbParameter("@p_anz", termin.getAnzahl))
                    cmd.Parameters.Add(New OleDbParameter("@p_end", termin.getEnde))
                    cmd.Parameters.Add(New OleDbParameter("@p_mus", termin.getMuster))
                    cmd.Parameters.Add(New OleDbParameter("@p_arb", termin.getNurAnArbeitstage))
                    cmd.Parameters.Add(New OleDbParameter("@p_wei", termin.getSchrittweite))
                    cmd.Parameters.Add(New OleDbParameter("@p_tdm", termin.getTagDesMonats))
                    cmd.Parameters.Add(New OleDbParameter("@p_wot", termin.getWochentage))
                    cmd.Parameters.Add(New OleDbParameter("@p_nrais", termin.Pat_NR_AIS))
                    cmd.Parameters.Add(New OleDbParameter("@p_pattxt", termin.PatName_text))
                    cmd.Parameters.Add(New OleDbParameter("@p_PrivatPat", termin.PrivatPatient))
                    cmd.Parameters.Add(New OleDbParameter("@p_OutlookID", termin.OutlookID))
                    cmd.Parameters.Add(New OleDbParameter("@p_LastChange", DateTime.Now.ToString))
                    cmd.Parameters.Add(New OleDbParameter("@p_PriRess", PriRessourcen))
                    cmd.Parameters.Add(New OleDbParameter("@p_Ress", Ressourcen))
                    'Ressourcenbeziehung
                    cmdTRRel = New OleDbCommand(sqlRel)
                    cmdTRRel.Connection = globaleConnection
                    cmdTRRel.Parameters.Clear()
                    cmdTRRel.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    cmdTRRel.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    'Primaryressourcen
                    cmdTRPrimRel = New OleDbCommand(sqlPrimRel)
                    cmdTRPrimRel.Connection = globaleConnection
                    cmdTRPrimRel.Parameters.Clear()
                    cmdTRPrimRel.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    cmdTRPrimRel.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    'letzten Termin abholen
                    cmdTER = New OleDbCommand(sqlTER)
                    cmdTER.Connection = globaleConnection

            End Select


            'Transaction
            trnsact = globaleConnection.BeginTransaction
            cmd.Transaction = trnsact
            cmdTRRel.Transaction = trnsact
            cmdTRPrimRel.Transaction = trnsact
            cmdTER.Transaction = trnsact

            'Execute
            RowsAffected = cmd.ExecuteNonQuery


            'IDD des letzten TERMINS 
            reader = cmdTER.ExecuteReader(CommandBehavior.Default)
            While reader.Read()
                GlobID = Convert.ToInt32(reader.GetValue(0))
            End While

            ' The reader is closed before DBGetTerminZuID and the relation inserts run further
            ' commands on the same connection.
            If Not reader Is Nothing AndAlso (Not reader.IsClosed) Then
                reader.Close()
            End If
            ' The id is set on termin before the checks; if the transaction is later rolled back,
            ' the Catch sets it back to 0.
            termin.setID(GlobID)

            'EINFÜGEN============================
            newTermin = DBGetTerminZuID(GlobID, trnsact, False)
            If termin.getDatumBis <> newTermin.getDatumBis Then
                Throw New Exception("InsertTermin FEHLER DatumBis: " & termin.getDatumBis & "/" & newTermin.getDatumBis)
            End If
            If termin.getDatumVon <> newTermin.getDatumVon Then
                Throw New Exception("InsertTermin FEHLER DatumVON: " & termin.getDatumVon & "/" & newTermin.getDatumVon)
            End If
            If termin.getText <> newTermin.getText Then
                Throw New Exception("InsertTermin FEHLER Text: " & termin.getText & "/" & newTermin.getText)
            End If
            If termin.getFarbe <> newTermin.getFarbe Then
                Throw New Exception("InsertTermin FEHLER Farbe: " & termin.getFarbe & "/" & newTermin.getFarbe)
            End If
            'Einfügen
            For i = 0 To termin.countRessourcen - 1
                cmdTRRel.Parameters(0).value = GlobID
                cmdTRRel.Parameters(1).value = termin.itemRessource(i)
                cmdTRRel.ExecuteNonQuery()
            Next

            'Einfügen PrimaryRessource
            For i = 0 To termin.countPrimaryRessourcen - 1
                cmdTRPrimRel.Parameters(0).value = GlobID
                cmdTRPrimRel.Parameters(1).value = termin.itemPrimaryRessource(i)
                cmdTRPrimRel.ExecuteNonQuery()
            Next
            'Transaction Commit
            trnsact.Commit()

            ' Errors from here on occur after the commit. They are only shown to the user: the
            ' rows stay stored, no rollback happens and the function still returns True.
            Try
                'Globalen TerminChange Listeneintrag
                DBGlobTermList_AddChange(GlobID)

                'EINTRAG in ComplAppList -------------------------
                If GlobaleTerminListe = True Then
                    'Termin in
                    ComplAppList_AddAppointment(DBGetTerminZuID(GlobID, Nothing, False))
                End If
            Catch exNachCommit As Exception
                MessageBox.Show(exNachCommit.Message, "Fehler in DBInsertTermin (Serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Catch ex As Exception
            ' Resetting the id to 0 undoes the setID(GlobID) done earlier, so a caller can see
            ' that termin has no stored row.
            succInsTerm = False
            termin.setID(0)
            Dim rollex As String = ""
            ' The rollback has its own Try, so a failing rollback adds its text to the message
            ' instead of hiding the original error. Rollback text comes first and insert text
            ' second, all in one MessageBox.
            Try
                trnsact.Rollback()
            Catch rollex1 As Exception
                rollex += "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                rollex += rollex1.Message & vbNewLine
            End Try

            rollex += "Ein Fehler ist beim Einfügen des Termins aufgetreten" & vbNewLine
            rollex += ex.Message & vbNewLine
            MessageBox.Show(rollex, "Fehler in DBInsertTermin (Serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try

        ' True means every step up to and including the commit succeeded; False is returned only
        ' from the outer Catch.
        Return succInsTerm
    End Function

#End Region

    'UPDATE--------------------------------------------------------
    Public Function DBUpdateTermin(ByVal termin As ClassTermin, Optional ByVal SkipComplAppList As Boolean = False) As Boolean
        ' Returns True when the row and all relation rows were written and committed.
        ' SkipComplAppList = True leaves ComplAppList untouched, while the global change list is
        ' still updated.
        Dim cmd, cmdTRRel As IDbCommand
        Dim trnsact As IDbTransaction
        Dim i As Integer
        Dim succInsTerm = True
        Dim sql As String
        Dim sqlPriRess As String
        Dim sqlRel As String
        Dim sqlInsRel As String
        Dim sqlPrimRel As String
        Dim thrownEx As String
        Dim PriRessourcen As String = ""
        Dim Ressourcen As String = ""

        ' Same preparation as in DBInsertTermin: the resource text columns are filled before the
        ' SQL is built.
        SetRessourceWhitoutRelation(termin, PriRessourcen, Ressourcen)

        ' An update always stores serie = 0. It does not set anzahl, ende, muster or the other
        ' recurrence columns, so those keep their stored values. The web columns (isWebTermin,
        ' PatWebID, WebID, WebDeleted) are written here, though DBInsertTermin does not set them.
        sql = "UPDATE Tbl_Termine SET  datumVon = @p_dv , datumBis = @p_db, inhalt = @p_txt, farbe = @p_far, erledigt = @p_erl, " & _
            " erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ, serie = 0," & _
            " pat_nr_ais = @p_nr_ais, pat_name_text = @p_patnam, PrivatPat = @p_PrivatPat," & _
            " OutlookID = @p_OutlookID, LastChange = @p_LastChange, PriRessourcen = @p_PriRessourcen," & _
            " Ressourcen = @p_Ressourcen, isWebTermin=@p_WebTermin, PatWebID=@p_PatWebID, WebID=@p_WebID, WebDeleted=@p_WebDeleted WHERE termin_id = " & termin.getID


        ' Relation rows are replaced rather than matched. Each table is first cleared for this
        ' termin_id, then refilled from termin, so the stored list ends up equal to termin's list,
        ' and an empty list leaves no rows.
        sqlRel = "DELETE from Tbl_TermineRessourcen WHERE termin_id = " & termin.getID
        sqlInsRel = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"
        sqlPriRess = "DELETE from Tbl_TerminePrimaryRessourcen WHERE termin_id = " & termin.getID
        sqlPrimRel = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"


        Try
            'VALUES EINFÜGEN
            cmdTRRel = DBSetSQLCommand(sqlInsRel, globaleConnection)
            cmd = DBSetSQLCommand(sql, globaleConnection)

            DBSetSQLParameterDat(cmd, "@p_dv", termin.getDatumVon())
            DBSetSQLParameterDat(cmd, "@p_db", termin.getDatumBis())
            DBSetSQLParameterStr(cmd, "@p_txt", termin.getText())
            DBSetSQLParameterInt(cmd, "@p_far", termin.getFarbe())
            DBSetSQLParameterInt(cmd, "@p_erl", termin.getErledigt())
            DBSetSQLParameterInt(cmd, "@p_erin", termin.getErinnern())
            DBSetSQLParameterInt(cmd, "@p_erinZ", termin.getErinnernZeit())
            DBSetSQLParameterInt(cmd, "@p_wErinZ", termin.getWiederErinnernZeit())
            DBSetSQLParameterStr(cmd, "@p_nr_ais", termin.Pat_NR_AIS)
            DBSetSQLParameterStr(cmd, "@p_patnam", termin.PatName_text)
            DBSetSQLParameterInt(cmd, "@p_PrivatPat", termin.PrivatPatient)
            DBSetSQLParameterStr(cmd, "@p_OutlookID", termin.OutlookID)
            DBSetSQLParameterDat(cmd, "@p_LastChange", DateTime.Now.ToString)

            DBSetSQLParameterStr(cmd, "@p_PriRessourcen", PriRessourcen)
            DBSetSQLParameterStr(cmd, "@p_Ressourcen", Ressourcen)
            DBSetSQLParameterBoo(cmd, "@p_WebTermin", termin.isWebTermin) 'COMWEB
            DBSetSQLParameterStr(cmd, "@p_PatWebID", termin.PatWebID) 'COMWEB
            DBSetSQLParameterInt(cmd, "@p_WebID", termin.WebID) 'COMWEB
            DBSetSQLParameterBoo(cmd, "@p_WebDeleted", termin.WebDeleted) 'COMWEB
            'Transaction
            trnsact = globaleConnection.BeginTransaction
            ' Both commands must be enlisted before any execution so that the update, deletes and
            ' inserts commit or roll back together.
            cmd.Transaction = trnsact
            cmdTRRel.Transaction = trnsact

            'ausführen
            cmd.ExecuteNonQuery()

            'Ressourcen updaten---------------------------------------------------------------
            'alte Ressourcen löschen
            cmd.CommandText = sqlRel
            cmd.ExecuteNonQuery()

            'neue Ressourcen einfügen
            For i = 0 To termin.countRessourcen - 1
                cmdTRRel.Parameters.Clear()
                DBSetSQLParameterInt(cmdTRRel, "@p_t_id", termin.getID)
                DBSetSQLParameterInt(cmdTRRel, "@p_r_id", termin.itemRessource(i))
                cmdTRRel.ExecuteNonQuery()
            Next

            'PrimaryRessourcen updaten----------------------------------------------------------
            'PrimaryRessource löschen
            cmd.CommandText = sqlPriRess
            cmd.ExecuteNonQuery()

            'prim ressourcen einfügen
            cmdTRRel.CommandText = sqlPrimRel
            For i = 0 To termin.countPrimaryRessourcen - 1
                cmdTRRel.Parameters.Clear()
                DBSetSQLParameterInt(cmdTRRel, "@p_t_id", termin.getID)
                DBSetSQLParameterInt(cmdTRRel, "@p_r_id", termin.itemPrimaryRessource(i))
                cmdTRRel.ExecuteNonQuery()
            Next

            'CommitTransaction
            trnsact.Commit()

            ' As in DBInsertTermin, errors after the commit are only shown and leave the result
            ' True.
            Try
                'Globalen TerminChange Listeneintrag
                DBGlobTermList_AddChange(termin.getID)

                'EINTRAG in ComplAppList
                If GlobaleTerminListe = True AndAlso SkipComplAppList = False Then
                    'Termin raus
                    ComplAppList_DelAppointment(termin)
                    'Termin in
                    ComplAppList_AddAppointment(DBGetTerminZuID(termin.getID, Nothing, False))
                End If
            Catch exNachCommit As Exception
                MessageBox.Show(exNachCommit.Message, "Fehler in DBUpdateTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Catch ex As Exception
            ' Unlike DBInsertTermin, termin keeps its id on failure, because it already named an
            ' existing row before the call.
            succInsTerm = False

            thrownEx = ""
            ' The rollback has its own Try, so its failure is reported in the same message as the
            ' update error.
            Try
                trnsact.Rollback()
            Catch rollex1 As Exception
                thrownEx += "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                thrownEx += rollex1.Message & vbNewLine
            End Try

            thrownEx += "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            thrownEx += ex.Message & vbNewLine
            MessageBox.Show(thrownEx, "Fehler in DBUpdateTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try

        Return succInsTerm
    End Function

End Module
