' Saves appointment series to, and changes appointments in, either a MySQL or an OLE DB database
' over one shared module-level connection. gibDatenbanktyp picks which provider's command and
' parameter classes get built. Both functions run all their statements in one transaction on
' globaleConnection, so that connection must already be open. The insert writes the appointment
' row, takes the highest termin_id as the new id, reads the row back to check it, then writes its
' resource and primary-resource links. The update overwrites the row and replaces both link sets.
' On any exception, both roll back, show a message box and return False instead of throwing.
Option Explicit On 

Imports System

Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports System.Windows.Forms
Imports MySql.Data

Module ModuleDatenbank

    ''' <summary>
    ''' Compared against the result of gibDatenbanktyp. Any other value leaves the commands at
    ''' Nothing, so the first use of one throws and the Catch reports failure.
    ''' </summary>
    Private Const DBTYP_MYSQL As String = "MYSQL"
    Private Const DBTYP_OLEDB As String = "OLEDB"


    ' verwaltungsdaten
    Private globaleConnection As IDbConnection


    ''' <summary>
    ''' Inserts a series appointment with its links and returns True only after the commit. On
    ''' success the new termin_id is stored in termin through setID. On failure it returns False and
    ''' the id is set back to 0.
    ''' </summary>
    Private Function DBInsertTermin(ByVal termin As ClassSerienTermin) As Boolean

        ' variablen
        Dim con As IDbCommand
        ' Despite its name, this command writes the links into Tbl_TermineRessourcen, not the
        ' appointment row, which con inserts.
        Dim conTermin As IDbCommand
        Dim conPrimaryRessource As IDbCommand

        ' Reads back the highest termin_id, which is taken as the id of the row just inserted.
        Dim conMaxID As IDbCommand
        Dim transact As IDbTransaction
        Dim readerMaxID As IDataReader

        ' Filled from the max query and reused as termin_id for the read-back check and for every
        ' link row.
        Dim insertMaxID As Integer
        Dim anzahlEingefuegt As Integer

        Dim index As Integer

        ' rückgabewert
        Dim result As Boolean = True


        ' SQl string bauen
        Dim dbCommandStringNewTermin As String
        dbCommandStringNewTermin = "INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, serie, anzahl, ende, muster, nurArbeitstage, schrittweite, tagDesMonats, wochentage) "
        ' Parameters are added below in exactly this placeholder order. OLE DB binds them by
        ' position rather than by name, so reordering either list would put values into the wrong
        ' columns.
        dbCommandStringNewTermin = dbCommandStringNewTermin + " VALUES (@p_dv,@p_db,@p_txt,@p_far,@p_erl,@p_erin,@p_erinZ,@p_wErinZ,@p_ser,@p_anz,@p_end,@p_mus,@p_arb,@p_wei,@p_tdm,@p_wot)"

        Dim dbCommandStringNewTerminRessource As String
        dbCommandStringNewTerminRessource = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Dim dbCommandStringNewTerminPrimaryRessource As String
        dbCommandStringNewTerminPrimaryRessource = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Dim dbCommandStringMaxID As String
        ' Runs inside the same transaction as the insert, so it sees the uncommitted row. This
        ' holds only while the new row gets the largest id in the table.
        dbCommandStringMaxID = "SELECT max(termin_id) FROM Tbl_Termine"


        Try
            Dim tmpTyp As String = gibDatenbanktyp()

            If (tmpTyp = DBTYP_MYSQL) Then
                ' MySQL
                con = New MySqlClient.MySqlCommand(dbCommandStringNewTermin)
                con.Connection = globaleConnection
                con.Parameters.Clear()
                ' The (name, value) constructor takes the value directly from termin, and the
                ' provider infers the column type from it.
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_dv", termin.getDatumVon))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_db", termin.getDatumBis))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_txt", termin.getText))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_far", termin.getFarbe))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erl", termin.getErledigt))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erin", termin.getErinnern))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erinZ", termin.getErinnernZeit))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                ' This overload takes a type, not a value, so the value is set on the next line.
                ' Inserted rows are always marked serie = 1, while DBUpdateTermin writes serie =
                ' 0.
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_ser", MySqlClient.MySqlDbType.Int32))
                con.Parameters("@p_ser").value = 1
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_anz", termin.getAnzahl))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_end", termin.getEnde))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_mus", termin.getMuster))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_arb", termin.getNurAnArbeitstage))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_wei", termin.getSchrittweite))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_tdm", termin.getTagDesMonats))
                CType(con, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_wot", termin.getWochentage))

                ' The link commands are prepared once with typed, empty parameters. The loops
                ' later fill in the values by index and run the command once per resource.
                conTermin = New MySqlClient.MySqlCommand(dbCommandStringNewTerminRessource)
                conTermin.Connection = globaleConnection
                conTermin.Parameters.Clear()
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_t_id", MySqlClient.MySqlDbType.Int32))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_r_id", MySqlClient.MySqlDbType.Int32))


                conPrimaryRessource = New MySqlClient.MySqlCommand(dbCommandStringNewTerminPrimaryRessource)
                conPrimaryRessource.Connection = globaleConnection
                conPrimaryRessource.Parameters.Clear()
                CType(conPrimaryRessource, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_t_id", MySqlClient.MySqlDbType.Int32))
                CType(conPrimaryRessource, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_r_id", MySqlClient.MySqlDbType.Int32))

                ' Has no parameters. Its single result column is read with GetInt32.
                conMaxID = New MySqlClient.MySqlCommand(dbCommandStringMaxID)
                conMaxID.Connection = globaleConnection

            ElseIf (tmpTyp = DBTYP_OLEDB) Then
                ' Access
                con = New OleDbCommand(dbCommandStringNewTermin)
                con.Connection = globaleConnection
                con.Parameters.Clear()
                ' Same values in the same order as the MySQL branch. Here the order matters
                ' because OLE DB matches parameters by position.
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_dv", termin.getDatumVon))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_db", termin.getDatumBis))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_txt", termin.getText))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_far", termin.getFarbe))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erl", termin.getErledigt))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern)) ' neu
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit)) ' neu
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))  ' neu

                ' Typed parameter without a value, as in the MySQL branch. The value 1 is assigned
                ' on the next line.
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_ser", OleDbType.Integer))
                con.Parameters("@p_ser").value = 1

                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_anz", termin.getAnzahl))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_end", termin.getEnde))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_mus", termin.getMuster))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_arb", termin.getNurAnArbeitstage))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_wei", termin.getSchrittweite))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_tdm", termin.getTagDesMonats))
                CType(con, OleDbCommand).Parameters.Add(New OleDbParameter("@p_wot", termin.getWochentage))

                ' OLE DB versions of the two link commands, with the same parameter order (termin
                ' id first, resource id second) that the loops rely on.
                conTermin = New OleDbCommand(dbCommandStringNewTerminRessource)
                conTermin.Connection = globaleConnection
                conTermin.Parameters.Clear()
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))


                conPrimaryRessource = New OleDbCommand(dbCommandStringNewTerminPrimaryRessource)
                conPrimaryRessource.Connection = globaleConnection
                conPrimaryRessource.Parameters.Clear()
                CType(conPrimaryRessource, OleDbCommand).Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                CType(conPrimaryRessource, OleDbCommand).Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                conMaxID = New OleDbCommand(dbCommandStringMaxID)
                conMaxID.Connection = globaleConnection

            End If


            ' transaktion starten
            transact = globaleConnection.BeginTransaction()
            ' termin einfügen
            con.Transaction = transact
            ' Every command on a connection with a pending local transaction must be given that
            ' transaction. Otherwise the provider refuses to run it.
            conTermin.Transaction = transact
            conPrimaryRessource.Transaction = transact
            conMaxID.Transaction = transact
            ' A failing insert surfaces as an exception, which leads to the Catch and a rollback.
            anzahlEingefuegt = con.ExecuteNonQuery() ' meist 1; sonst Fehler

            ' max() yields one row, so the loop assigns insertMaxID once. The value from the last
            ' row read is what remains.
            readerMaxID = conMaxID.ExecuteReader(CommandBehavior.Default)
            While readerMaxID.Read()
                insertMaxID = readerMaxID.GetInt32(0)
            End While
            ' The reader must be closed before any other command runs on this connection. The
            ' read-back and the link inserts below would fail while it is still open.
            If readerMaxID IsNot Nothing Then
                If readerMaxID.IsClosed = False Then
                    readerMaxID.Close()
                End If
            End If
            ' If a later step fails and the insert is rolled back, the Catch sets the id back to 0.
            termin.setID(insertMaxID)

            'pruefen: termin richtig eingefügt ??
            Dim pruefTermin As ClassTermin
            ' DBGetTermin gets the open transaction so it can see the uncommitted row. The four
            ' comparisons below throw on any difference, which rolls back the whole insert.
            pruefTermin = DBGetTermin(insertMaxID, transact)
            ' Only the start and end dates, the text and the colour are compared. The reminder and
            ' recurrence fields are written but not checked here.
            If termin.getDatumBis <> pruefTermin.getDatumBis Then
                Throw New Exception("InsertTermin FEHLER DatumBis: " & CType(termin.getDatumBis, String) & "/" & CType(pruefTermin.getDatumBis, String))
            End If
            If termin.getDatumVon <> pruefTermin.getDatumVon Then
                Throw New Exception("InsertTermin FEHLER DatumVON: " & CType(termin.getDatumVon, String) & "/" & CType(pruefTermin.getDatumVon, String))
            End If
            If termin.getText <> pruefTermin.getText Then
                Throw New Exception("InsertTermin FEHLER Text: " & termin.getText & "/" & pruefTermin.getText)
            End If
            If termin.getFarbe <> pruefTermin.getFarbe Then
                Throw New Exception("InsertTermin FEHLER Farbe: " & CType(termin.getFarbe, String) & "/" & CType(pruefTermin.getFarbe, String))
            End If

            ' Runs from 0 to count-1, so an appointment without resources runs no iterations and
            ' writes no link rows. Item(0) and Item(1) follow the order in which the parameters
            ' were added.
            For index = 0 To termin.countRessourcen - 1
                conTermin.Parameters.Item(0).value = insertMaxID
                conTermin.Parameters.Item(1).value = termin.itemRessource(index)
                conTermin.ExecuteNonQuery()
            Next
            ' The same pattern for the primary resources. These go into their own table,
            ' independent of the ordinary resource links.
            For index = 0 To termin.countPrimaryRessourcen - 1
                conPrimaryRessource.Parameters.Item(0).value = insertMaxID
                conPrimaryRessource.Parameters.Item(1).value = termin.itemPrimaryRessource(index)
                conPrimaryRessource.ExecuteNonQuery()
            Next

            ' Nothing is persisted before this point. A throw in any earlier step leaves the
            ' database as it was after the rollback.
            transact.Commit()

        Catch ex As Exception
            result = False
            ' Resets the id that setID assigned above, so the caller does not keep an id whose row
            ' was undone.
            termin.setID(0)
            Dim tmp As String = ""
            ' Rollback has its own Try because transact is still Nothing if the exception happened
            ' before BeginTransaction. For example, with an unknown database type the Rollback
            ' call throws, and its message is added to the text shown.
            Try
                transact.Rollback()
            Catch ex2 As Exception
                tmp = tmp & "Ein Fehler ist beim Rollback aufgetreten" & Chr(13) & Chr(10)
                tmp = tmp & ex2.Message & Chr(13) & Chr(10)
            End Try

            tmp = tmp & "Ein Fehler ist beim Einfügen des Termins aufgetreten" & Chr(13) & Chr(10)
            tmp = tmp & ex.Message & Chr(13) & Chr(10)
            ' The error is only shown to the user. The caller sees only the False return.
            MessageBox.Show(tmp, "Fehler in DBInsertTermin (Serie)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

        End Try



        ' True only when the Try block reached Commit without an exception.
        Return result
    End Function

    ''' <summary>
    ''' Updates an existing appointment, found by termin.getID, and fully replaces its resource and
    ''' primary-resource links in one transaction. It returns False after a rollback on any error.
    ''' </summary>
    Public Function DBUpdateTermin(ByVal termin As ClassTermin) As Boolean

        ' variablen
        Dim conTermin As IDbCommand
        Dim conRessource As IDbCommand
        Dim transact As IDbTransaction
        Dim index As Integer

        ' rückgabewert
        Dim result As Boolean = True

        ' SQl string bauen
        Dim dbCommandStringUpdateTermin As String
        dbCommandStringUpdateTermin = "UPDATE Tbl_Termine SET "
        dbCommandStringUpdateTermin = dbCommandStringUpdateTermin & " datumVon = @p_dv , datumBis = @p_db, inhalt = @p_txt, farbe = @p_far, erledigt = @p_erl, "
        ' Sets serie to 0, so a row inserted with serie = 1 is no longer marked as a series. The
        ' recurrence columns (anzahl, ende, muster and the others) are not touched.
        dbCommandStringUpdateTermin = dbCommandStringUpdateTermin & " erinnern = @p_erin, erinnernZeit = @p_erinZ, wiederErinnernZeit = @p_wErinZ, serie = 0 "
        ' The id is written into the SQL text, not passed as a parameter. For example, id 42 gives
        ' "WHERE termin_id = 42".
        dbCommandStringUpdateTermin = dbCommandStringUpdateTermin & "WHERE termin_id = " & CType(termin.getID, String)

        Dim dbCommandStringDeleteTerminRessource As String
        dbCommandStringDeleteTerminRessource = "DELETE from Tbl_TermineRessourcen "
        ' Removes every resource link of this appointment, so the insert loop afterwards leaves
        ' exactly the current list.
        dbCommandStringDeleteTerminRessource = dbCommandStringDeleteTerminRessource & "WHERE termin_id = " & CType(termin.getID, String)

        Dim dbCommandStringNewTerminRessource As String
        dbCommandStringNewTerminRessource = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"

        Dim dbCommandStringDeleteTerminPrimaryRessource As String
        dbCommandStringDeleteTerminPrimaryRessource = "DELETE from Tbl_TerminePrimaryRessourcen "
        ' Removes every primary-resource link, which are then rewritten the same way.
        dbCommandStringDeleteTerminPrimaryRessource = dbCommandStringDeleteTerminPrimaryRessource & "WHERE termin_id = " & CType(termin.getID, String)

        Dim dbCommandStringNewTerminPrimaryRessource As String
        dbCommandStringNewTerminPrimaryRessource = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"


        Try
            ' Only two commands are built here. conTermin is reused for both deletes, and
            ' conRessource for both kinds of link insert, by changing CommandText.
            Dim tmpTyp As String = gibDatenbanktyp()

            If (tmpTyp = DBTYP_MYSQL) Then
                ' MySQL
                conTermin = New MySqlClient.MySqlCommand(dbCommandStringUpdateTermin)
                conTermin.Connection = globaleConnection
                conTermin.Parameters.Clear()
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_dv", termin.getDatumVon))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_db", termin.getDatumBis))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_txt", termin.getText))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_far", termin.getFarbe))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erl", termin.getErledigt))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erin", termin.getErinnern))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_erinZ", termin.getErinnernZeit))
                CType(conTermin, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_wErinZ", termin.getWiederErinnernZeit))


                conRessource = New MySqlClient.MySqlCommand(dbCommandStringNewTerminRessource)
                conRessource.Connection = globaleConnection
                conRessource.Parameters.Clear()
                CType(conRessource, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_t_id", MySqlClient.MySqlDbType.Int32))
                CType(conRessource, MySqlClient.MySqlCommand).Parameters.Add(New MySqlClient.MySqlParameter("@p_r_id", MySqlClient.MySqlDbType.Int32))

            ElseIf (tmpTyp = DBTYP_OLEDB) Then
                ' Access
                conTermin = New OleDbCommand(dbCommandStringUpdateTermin)
                conTermin.Connection = globaleConnection
                conTermin.Parameters.Clear()
                ' Parameter order matches the placeholders in the UPDATE text, which OLE DB needs
                ' because it binds by position.
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_dv", termin.getDatumVon))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_db", termin.getDatumBis))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_txt", termin.getText))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_far", termin.getFarbe))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erl", termin.getErledigt))
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erin", termin.getErinnern)) 'neu
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_erinZ", termin.getErinnernZeit)) ' neu
                CType(conTermin, OleDbCommand).Parameters.Add(New OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))  ' neu

                conRessource = New OleDbCommand(dbCommandStringNewTerminRessource)
                conRessource.Connection = globaleConnection
                conRessource.Parameters.Clear()
                CType(conRessource, OleDbCommand).Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                CType(conRessource, OleDbCommand).Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

            End If


            ' transaktion starten
            transact = globaleConnection.BeginTransaction()
            ' termin ändern
            conTermin.Transaction = transact
            ' Both reused commands carry the transaction, so every delete and insert that follows
            ' belongs to it.
            conRessource.Transaction = transact

            ' The row is updated first. If no row has this id, nothing is changed, and the links
            ' are still deleted and rewritten.
            conTermin.ExecuteNonQuery() ' meist 1; sonst Fehler


            ' alle ressourcen aus tbl_terminressourcen löschen
            conTermin.CommandText = dbCommandStringDeleteTerminRessource
            ' Same command object, now with the delete text. Deleting zero rows is fine for an
            ' appointment that had no links.
            conTermin.ExecuteNonQuery() ' 0 bei fehler, sonst n>=0

            ' alle ressourcen einfügen
            For index = 0 To termin.countRessourcen - 1
                ' The appointment's own id is reused for each link row. With an empty list, the
                ' appointment ends up with no resource links.
                conRessource.Parameters.Item(0).value = termin.getID
                conRessource.Parameters.Item(1).value = termin.itemRessource(index)
                conRessource.ExecuteNonQuery()
            Next

            ' alle ressourcen aus tbl_terminPRIMARYressourcen löschen
            conTermin.CommandText = dbCommandStringDeleteTerminPrimaryRessource
            conTermin.ExecuteNonQuery() ' 0 bei fehler, sonst n>=0

            ' alle PRIMARYressourcen einfügen
            conRessource.CommandText = dbCommandStringNewTerminPrimaryRessource
            ' conRessource now carries the primary-resource insert text but keeps its two typed
            ' parameters. Both insert statements use the same placeholder order, so Item(0) and
            ' Item(1) still fit.
            For index = 0 To termin.countPrimaryRessourcen - 1
                conRessource.Parameters.Item(0).value = termin.getID
                conRessource.Parameters.Item(1).value = termin.itemPrimaryRessource(index)
                conRessource.ExecuteNonQuery()
            Next
         

            ' The row change and both replaced link sets become visible together, or none of them
            ' do after a rollback.
            transact.Commit()


        Catch ex As Exception
            ' Unlike the insert, the id in termin is left as it is, because the row existed before
            ' the call.
            result = False
            Dim tmp As String = ""
            Try
                ' Guarded separately because transact is Nothing when the failure happened before
                ' BeginTransaction.
                transact.Rollback()
            Catch ex2 As Exception
                tmp = tmp & "Ein Fehler ist beim Rollback aufgetreten" & Chr(13) & Chr(10)
                tmp = tmp & ex2.Message & Chr(13) & Chr(10)
            End Try

            tmp = tmp & "Ein Fehler ist beim Ändern des Termins aufgetreten" & Chr(13) & Chr(10)
            tmp = tmp & ex.Message & Chr(13) & Chr(10)
            MessageBox.Show(tmp, "Fehler in DBUpdateTermin", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

        End Try



        ' True only when the Try block reached Commit without an exception.
        Return result
    End Function

#Region "Termine"

#End Region ' region termine

End Module
