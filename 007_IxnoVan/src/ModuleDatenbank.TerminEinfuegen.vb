' Saves one new appointment, with its resource links, through whichever database type
' gibDatenbanktyp reports: the MySQL connector or OLE DB. The appointment row, the two link tables
' and the identity query all run on the shared globaleConnection inside one transaction. The steps
' go in this order: insert the main row, read its generated ID, reload the row and compare it,
' insert the link rows, then commit. Only after the commit are the change list and, when
' GlobaleTerminListe is set, the in-memory appointment list updated.
Imports IxnoVan.Module_CompleteAppList

Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Imports Microsoft.Win32 ' für RegistryKey

Partial Module ModuleDatenbank

    ''' <summary>
    ''' Saves a new appointment with its resource links in one transaction. Returns True only after
    ''' the commit; on any failure before the commit it rolls back, shows a message and returns False.
    ''' </summary>
    Private Function DBInsertTermin(ByVal termin As ClassTermin) As Boolean
        Dim erfolg As Boolean = True

        ' Tbl_Termine
        Dim sqlInsertTermin As String
        ' Tbl_TermineRessourcen
        Dim sqlInsertTermineRessourceID As String
        ' Tbl_TerminePrimaryRessourcen
        Dim sqlInsertTermineRessource As String
        'letzte Termin_ID
        Dim sqlNeueTerminID As String

        Dim comTerminInsert As IDbCommand
        Dim comTerminRessourceIDInsert As IDbCommand
        Dim comTerminRessourceInsert As IDbCommand
        Dim comNeueTerminID As IDbCommand

        Dim transaction As IDbTransaction

        Dim affectedRows As Integer

        Dim neueTerminID As Integer
        Dim drTemp As IDataReader

        Dim i As Integer

        Dim neuerInsertedTermin As ClassTermin

        Dim ressources As String = ""
        Dim primaryRessources As String = ""
        ' Called before the INSERT is built so that the two text columns for resources can be
        ' filled from the appointment. Whatever it leaves in ressources and primaryRessources is
        ' written as plain strings, next to the separate link-table rows inserted further down.
        SetRessourceWhitoutRelation(termin, ressources, primaryRessources)

        sqlInsertTermin = "INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, " & _
            "erinnernZeit, wiederErinnernZeit, serie, pat_nr_ais, pat_name_text, PrivatPat, OutlookID, " & _
            "LastChange, PriRessourcen, Ressourcen, isWebTermin, PatWebID, WebID, WebDeleted) "
        sqlInsertTermin &= " VALUES (@p_dv,@p_db,@p_txt,@p_far,@p_erl,@p_erin,@p_erinZ,@p_wErinZ,@p_ser,@p_nrais,@p_pattxt,@p_PrivatPat,@p_OutlookID" & _
            ",@p_LastChange,@p_PriRess,@p_Ress,@p_WebTermin,@p_PatWebID,@p_WebID,@p_WebDeleted)"

        sqlInsertTermineRessourceID = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) " & _
            "VALUES (@p_t_id,@p_r_id)"
        sqlInsertTermineRessource = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) " & _
            "VALUES (@p_t_id,@p_r_id)"
        ' This query text is never passed through the "@" to "?" replacement in the MySQL branch,
        ' so @@IDENTITY keeps its form on both database types.
        sqlNeueTerminID = "SELECT @@IDENTITY"

        Try 'Aktionsabfrage ausführen
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    'Insert-Kommandos erzeugen
                    sqlInsertTermin = sqlInsertTermin.Replace("@", "?")
                    comTerminInsert = New MySqlCommand(sqlInsertTermin)
                    comTerminInsert.Connection = globaleConnection
                    comTerminInsert.Parameters.Clear()
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_dv", termin.getDatumVon))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_db", termin.getDatumBis))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_txt", termin.getText))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_far", termin.getFarbe))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_erl", termin.getErledigt))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_erin", termin.getErinnern))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_erinZ", termin.getErinnernZeit))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_wErinZ", termin.getWiederErinnernZeit))
                    ' Created with only a type and no value; the value is set to 0 further down,
                    ' so every newly inserted appointment is stored with serie = 0.
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_ser", MySqlDbType.Int32))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_nrais", termin.Pat_NR_AIS))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_pattxt", termin.PatName_text))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_PrivatPat", termin.PrivatPatient))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_OutlookID", termin.OutlookID))
                    ' MySQL receives LastChange as a DateTime value, while the OLE DB branch
                    ' passes DateTime.Now.ToString, a text in the current culture's format.
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_LastChange", DateTime.Now))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_PriRess", ressources))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_Ress", primaryRessources))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_WebTermin", termin.isWebTermin))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_PatWebID", termin.PatWebID))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_WebID", termin.WebID))
                    comTerminInsert.Parameters.Add(New MySqlParameter("?p_WebDeleted", termin.WebDeleted))
                    comTerminInsert.Parameters.Item("?p_ser").value = 0

                    sqlInsertTermineRessourceID = sqlInsertTermineRessourceID.Replace("@", "?")
                    comTerminRessourceIDInsert = New MySqlCommand(sqlInsertTermineRessourceID)
                    comTerminRessourceIDInsert.Connection = globaleConnection
                    comTerminRessourceIDInsert.Parameters.Clear()
                    ' The link command is built once with two typed, empty parameters. The loops
                    ' below reuse it for every resource and fill the parameters by index, 0 for
                    ' the appointment ID and 1 for the resource ID.
                    comTerminRessourceIDInsert.Parameters.Add(New MySqlParameter("?p_t_id", MySqlDbType.Int32))
                    comTerminRessourceIDInsert.Parameters.Add(New MySqlParameter("?p_r_id", MySqlDbType.Int32))

                    sqlInsertTermineRessource = sqlInsertTermineRessource.Replace("@", "?")
                    comTerminRessourceInsert = New MySqlCommand(sqlInsertTermineRessource)
                    comTerminRessourceInsert.Connection = globaleConnection
                    comTerminRessourceInsert.Parameters.Clear()
                    comTerminRessourceInsert.Parameters.Add(New MySqlParameter("?p_t_id", MySqlDbType.Int32))
                    comTerminRessourceInsert.Parameters.Add(New MySqlParameter("?p_r_id", MySqlDbType.Int32))

                    comNeueTerminID = New MySqlCommand(sqlNeueTerminID)
                    comNeueTerminID.Connection = globaleConnection
                Case DBTYP_OLEDB
                    'Insert-Kommandos erzeugen
                    comTerminInsert = New OleDbCommand(sqlInsertTermin)
                    comTerminInsert.Connection = globaleConnection
                    comTerminInsert.Parameters.Clear()
                    ' OLE DB binds these parameters by position, not by name. The order of the Add
                    ' calls must therefore match the column order in the VALUES list; inserting or
                    ' moving one shifts every later value into the wrong column.
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_dv", termin.getDatumVon))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_db", termin.getDatumBis))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_txt", termin.getText))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_far", termin.getFarbe))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_erl", termin.getErledigt))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_ser", OleDbType.Integer))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_nrais", termin.Pat_NR_AIS))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_pattxt", termin.PatName_text))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_PrivatPat", termin.PrivatPatient))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_OutlookID", termin.OutlookID))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_LastChange", DateTime.Now.ToString))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_PriRess", ressources))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_Ress", primaryRessources))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_WebTermin", termin.isWebTermin))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_PatWebID", termin.PatWebID))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_WebID", termin.WebID))
                    comTerminInsert.Parameters.Add(New OleDbParameter("@p_WebDeleted", termin.WebDeleted))
                    comTerminInsert.Parameters.Item("@p_ser").value = 0

                    comTerminRessourceIDInsert = New OleDbCommand(sqlInsertTermineRessourceID)
                    comTerminRessourceIDInsert.Connection = globaleConnection
                    comTerminRessourceIDInsert.Parameters.Clear()
                    comTerminRessourceIDInsert.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    comTerminRessourceIDInsert.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    comTerminRessourceInsert = New OleDbCommand(sqlInsertTermineRessource)
                    comTerminRessourceInsert.Connection = globaleConnection
                    comTerminRessourceInsert.Parameters.Clear()
                    comTerminRessourceInsert.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    comTerminRessourceInsert.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    comNeueTerminID = New OleDbCommand(sqlNeueTerminID)
                    comNeueTerminID.Connection = globaleConnection
            End Select

            ' The transaction is started only after all commands exist. Each command that runs on
            ' this connection while the transaction is pending must have it assigned, which the
            ' next four lines do.
            transaction = globaleConnection.BeginTransaction

            comTerminInsert.Transaction = transaction
            comTerminRessourceIDInsert.Transaction = transaction
            comTerminRessourceInsert.Transaction = transaction
            comNeueTerminID.Transaction = transaction

            affectedRows = comTerminInsert.ExecuteNonQuery

            ' The new ID is the identity generated by this connection's insert, read inside the same
            ' transaction right after the insert. The query returns one row, so the loop keeps that single value.
            drTemp = comNeueTerminID.ExecuteReader(CommandBehavior.Default)
            While drTemp.Read
                neueTerminID = Convert.ToInt32(drTemp.GetValue(0))
            End While
            ' The reader is closed before any further command runs, because the same connection
            ' cannot execute another command while a reader is still open on it.
            If Not drTemp Is Nothing AndAlso Not drTemp.IsClosed Then drTemp.Close()

            ' The caller's object gets the ID before the commit; if a later step fails, the Catch
            ' sets it back to 0.
            termin.setID(neueTerminID)

            ' The new row is reread inside the same transaction, so it is visible before the
            ' commit. The four checks below compare the stored dates, text and colour with the
            ' values sent. If a stored value differs, for example a time truncated by the column
            ' type, an exception is thrown and the whole insert is rolled back.
            neuerInsertedTermin = DBGetTerminZuID(neueTerminID, transaction, False)

            If termin.getDatumBis <> neuerInsertedTermin.getDatumBis Then Throw New Exception("InsertTermin FEHLER DatumBis: " & termin.getDatumBis & "/" & neuerInsertedTermin.getDatumBis)
            If termin.getDatumVon <> neuerInsertedTermin.getDatumVon Then Throw New Exception("InsertTermin FEHLER DatumVON: " & termin.getDatumVon & "/" & neuerInsertedTermin.getDatumVon)
            If termin.getText <> neuerInsertedTermin.getText Then Throw New Exception("InsertTermin FEHLER Text: " & termin.getText & "/" & neuerInsertedTermin.getText)
            If termin.getFarbe <> neuerInsertedTermin.getFarbe Then Throw New Exception("InsertTermin FEHLER Farbe: " & termin.getFarbe & "/" & neuerInsertedTermin.getFarbe)

            ' Ressourcen verknüpfen:
            For i = 0 To termin.countRessourcen - 1
                ' Each resource ID produces one row that pairs it with the new appointment ID. If
                ' countRessourcen is 0 the loop body never runs, and the appointment is committed
                ' without links in this table.
                comTerminRessourceIDInsert.Parameters(0).value = neueTerminID
                comTerminRessourceIDInsert.Parameters(1).value = termin.itemRessource(i)
                comTerminRessourceIDInsert.ExecuteNonQuery()
            Next
            'PrimaryRessources verknüpfen
            For i = 0 To termin.countPrimaryRessourcen - 1
                ' The same pattern fills Tbl_TerminePrimaryRessourcen from the primary resource
                ' list. A failure on any single link row jumps to the Catch and rolls back the
                ' appointment row as well.
                comTerminRessourceInsert.Parameters(0).value = neueTerminID
                comTerminRessourceInsert.Parameters(1).value = termin.itemPrimaryRessource(i)
                comTerminRessourceInsert.ExecuteNonQuery()
            Next


            ' After this point the appointment is stored for good. Errors in the follow-up steps
            ' are caught by the inner Try and only shown, so the function still returns True.
            transaction.Commit()

            Try
                DBGlobTermList_AddChange(neueTerminID)

                If GlobaleTerminListe Then
                    ' The appointment is reloaded without a transaction, since the transaction is
                    ' already committed. The fresh object from the database, not the caller's
                    ' object, is what gets added to the complete appointment list.
                    Call Module_CompleteAppList.ComplAppList_AddAppointment(DBGetTerminZuID(neueTerminID, Nothing, False))
                End If
            Catch exNachCommit As Exception
                MessageBox.Show(exNachCommit.Message, "Fehler in DBInsertTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try


        Catch ex As Exception
            ' Any exception before the commit, including a failed value check above, makes the
            ' function return False.
            erfolg = False
            ' Clearing the ID keeps the caller from holding a reference to a row that the rollback
            ' removes.
            termin.setID(0)
            ' vorsichtshalber RollBack:
            Dim stringBuilder As String = ""
            Try
                ' The rollback is attempted inside its own Try. If it fails, for example because
                ' the failure happened before BeginTransaction and transaction was never set, its
                ' message is collected instead of escaping the handler.
                transaction.Rollback()
            Catch ex2 As Exception
                stringBuilder &= "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                stringBuilder &= ex2.Message & vbNewLine
            End Try
            stringBuilder &= "Ein Fehler ist beim Einfügen des Termins aufgetreten" & vbNewLine
            stringBuilder &= ex.Message & vbNewLine

            ' A single message box shows any rollback error first and then the error that caused
            ' the failure.
            MessageBox.Show(stringBuilder, "Fehler in DBInsertTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try

        ' True only when the commit was reached. Every path through the outer Catch has set the
        ' value to False.
        Return erfolg
    End Function

End Module
