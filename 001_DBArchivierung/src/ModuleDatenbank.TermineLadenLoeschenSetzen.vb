' Loads, deletes and saves appointments over the shared globaleConnection, building either MySQL
' or OLE DB commands depending on what gibDatenbanktyp returns. Loading reads every appointment
' row that overlaps a date range, creates a plain or series object according to the serie column,
' and then runs two queries per appointment to attach its resources and primary resources. Saving
' dispatches on type and ID: ID 0 leads to an insert, any other ID to an update. The insert writes
' the main row, takes the highest termin_id as the new ID, reads the row back for comparison and
' writes the resource links, all in one transaction; deletion removes link rows before the main
' row, also in one transaction. Errors are shown in a message box and reported only through the
' returned collection or Boolean, never rethrown.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

#Region "termine"
    ''' <summary>
    ''' Returns the appointments that overlap the interval. On any error it shows a message and
    ''' returns whatever was collected before the failure, so the result can be empty or lack
    ''' resource data.
    ''' </summary>
    Public Function DBGetTermineZuDatumsintervall(ByVal datumStart As Date, ByVal datumEnde As Date) As ClassTerminCollection
        Dim i As Integer
        Dim Termine As New ClassTerminCollection
        Dim DataReader As IDataReader
        Dim Command As IDbCommand
        Dim RessCommand As IDbCommand, PrimaryRessCommand As IDbCommand

        ' The two resource queries take the appointment ID as their only parameter and are reused
        ' for each loaded appointment, with only the parameter value changing.
        Dim sqlRessourcen As String = "SELECT ressource_id "
        sqlRessourcen &= " FROM Tbl_TermineRessourcen WHERE "
        sqlRessourcen &= " termin_id = @p_t_id "

        Dim sqlPrimaryRessourcen As String = "SELECT ressource_id"
        sqlPrimaryRessourcen &= " FROM Tbl_TerminePrimaryRessourcen WHERE "
        sqlPrimaryRessourcen &= " termin_id = @p_t_id"


        ' Sql Statement zum Ermitteln der Termine zwischen datumStart und datumEnde
        Dim sqlTermine As String = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sqlTermine &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sqlTermine &= " FROM Tbl_Termine t WHERE "
        ' Overlap test: a row is kept unless it ends before the start or begins after the end, so
        ' appointments that only partly touch the interval are included too.
        sqlTermine &= " ( not ("
        sqlTermine &= " t.datumBis < @p_i_start "
        sqlTermine &= " OR "
        sqlTermine &= " t.datumVon > @p_i_ende"
        sqlTermine &= " ) ) "

        Try
            ' Any database type other than the two cases leaves the commands unset, so their first
            ' use fails inside the Try and is reported through the message box.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    ' MySQL
                    Command = New MySqlCommand(sqlTermine)
                    Command.Connection = globaleConnection

                    ' Parameter hinzufügen
                    Command.Parameters.Add(New MySqlParameter("@p_i_start", MySqlDbType.Date))
                    Command.Parameters.Add(New MySqlParameter("@p_i_ende", MySqlDbType.Date))

                    ' Sql Statement zum Ermitteln der Ressourcen eines Termins
                    RessCommand = New MySqlCommand(sqlRessourcen)
                    RessCommand.Connection = globaleConnection

                    ' Parameter hinzufügen
                    RessCommand.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))

                    ' Sql Statement zum Ermitteln der primären Ressourcen eines Termins
                    PrimaryRessCommand = New MySqlCommand(sqlPrimaryRessourcen)
                    PrimaryRessCommand.Connection = globaleConnection

                    ' Parameter hinzufügen
                    PrimaryRessCommand.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
                Case DBTYP_OLEDB
                    ' andere Datenbanken
                    Command = New OleDb.OleDbCommand(sqlTermine)
                    Command.Connection = globaleConnection

                    ' Parameter hinzufügen
                    Command.Parameters.Add(New OleDb.OleDbParameter("@p_i_start", OleDbType.DBDate))
                    Command.Parameters.Add(New OleDb.OleDbParameter("@p_i_ende", OleDbType.DBDate))

                    ' Sql Statement zum Ermitteln der Ressourcen eines Termins
                    RessCommand = New OleDb.OleDbCommand(sqlRessourcen)
                    RessCommand.Connection = globaleConnection

                    ' Parameter hinzufügen
                    RessCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))

                    ' Sql Statement zum Ermitteln der primären Ressourcen eines Termins
                    PrimaryRessCommand = New OleDb.OleDbCommand(sqlPrimaryRessourcen)
                    PrimaryRessCommand.Connection = globaleConnection

                    ' Parameter hinzufügen
                    PrimaryRessCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
            End Select

            ' datumStart binds to the first marker (datumBis < start) and the shifted end binds to
            ' the second (datumVon > end).
            Command.Parameters(0).Value = datumStart
            ' One day is added so that the whole end day counts. For an interval of 1 to 3 March
            ' the bound becomes 4 March 00:00, so an appointment starting on 3 March at 14:00 is
            ' still returned.
            Command.Parameters(1).Value = DateAdd(DateInterval.Day, 1, datumEnde)

            ' This reader has to be closed before the resource queries run, because they use the
            ' same connection.
            DataReader = Command.ExecuteReader(CommandBehavior.Default)


            Dim t As ClassTermin
            Dim st As ClassSerienTermin
            ' Termine in Collection laden
            While DataReader.Read

                ' Prüfen, ob es sich um einen normalen (-> 0) 
                ' oder Serientermin (-> 1) handelt
                If DataReader.GetInt32(DataReader.GetOrdinal("serie")) = 0 Then
                    'normaler Termin

                    ' Termin anlegen
                    t = New ClassTermin

                    ' Werte kopieren
                    t.setID(DataReader.GetInt32(DataReader.GetOrdinal("termin_id")))
                    ' Columns are looked up by name through GetOrdinal, so the column order in the
                    ' SELECT does not matter here.
                    t.setDatumVon(DataReader.GetDateTime(DataReader.GetOrdinal("datumVon")))
                    t.setDatumBis(DataReader.GetDateTime(DataReader.GetOrdinal("datumBis")))
                    t.setText(DataReader.GetString(DataReader.GetOrdinal("inhalt")))
                    t.setFarbe(DataReader.GetInt32(DataReader.GetOrdinal("farbe")))
                    t.setErledigt(DataReader.GetInt32(DataReader.GetOrdinal("erledigt")))
                    t.setErinnern(DataReader.GetInt32(DataReader.GetOrdinal("erinnern")))
                    t.setErinnernZeit(DataReader.GetInt32(DataReader.GetOrdinal("erinnernZeit")))
                    t.setWiederErinnernZeit(DataReader.GetInt32(DataReader.GetOrdinal("wiederErinnernZeit")))

                    ' Collection füllen
                    Termine.Add(t)
                Else
                    ' serientermin
                    ' Termin anlegen
                    st = New ClassSerienTermin

                    ' Werte kopieren
                    st.setID(DataReader.GetInt32(DataReader.GetOrdinal("termin_id")))
                    ' A series appointment carries the same base fields as a plain one, plus the
                    ' recurrence columns that follow (anzahl, ende, muster, nurArbeitstage,
                    ' schrittweite, tagDesMonats, wochentage).
                    st.setDatumVon(DataReader.GetDateTime(DataReader.GetOrdinal("datumVon")))
                    st.setDatumBis(DataReader.GetDateTime(DataReader.GetOrdinal("datumBis")))
                    st.setText(DataReader.GetString(DataReader.GetOrdinal("inhalt")))
                    st.setFarbe(DataReader.GetInt32(DataReader.GetOrdinal("farbe")))
                    st.setErledigt(DataReader.GetInt32(DataReader.GetOrdinal("erledigt")))
                    st.setErinnern(DataReader.GetInt32(DataReader.GetOrdinal("erinnern")))
                    st.setErinnernZeit(DataReader.GetInt32(DataReader.GetOrdinal("erinnernZeit")))
                    st.setWiederErinnernZeit(DataReader.GetInt32(DataReader.GetOrdinal("wiederErinnernZeit")))
                    st.setAnzahl(DataReader.GetInt32(DataReader.GetOrdinal("anzahl")))
                    st.setEnde(DataReader.GetInt32(DataReader.GetOrdinal("ende")))
                    st.setMuster(DataReader.GetInt32(DataReader.GetOrdinal("muster")))
                    st.setNurAnArbeitstage(DataReader.GetInt32(DataReader.GetOrdinal("nurArbeitstage")))
                    st.setSchrittweite(DataReader.GetInt32(DataReader.GetOrdinal("schrittweite")))
                    st.setTagDesMonats(DataReader.GetInt32(DataReader.GetOrdinal("tagDesMonats")))
                    st.setWochentage(DataReader.GetInt32(DataReader.GetOrdinal("wochentage")))

                    ' Collection füllen
                    Termine.Add(st)
                End If
            End While
            ' The main reader is closed explicitly here, before the loop opens new readers on the
            ' same connection.
            If Not IsNothing(DataReader) Then
                If Not DataReader.IsClosed Then
                    DataReader.Close()
                End If
            End If

            ' nun noch die Ressourcen ermitteln ( 2. Select )
            For i = 0 To Termine.Count - 1
                ' Series objects come out through the ClassTermin variable as well, since both
                ' kinds were added to the same collection. Their resources are therefore loaded
                ' the same way.
                t = Termine.Item(i)
                ' Each appointment costs two extra queries. For example, 10 loaded appointments
                ' lead to 1 + 20 reader executions in total.
                RessCommand.Parameters.Item(0).Value = t.getID
                DataReader = RessCommand.ExecuteReader(CommandBehavior.Default)

                While DataReader.Read
                    t.addRessource(DataReader.GetInt32(0))
                End While
                If Not IsNothing(DataReader) Then
                    If Not DataReader.IsClosed Then
                        DataReader.Close()
                    End If
                End If

                ' The primary resources are read into a separate list on the object, from their
                ' own link table.
                PrimaryRessCommand.Parameters.Item(0).Value = t.getID
                DataReader = PrimaryRessCommand.ExecuteReader(CommandBehavior.Default)

                While DataReader.Read
                    t.addPrimaryRessource(DataReader.GetInt32(0))
                End While
                If Not IsNothing(DataReader) Then
                    If Not DataReader.IsClosed Then
                        DataReader.Close()
                    End If
                End If

            Next

        Catch ex As Exception
            ' The message box is the only error signal, because the caller still receives a
            ' collection.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuDatumsintervall", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' This closes a reader that was left open when an exception interrupted a read loop,
            ' so the shared connection can be used again afterwards.
            If Not IsNothing(DataReader) Then
                If Not DataReader.IsClosed Then
                    DataReader.Close()
                End If
            End If
        End Try

        Return Termine
    End Function
    ''' <summary>
    ''' Public entry point that takes the object and deletes by its ID through the private overload.
    ''' </summary>
    Public Function DBDeleteTermin(ByVal termin As ClassTermin) As Boolean
        Return DBDeleteTermin(termin.getID)
    End Function

    ' Datenbankzugriffsmethoden
    Private Function DBDeleteTermin(ByVal terminID As Integer) As Boolean
        ' ein Termin wird aus den Tabellen Tbl_Termine, Tbl_TermineRessourcen und Tbl_TerminePrimaryRessourcen gelöscht
        Dim sql As String = "DELETE * FROM Tbl_Termine WHERE termin_id = " & terminID
        ' The integer ID is concatenated into the statement text. Both link tables are cleared
        ' before the main row, in the order ressourcen, primary ressourcen, termine.
        Dim sqlRessourcen As String = "DELETE * from Tbl_TermineRessourcen tr WHERE tr.termin_id = " & terminID
        Dim sqlPrimaryRessourcen As String = "DELETE * from Tbl_TerminePrimaryRessourcen tr WHERE tr.termin_id = " & terminID
        Dim Command As IDbCommand
        Dim oleTrans As IDbTransaction
        Dim result As Boolean = True

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    Command = New MySqlCommand(sqlRessourcen)
                    Command.Connection = globaleConnection

                Case DBTYP_OLEDB
                    Command = New OleDb.OleDbCommand(sqlRessourcen)
                    Command.Connection = globaleConnection
            End Select

            ' The transaction is started after the command is created and before anything
            ' executes, so all three deletes either commit together or roll back together.
            oleTrans = globaleConnection.BeginTransaction()

            Command.Transaction = oleTrans

            Command.ExecuteNonQuery()


            ' The same command object is reused with new text, which keeps its connection and
            ' transaction for the second and third delete.
            Command.CommandText = sqlPrimaryRessourcen
            Command.ExecuteNonQuery()
            Command.CommandText = sql
            Command.ExecuteNonQuery()
            oleTrans.Commit()
        Catch ex As Exception
            ' A failed rollback is reported ahead of the original error in the same message. If
            ' the failure happened before BeginTransaction, oleTrans is still unset and the
            ' rollback attempt itself lands in this inner Catch.
            Dim text As String = ""
            result = False
            Try
                oleTrans.Rollback()
            Catch ex2 As Exception
                text &= "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                text &= ex2.Message & vbNewLine
            End Try
            text &= "Ein Fehler ist beim Löschen des Termins aufgetreten" & vbNewLine
            text &= ex.Message & vbNewLine

            MessageBox.Show(text, "Fehler in DBDeleteTermin", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally

        End Try

        ' True only when all three deletes and the commit succeeded.
        Return result
    End Function

    ''' <summary>
    ''' The cast picks the ClassSerienTermin overload at compile time, so series appointments go
    ''' through that path. A plain appointment with ID 0 is treated as not yet stored and is
    ''' inserted; otherwise it is updated.
    ''' </summary>
    Public Function DBSetTermin(ByVal termin As ClassTermin) As Boolean
        If TypeOf termin Is ClassSerienTermin Then
            Return DBSetTermin(CType(termin, ClassSerienTermin))
        Else
            If termin.getID = 0 Then
                Return DBInsertTermin(termin)
            Else
                Return DBUpdateTermin(termin)
            End If
        End If
    End Function

    ''' <summary>
    ''' Applies the same rule for series appointments: ID 0 means insert, anything else means
    ''' update.
    ''' </summary>
    Public Function DBSetTermin(ByVal termin As ClassSerienTermin) As Boolean
        If termin.getID = 0 Then
            Return DBInsertTermin(termin)
        Else
            Return DBUpdateTermin(termin)
        End If
    End Function
    ' fügt einen neuen Termin in die Datenbank ein
    Private Function DBInsertTermin(ByVal termin As ClassTermin) As Boolean

        ' The serie column is always written as 0 here, which matches how the loader recognizes a
        ' plain appointment.
        Dim sqlTermin As String = "INSERT INTO Tbl_Termine (datumVon, datumBis, inhalt, farbe, erledigt, erinnern, erinnernZeit, wiederErinnernZeit, serie) "
        sqlTermin &= " VALUES (@p_dv,@p_db,@p_txt,@p_far,@p_erl,@p_erin,@p_erinZ,@p_wErinZ,@p_ser)"

        Dim sqlRessourcen As String = "INSERT INTO Tbl_TermineRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"
        Dim sqlPrimaryRessourcen As String = "INSERT INTO Tbl_TerminePrimaryRessourcen (termin_id, ressource_id) VALUES (@p_t_id,@p_r_id)"
        ' The highest termin_id, read inside the insert transaction, is taken as the ID of the row
        ' just written. For example, with existing IDs up to 41 the new row yields 42.
        Dim sqlMaxId As String = "SELECT max(termin_id) FROM Tbl_Termine"
        Dim InsertCommand As IDbCommand
        Dim RessCommand As IDbCommand
        Dim PrimaryRessCommand As IDbCommand
        Dim MaxCommand As IDbCommand
        Dim AnzahlDatensätze As Integer
        Dim DataReader As IDataReader
        Dim TerminID As Integer
        Dim oleTrans As IDbTransaction
        Dim result As Boolean = True
        Dim i As Integer
        Dim termin_neu As ClassTermin


        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    InsertCommand = New MySqlCommand(sqlTermin)
                    InsertCommand.Connection = globaleConnection
                    ' The values for the main insert are bound directly from the appointment when
                    ' each parameter is created. The link commands get typed, empty parameters
                    ' that are filled per resource later.
                    InsertCommand.Parameters.Clear()

                    ' Parameter hinzufügen
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_dv", termin.getDatumVon))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_db", termin.getDatumBis))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_txt", termin.getText))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_far", termin.getFarbe))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_erl", termin.getErledigt))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_erin", termin.getErinnern))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_erinZ", termin.getErinnernZeit))
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                    ' The serie parameter is created with a type only and gets its value of 0 on
                    ' the next line.
                    InsertCommand.Parameters.Add(New MySqlParameter("@p_ser", MySqlDbType.Int32))
                    InsertCommand.Parameters("@p_ser").Value = 0

                    RessCommand = New MySqlCommand(sqlRessourcen)
                    RessCommand.Connection = globaleConnection
                    RessCommand.Parameters.Clear()

                    ' Parameter hinzufügen
                    RessCommand.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
                    RessCommand.Parameters.Add(New MySqlParameter("@p_r_id", MySqlDbType.Int32))

                    PrimaryRessCommand = New MySqlCommand(sqlPrimaryRessourcen)
                    PrimaryRessCommand.Connection = globaleConnection
                    PrimaryRessCommand.Parameters.Clear()

                    ' Parameter hinzufügen
                    PrimaryRessCommand.Parameters.Add(New MySqlParameter("@p_t_id", MySqlDbType.Int32))
                    PrimaryRessCommand.Parameters.Add(New MySqlParameter("@p_r_id", MySqlDbType.Int32))

                    MaxCommand = New MySqlCommand(sqlMaxId)
                    MaxCommand.Connection = globaleConnection
                Case DBTYP_OLEDB
                    InsertCommand = New OleDb.OleDbCommand(sqlTermin)
                    InsertCommand.Connection = globaleConnection
                    InsertCommand.Parameters.Clear()


                    ' Parameter hinzufügen
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_dv", termin.getDatumVon))
                    ' The OLE DB branch adds the parameters in the same order as the markers in
                    ' sqlTermin, which is what positional binding requires.
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_db", termin.getDatumBis))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_txt", termin.getText))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_far", termin.getFarbe))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_erl", termin.getErledigt))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_erin", termin.getErinnern))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_erinZ", termin.getErinnernZeit))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_wErinZ", termin.getWiederErinnernZeit))
                    InsertCommand.Parameters.Add(New OleDb.OleDbParameter("@p_ser", OleDbType.Integer))
                    InsertCommand.Parameters("@p_ser").Value = 0

                    RessCommand = New OleDb.OleDbCommand(sqlRessourcen)
                    RessCommand.Connection = globaleConnection
                    RessCommand.Parameters.Clear()

                    ' Parameter hinzufügen
                    RessCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    RessCommand.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    PrimaryRessCommand = New OleDb.OleDbCommand(sqlPrimaryRessourcen)
                    PrimaryRessCommand.Connection = globaleConnection
                    PrimaryRessCommand.Parameters.Clear()

                    ' Parameter hinzufügen
                    PrimaryRessCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    PrimaryRessCommand.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))

                    MaxCommand = New OleDb.OleDbCommand(sqlMaxId)
                    MaxCommand.Connection = globaleConnection
            End Select

            ' All four commands are enlisted in one transaction, so the max-ID query and the
            ' read-back see the uncommitted row, and a failure anywhere undoes the whole insert.
            oleTrans = globaleConnection.BeginTransaction()

            InsertCommand.Transaction = oleTrans
            RessCommand.Transaction = oleTrans
            PrimaryRessCommand.Transaction = oleTrans
            MaxCommand.Transaction = oleTrans

            AnzahlDatensätze = InsertCommand.ExecuteNonQuery()

            ' The max query returns a single row. If it returned no rows, TerminID would keep its
            ' initial value of 0.
            DataReader = MaxCommand.ExecuteReader(CommandBehavior.Default)

            While DataReader.Read
                TerminID = DataReader.GetInt32(0)
            End While

            If Not IsNothing(DataReader) Then
                If Not DataReader.IsClosed Then
                    DataReader.Close()
                End If
            End If
            ' The ID is stored on the object before verification so that the read-back and the
            ' link rows use it. On failure it is reset to 0 in the Catch.
            termin.setID(TerminID)
            ' The stored row is read back within the same transaction, so that the values the
            ' database actually kept can be compared with the ones that were sent.
            termin_neu = DBGetTermin(TerminID, oleTrans)

            ' Date range, text and color are compared. Any mismatch throws, which routes into the
            ' rollback and shows both values in the message.
            If termin.getDatumBis <> termin_neu.getDatumBis Then
                Throw New Exception("InsertTermin FEHLER DatumBis: " & termin.getDatumBis & "/" & termin_neu.getDatumBis)
            End If
            If termin.getDatumVon <> termin_neu.getDatumVon Then
                Throw New Exception("InsertTermin FEHLER DatumVON: " & termin.getDatumVon & "/" & termin_neu.getDatumVon)
            End If
            If termin.getText <> termin_neu.getText Then
                Throw New Exception("InsertTermin FEHLER Text: " & termin.getText & "/" & termin_neu.getText)
            End If
            If termin.getFarbe <> termin_neu.getFarbe Then
                Throw New Exception("InsertTermin FEHLER Farbe: " & termin.getFarbe & "/" & termin_neu.getFarbe)
            End If

            ' One link row is written per resource, all with the new TerminID. With zero resources
            ' the loop body does not run and no link rows are written.
            For i = 0 To termin.countRessourcen - 1

                RessCommand.Parameters.Item(0).Value = TerminID
                RessCommand.Parameters.Item(1).Value = termin.itemRessource(i)
                RessCommand.ExecuteNonQuery()
            Next
            ' The primary resources go into their own link table, in the same way as the ordinary
            ' resources.
            For i = 0 To termin.countPrimaryRessourcen - 1

                PrimaryRessCommand.Parameters.Item(0).Value = TerminID
                PrimaryRessCommand.Parameters.Item(1).Value = termin.itemPrimaryRessource(i)
                PrimaryRessCommand.ExecuteNonQuery()
            Next

            ' The commit happens only after the main row, the verification and all link rows have
            ' succeeded.
            oleTrans.Commit()
        Catch ex As Exception
            result = False
            ' Resetting the ID to 0 means a later DBSetTermin call on the same object will try an
            ' insert again instead of an update.
            termin.setID(0)
            Dim text As String = ""
            Try
                oleTrans.Rollback()
            Catch ex2 As Exception
                text &= "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                text &= ex2.Message & vbNewLine
            End Try

            text &= "Ein Fehler ist beim Einfügen des Termins aufgetreten" & vbNewLine
            text &= ex.Message & vbNewLine
            MessageBox.Show(text, "Fehler in DBInsertTermin", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try

        ' True only if everything up to and including the commit succeeded. Otherwise the caller
        ' gets False and the object's ID is back at 0.
        Return result
    End Function

#End Region

End Module
