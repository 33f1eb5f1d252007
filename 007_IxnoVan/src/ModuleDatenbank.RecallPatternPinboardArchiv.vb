' Reads and writes recall patterns, their items and the links between them, pinboard notes, the
' archive list, resource IDs and the workstation count. Most commands run on the shared
' globaleConnection. They are built either per database type, where MySQL gets '?' placeholders in
' place of '@', or through the DBSetSQLCommand and DBSetSQLParameter helpers. Row writes run in a
' transaction begun on that connection and are rolled back when a step throws. Most errors are
' caught and shown in a MessageBox, and the function then returns its default value. New row IDs
' are read back with LAST_INSERT_ID() or @@IDENTITY, which only see an insert made on the same
' connection.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Outlook = Microsoft.Office.Interop.Outlook
Partial Module ModuleDatenbank

#Region "Globale Variablen"

#End Region 'Globale Variablen

#Region "RecallPattern"
    ''' <summary>
    ''' Saves a pattern's name and sort value and rebuilds its item links. When ID is -1, it inserts
    ''' a row and reads back its generated ID. Any other ID updates that row, deletes every
    ''' tbl_RecallPatternRelation row for it, and inserts one relation per entry of
    ''' RecallPattern.Items. The pattern row and its relations share one transaction. Returns True
    ''' only after Commit. A new ID is not passed back to the caller, because ID is ByVal.
    ''' </summary>
    Public Function DBRecall_SetRecallPattern(ByVal RecallPattern As strucRecallPattern, Optional ByVal ID As Integer = -1) As Boolean
        Dim insertCMD As Data.IDbCommand
        Dim insertRelationCMD As Data.IDbCommand
        Dim insertRelationCMDMySql As Data.IDbCommand
        Dim existingcommand As Data.IDbCommand
        Dim myReader As Data.IDataReader
        Dim myTransaction As Data.IDbTransaction
        Dim success As Boolean = False
        Dim sql_command As String
        Dim sql_insert As String
        Dim sql_update As String

        Dim sql_insertIdComFinal As String
        Dim sql_insertIdCmd As Data.IDbCommand
        Dim strSQLInsertItemStr As String

        sql_insert = "INSERT INTO Tbl_RecallPattern (rp_Bez, rp_Sort) "
        sql_insert &= " VALUES (@1, @2)"

        sql_update = "UPDATE Tbl_RecallPattern SET rp_Bez = @1, rp_Sort = @2 WHERE rp_id = @_id"


        If ID <> -1 Then
            'UPDATE
            Try
                'RecallPattern updaten
                Select Case gibDatenbanktyp()
                    Case ModuleDatenbank.DBTYP_MYSQL
                        ' MySqlClient uses '?' as its parameter prefix, so every '@' in the SQL
                        ' becomes '?'. The parameter names follow the same change, e.g. '@_id'
                        ' becomes '?_id'.
                        sql_update = sql_update.Replace("@", "?")
                        existingcommand = New MySql.Data.MySqlClient.MySqlCommand(sql_update)
                        existingcommand.Connection = globaleConnection
                        existingcommand.Parameters.Clear()
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", RecallPattern.Bez))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?2", RecallPattern.Sort))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?_id", ID))
                    Case ModuleDatenbank.DBTYP_OLEDB
                        existingcommand = New OleDb.OleDbCommand(sql_update)
                        existingcommand.Connection = globaleConnection
                        existingcommand.Parameters.Clear()
                        ' OleDb binds parameters by position, not by name, so they are added in
                        ' the order their placeholders appear in the SQL: name, sort, then the ID
                        ' of the WHERE clause.
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@1", RecallPattern.Bez))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@2", RecallPattern.Sort))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@_id", ID))
                End Select

                ' The same transaction is given to every later command of this save, so the single
                ' Commit at the end covers the pattern row, the deletion and all new links
                ' together.
                myTransaction = globaleConnection.BeginTransaction()
                existingcommand.Transaction = myTransaction
                existingcommand.ExecuteNonQuery()

                'RecallPatternRelation bereinigen
                sql_command = "DELETE FROM tbl_RecallPatternRelation WHERE rpr_rpid = @1"
                ' All old links of the pattern are removed first and then rebuilt from
                ' RecallPattern.Items. An item dropped from the list therefore loses its link, and
                ' an empty Items list leaves the pattern with no links.
                Select Case gibDatenbanktyp()
                    Case ModuleDatenbank.DBTYP_MYSQL
                        sql_command = sql_command.Replace("@", "?")
                        insertCMD = New MySql.Data.MySqlClient.MySqlCommand(sql_command)
                        insertCMD.Connection = globaleConnection
                        insertCMD.Parameters.Clear()
                        insertCMD.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", ID))
                    Case ModuleDatenbank.DBTYP_OLEDB
                        insertCMD = New OleDb.OleDbCommand(sql_command)
                        insertCMD.Connection = globaleConnection
                        insertCMD.Parameters.Clear()
                        insertCMD.Parameters.Add(New OleDb.OleDbParameter("@1", ID))
                End Select
                insertCMD.Transaction = myTransaction
                insertCMD.ExecuteNonQuery()

                'RecallPatternRelation updaten
                sql_insertIdComFinal = "INSERT INTO Tbl_RecallPatternRelation (rpr_rpId, rpr_rpiId) VALUES (@1, @2)"
                Dim RecallPatternItem As strucRecallPatternItem
                ' A new command is built for each item. On later passes the Replace finds no '@'
                ' left in the already converted SQL and changes nothing.
                For Each RecallPatternItem In RecallPattern.Items
                    Select Case gibDatenbanktyp()
                        Case ModuleDatenbank.DBTYP_MYSQL
                            sql_insertIdComFinal = sql_insertIdComFinal.Replace("@", "?")
                            insertRelationCMDMySql = New MySql.Data.MySqlClient.MySqlCommand(sql_insertIdComFinal)
                            insertRelationCMDMySql.Connection = globaleConnection
                            insertRelationCMDMySql.Parameters.Clear()
                            insertRelationCMDMySql.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", ID))
                            insertRelationCMDMySql.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?2", RecallPatternItem.id))
                        Case ModuleDatenbank.DBTYP_OLEDB
                            insertRelationCMDMySql = New OleDb.OleDbCommand(sql_insertIdComFinal)
                            insertRelationCMDMySql.Connection = globaleConnection
                            insertRelationCMDMySql.Parameters.Clear()
                            insertRelationCMDMySql.Parameters.Add(New OleDb.OleDbParameter("@1", ID))
                            insertRelationCMDMySql.Parameters.Add(New OleDb.OleDbParameter("@2", RecallPatternItem.id))
                    End Select
                    insertRelationCMDMySql.Transaction = myTransaction
                    insertRelationCMDMySql.ExecuteNonQuery()
                Next

                myTransaction.Commit()
                success = True

            Catch exep As Exception
                ' The message is shown before the rollback. A rollback that throws, for example
                ' when BeginTransaction itself failed and myTransaction is Nothing, is ignored,
                ' and the function returns False.
                MessageBox.Show("Fehler bei UPDATE RecallPattern:" & exep.Message)
                Try
                    myTransaction.Rollback()
                Catch ex As Exception
                End Try
            End Try
        Else
            'INSERT
            Try
                'RecallPattern speichern
                Select Case gibDatenbanktyp()
                    Case ModuleDatenbank.DBTYP_MYSQL
                        sql_insert = sql_insert.Replace("@", "?")
                        insertCMD = New MySql.Data.MySqlClient.MySqlCommand(sql_insert)
                        insertCMD.Connection = globaleConnection
                        insertCMD.Parameters.Clear()
                        insertCMD.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", RecallPattern.Bez))
                        insertCMD.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?2", RecallPattern.Sort))
                    Case ModuleDatenbank.DBTYP_OLEDB
                        insertCMD = New OleDb.OleDbCommand(sql_insert)
                        insertCMD.Connection = globaleConnection
                        insertCMD.Parameters.Clear()
                        insertCMD.Parameters.Add(New OleDb.OleDbParameter("@1", RecallPattern.Bez))
                        insertCMD.Parameters.Add(New OleDb.OleDbParameter("@2", RecallPattern.Sort))
                End Select
                ' The identity query below is given this same transaction and runs before Commit.
                ' That lets it read the ID of the row just inserted while that row is still
                ' uncommitted.
                myTransaction = globaleConnection.BeginTransaction()
                insertCMD.Transaction = myTransaction
                insertCMD.ExecuteNonQuery()

                'PatternID holen
                If gibDatenbanktyp() = ModuleDatenbank.DBTYP_MYSQL Then
                    sql_command = "SELECT LAST_INSERT_ID()"
                Else
                    sql_command = "SELECT @@IDENTITY"
                End If
                ' LAST_INSERT_ID() and @@IDENTITY both return the last identity generated on the
                ' connection they run on. The query therefore has to go through globaleConnection,
                ' the connection that ran the insert.
                existingcommand = DBSetSQLCommand(sql_command, globaleConnection)
                existingcommand.Transaction = myTransaction
                myReader = existingcommand.ExecuteReader()
                ' The loop keeps the value of the last row read. If no row comes back, ID keeps
                ' its value of -1, and the relations below are written with rpr_rpId -1.
                While myReader.Read
                    ID = CInt(myReader.GetValue(0))
                End While
                myReader.Close()
                myReader.Dispose()

                'RecallPatternRelation updaten
                sql_insertIdComFinal = "INSERT INTO Tbl_RecallPatternRelation (rpr_rpId, rpr_rpiId) VALUES (@1, @2)"
                Dim RecallPatternItem As strucRecallPatternItem
                For Each RecallPatternItem In RecallPattern.Items
                    Select Case gibDatenbanktyp()
                        Case ModuleDatenbank.DBTYP_MYSQL
                            sql_insertIdComFinal = sql_insertIdComFinal.Replace("@", "?")
                            insertRelationCMDMySql = New MySql.Data.MySqlClient.MySqlCommand(sql_insertIdComFinal)
                            insertRelationCMDMySql.Connection = globaleConnection
                            insertRelationCMDMySql.Parameters.Clear()
                            insertRelationCMDMySql.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", ID))
                            insertRelationCMDMySql.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?2", RecallPatternItem.id))
                        Case ModuleDatenbank.DBTYP_OLEDB
                            insertRelationCMDMySql = New OleDb.OleDbCommand(sql_insertIdComFinal)
                            insertRelationCMDMySql.Connection = globaleConnection
                            insertRelationCMDMySql.Parameters.Clear()
                            insertRelationCMDMySql.Parameters.Add(New OleDb.OleDbParameter("@1", ID))
                            insertRelationCMDMySql.Parameters.Add(New OleDb.OleDbParameter("@2", RecallPatternItem.id))
                    End Select

                    insertRelationCMDMySql.Transaction = myTransaction
                    insertRelationCMDMySql.ExecuteNonQuery()
                Next

                ' The pattern row and its relations are committed together, as in the update above.
                myTransaction.Commit()
                success = True

            Catch exep As Exception
                MessageBox.Show("Fehler bei INSERT RecallPattern" & exep.Message)
                Try
                    myTransaction.Rollback()
                Catch ex As Exception
                End Try
            End Try
        End If

        Return success
    End Function

    ''' <summary>
    ''' Reads pattern items ordered by rpi_sort. ID -1 reads all items; any other ID reads only the
    ''' row whose rpi_id equals it. The array grows by one slot per row through ReDim Preserve, so
    ''' three rows fill indexes 0 to 2. With no rows, or an error before the first row, the array is
    ''' never dimensioned and Nothing is returned. An error in the middle of the read returns the
    ''' rows read so far.
    ''' </summary>
    Public Function DBRecall_GetRecallPatternItem(Optional ByVal ID As Integer = -1) As strucRecallPatternItem()
        Dim cmd As Data.IDbCommand
        Dim datard As Data.IDataReader
        Dim arrayCount As Integer = 0
        Dim RecallList() As strucRecallPatternItem
        Dim sql_command As String

        'Abfragetext erstellen
        Select Case ID
            Case -1 'gib alle Items aus
                sql_command = "SELECT * FROM Tbl_RecallPatternItem ORDER BY rpi_sort"
            Case Else 'gib jeweils ein Item aus
                sql_command = "SELECT * FROM Tbl_RecallPatternItem WHERE rpi_id = @_id ORDER BY rpi_sort"
        End Select
        Try
            Select Case gibDatenbanktyp()
                Case ModuleDatenbank.DBTYP_MYSQL
                    sql_command = sql_command.Replace("@", "?")
                    cmd = New MySql.Data.MySqlClient.MySqlCommand(sql_command)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    ' The parameter is only added when the query has the WHERE clause. The
                    ' all-items query has no placeholder to bind.
                    If ID <> -1 Then
                        cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?_id", ID))
                    End If

                Case ModuleDatenbank.DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sql_command)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    If ID <> -1 Then
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@_id", ID))
                    End If
            End Select
            datard = cmd.ExecuteReader()
            While datard.Read
                ReDim Preserve RecallList(arrayCount)
                ' Each column is looked up by name through GetOrdinal. rpi_TWMJQ_Wert fills Wert.
                ' GetInt32 and GetString throw on a DBNull value, which ends the read in the Catch
                ' below.
                RecallList(arrayCount).id = datard.GetInt32(datard.GetOrdinal("rpi_id"))
                RecallList(arrayCount).Bez = datard.GetString(datard.GetOrdinal("rpi_Bez"))
                RecallList(arrayCount).Wert = datard.GetInt32(datard.GetOrdinal("rpi_TWMJQ_Wert"))
                RecallList(arrayCount).TWMJQ = datard.GetString(datard.GetOrdinal("rpi_TWMJQ"))
                RecallList(arrayCount).Sort = datard.GetInt32(datard.GetOrdinal("rpi_Sort"))
                arrayCount = arrayCount + 1
            End While
            datard.Close()
        Catch ex As Exception
            ' Closing the reader in the Catch too keeps the shared connection from being left with
            ' an open reader after a failed read.
            If datard IsNot Nothing AndAlso Not datard.IsClosed Then datard.Close()
            MessageBox.Show(ex.Message, "Fehler: DBRecall_GetAllRecallPatternItem")
        End Try
        Return RecallList
    End Function

    ''' <summary>
    ''' Saves one pattern item and returns its ID, or -1 when the save fails. ID -1 inserts a row
    ''' through the DBSetSQLCommand helpers and reads back the generated identity. Any other ID
    ''' updates that row through per-database commands in their own transaction and returns the ID
    ''' unchanged. Relation rows are not touched in either case.
    ''' </summary>
    Public Function DBRecall_SetRecallPatternItem(ByVal RecallPatternItem As strucRecallPatternItem, Optional ByVal ID As Integer = -1) As Integer
        'Update existing Record
        Dim existingcommand As Data.IDbCommand
        Dim insertIdCmd As Data.IDbCommand
        'Insert new record
        Dim sql_insertIdComFinal As String
        Dim sql_insertID As String
        Dim trans As Data.IDbTransaction
        Dim returnID As Integer = -1

        Dim sql_insert As String = "INSERT INTO Tbl_RecallPatternItem (rpi_Bez, rpi_TWMJQ_Wert, rpi_TWMJQ, rpi_Sort) "
        sql_insert &= " VALUES (@1, @2, @3, @4)"

        Dim sql_update As String = "UPDATE Tbl_RecallPatternItem SET rpi_Bez = @1, rpi_TWMJQ_Wert = @2, rpi_TWMJQ = @3, rpi_Sort = @4 WHERE rpi_id = @_id"
        'RecallPattern updaten
        If ID <> -1 Then
            'UPDATE
            Try

                Select Case gibDatenbanktyp()
                    Case ModuleDatenbank.DBTYP_MYSQL
                        sql_update = sql_update.Replace("@", "?")
                        existingcommand = New MySql.Data.MySqlClient.MySqlCommand(sql_update)
                        existingcommand.Connection = globaleConnection
                        existingcommand.Parameters.Clear()
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?1", RecallPatternItem.Bez))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?2", RecallPatternItem.Wert))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?3", RecallPatternItem.TWMJQ))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?4", RecallPatternItem.Sort))
                        existingcommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?_id", ID))

                    Case ModuleDatenbank.DBTYP_OLEDB
                        existingcommand = New OleDb.OleDbCommand(sql_update)
                        existingcommand.Connection = globaleConnection
                        existingcommand.Parameters.Clear()
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@1", RecallPatternItem.Bez))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@2", RecallPatternItem.Wert))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@3", RecallPatternItem.TWMJQ))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@4", RecallPatternItem.Sort))
                        existingcommand.Parameters.Add(New OleDb.OleDbParameter("@_id", ID))
                End Select
                ' This transaction holds only the single UPDATE. After Commit, returnID is set to
                ' ID, the only way this branch reports success.
                trans = globaleConnection.BeginTransaction()
                existingcommand.Transaction = trans
                existingcommand.ExecuteNonQuery()
                trans.Commit()
                returnID = ID

            Catch exep As Exception
                MessageBox.Show("Fehler bei UPDATE RecallPatternItem:" & exep.Message)
                Try
                    trans.Rollback()
                Catch ex As Exception

                End Try
            End Try
        Else
            'INSERT
            Dim sql_select As String
            Dim RecallPItemId As Integer
            Dim usercmd As Data.IDbCommand
            Dim datareader As Data.IDataReader
            Try
                ' Here the transaction is begun before the command is built. It covers only the
                ' insert and is committed before the identity query runs.
                trans = globaleConnection.BeginTransaction()
                insertIdCmd = DBSetSQLCommand(sql_insert, globaleConnection)

                Dim tmp As Integer = RecallPatternItem.Wert
                DBSetSQLParameterStr(insertIdCmd, "@1", RecallPatternItem.Bez)
                DBSetSQLParameterInt(insertIdCmd, "@2", tmp)
                DBSetSQLParameterStr(insertIdCmd, "@3", RecallPatternItem.TWMJQ)
                DBSetSQLParameterInt(insertIdCmd, "@4", RecallPatternItem.Sort)

                insertIdCmd.Transaction = trans
                insertIdCmd.ExecuteNonQuery()
                ' The identity query below runs outside any transaction. It reads this insert's
                ' identity as long as nothing else inserts on globaleConnection in between.
                trans.Commit()

                'PatternID holen
                If gibDatenbanktyp() = ModuleDatenbank.DBTYP_MYSQL Then
                    sql_select = "SELECT LAST_INSERT_ID()"
                Else
                    sql_select = "SELECT @@IDENTITY"
                End If
                ' Stays -1 if the query returns no row. The new item's ID is the identity that the
                ' insert above generated on this connection.
                RecallPItemId = -1
                usercmd = DBSetSQLCommand(sql_select, globaleConnection)
                datareader = usercmd.ExecuteReader()
                While datareader.Read
                    RecallPItemId = CInt(datareader.GetValue(0))
                End While
                datareader.Close()

                returnID = RecallPItemId

            Catch exep As Exception
                MessageBox.Show("Fehler bei INSERT RecallPatternItem" & vbNewLine & exep.Message)
                Try
                    ' When the failure comes after the commit, the item row stays saved, this
                    ' rollback throws and is ignored, and -1 is returned.
                    trans.Rollback()
                Catch ex As Exception

                End Try
            End Try
        End If

        Return returnID
    End Function

    ''' <summary>
    ''' Deletes the item row whose rpi_id equals ID in its own transaction. Returns True once the
    ''' transaction is committed and False after any error. Only tbl_RecallPatternItem is changed;
    ''' relation rows that point to the item are left as they are.
    ''' </summary>
    Public Function DBRecall_DelRecallPatternItem(ByVal ID As Integer) As Boolean
        Dim cmd As Data.IDbCommand
        Dim trans As Data.IDbTransaction
        Dim boxResult As DialogResult
        Dim success As Boolean
        Dim success1st As Boolean = True
        Dim success2nd As Boolean = True
        Dim returnValue As Boolean = False
        Dim strSqlDelBp As String = "DELETE FROM tbl_RecallPatternItem WHERE rpi_id = @1"
        Dim strSqlDelBpRel As String

        Try

            cmd = DBSetSQLCommand(strSqlDelBp, globaleConnection)
            DBSetSQLParameterInt(cmd, "@1", ID)

            trans = globaleConnection.BeginTransaction()
            cmd.Transaction = trans
            cmd.ExecuteNonQuery()
            trans.Commit()
            returnValue = True
        Catch ex As Exception
            MessageBox.Show("Fehler bei DELETE RecallPatternItem")
            Try
                trans.Rollback()
            Catch ex1 As Exception
            End Try
        End Try
        Return returnValue
    End Function
#End Region 'RecallPattern

#Region "Pinboard"
    ''' <summary>
    ''' Alle Notepads aus dem Pinboard holen.
    ''' </summary>
    ''' <returns>Array von contrNotizzettel</returns>
    Public Function DBPinboard_GetAllNotepads() As contrNotizzettel()
        Dim cmd As Data.IDbCommand
        Dim datard As Data.IDataReader
        Dim arrayCount As Integer = 0
        Dim Notizzettel() As contrNotizzettel
        Dim sql_command As String
        sql_command = "SELECT * FROM Tbl_PinboardItems ORDER BY pbi_ID"
        Try
            ' Builds one note per row in pbi_ID order, filling ID, text, creator and expiry from
            ' the columns of the same names. As with the pattern items, the array stays Nothing
            ' when the table is empty or the first read fails, so callers can get Nothing rather
            ' than an empty array.
            cmd = DBSetSQLCommand(sql_command, globaleConnection)
            datard = cmd.ExecuteReader()
            While datard.Read
                ReDim Preserve Notizzettel(arrayCount)
                ' ReDim Preserve only adds an empty slot, so the note object is created before its
                ' properties are set.
                Notizzettel(arrayCount) = New contrNotizzettel
                Notizzettel(arrayCount).ID = datard.GetInt32(datard.GetOrdinal("pbi_id"))
                Notizzettel(arrayCount).NotePadText = datard.GetString(datard.GetOrdinal("pbi_text"))
                Notizzettel(arrayCount).Ersteller = datard.GetString(datard.GetOrdinal("pbi_Ersteller"))
                Notizzettel(arrayCount).Gueltig = datard.GetDateTime(datard.GetOrdinal("pbi_Gueltig"))
                arrayCount = arrayCount + 1
            End While
            datard.Close()
        Catch ex As Exception
            If datard IsNot Nothing AndAlso Not datard.IsClosed Then datard.Close()
            MessageBox.Show("Fehler: " & ex.Message, "DBPinboard_GetAllNotepads")
        End Try
        Return Notizzettel
    End Function

    ''' <summary>
    ''' Inserts the note when its ID is -1 and returns the generated pbi_id. Otherwise it updates
    ''' the row with that ID and returns the ID. A return of -1 means the save failed. The note
    ''' object itself is not changed, so a caller must store the returned ID for a later save to
    ''' update the row rather than insert another.
    ''' </summary>
    Public Function DBPinboard_SetNotepad(ByVal Notizzettel As contrNotizzettel) As Integer
        Dim existingcommand As Data.IDbCommand
        Dim trans As Data.IDbTransaction
        Dim insertIdCmd As Data.IDbCommand
        Dim sql_insert As String
        Dim usercmd As Data.IDbCommand
        Dim datareader As Data.IDataReader
        Dim sql_select As String
        Dim returnID As Integer = -1
        sql_insert = "INSERT INTO Tbl_PinboardItems (pbi_text, pbi_Ersteller, pbi_gueltig) "
        sql_insert &= " VALUES (@1, @2, @3)"
        Dim sql_update As String = "UPDATE Tbl_PinboardItems SET pbi_text = @1, pbi_Ersteller = @2, pbi_gueltig = @3 WHERE pbi_id = @_id"
        If Notizzettel.ID = -1 Then
            Try
                insertIdCmd = DBSetSQLCommand(sql_insert, globaleConnection)
                DBSetSQLParameterStr(insertIdCmd, "@1", Notizzettel.NotePadText)
                DBSetSQLParameterStr(insertIdCmd, "@2", Notizzettel.Ersteller)
                DBSetSQLParameterDat(insertIdCmd, "@3", Notizzettel.Gueltig)

                trans = globaleConnection.BeginTransaction()
                insertIdCmd.Transaction = trans
                insertIdCmd.ExecuteNonQuery()
                trans.Commit()
                ' The new note's ID is the identity that the insert above generated on this
                ' connection.
                If gibDatenbanktyp() = ModuleDatenbank.DBTYP_MYSQL Then
                    sql_select = "SELECT LAST_INSERT_ID()"
                Else
                    sql_select = "SELECT @@IDENTITY"
                End If
                ' Stays -1 when the identity query returns no row; that value is then returned as
                ' if the save had failed.
                Dim PinboardItemID As Integer = -1
                usercmd = DBSetSQLCommand(sql_select, globaleConnection)
                datareader = usercmd.ExecuteReader()
                While datareader.Read
                    PinboardItemID = CInt(datareader.GetValue(0))
                End While
                datareader.Close()
                returnID = PinboardItemID
            Catch exep As Exception
                MessageBox.Show("Fehler bei INSERT Notizzettel" & exep.Message)
                Try
                    trans.Rollback()
                Catch ex As Exception
                End Try
            End Try
        Else
            Try
                existingcommand = DBSetSQLCommand(sql_update, globaleConnection)
                DBSetSQLParameterStr(existingcommand, "@1", Notizzettel.NotePadText)
                DBSetSQLParameterStr(existingcommand, "@2", Notizzettel.Ersteller)
                DBSetSQLParameterDat(existingcommand, "@3", Notizzettel.Gueltig)
                ' The WHERE parameter is set last so its position matches the placeholder order
                ' for a provider that binds by position.
                DBSetSQLParameterInt(existingcommand, "@_id", Notizzettel.ID)
                trans = globaleConnection.BeginTransaction()
                existingcommand.Transaction = trans
                existingcommand.ExecuteNonQuery()
                trans.Commit()
                returnID = Notizzettel.ID
            Catch exep As Exception
                MessageBox.Show("Fehler bei UPDATE Notizzettel" & exep.Message)
                Try
                    trans.Rollback()
                Catch ex As Exception
                End Try
            End Try
        End If
        Return returnID
    End Function

    ''' <summary>
    ''' Deletes the row whose pbi_id equals the note's ID in its own transaction and returns True
    ''' only after Commit. A note with ID -1 matches no row, raises no error, and still returns
    ''' True.
    ''' </summary>
    Public Function DBPinboard_DeleteNotepad(ByVal Notizzettel As contrNotizzettel) As Boolean
        Dim cmd As Data.IDbCommand
        Dim trans As Data.IDbTransaction
        Dim returnValue As Boolean = False
        Dim sql_command As String = "DELETE FROM Tbl_PinboardItems WHERE pbi_id = @1"
        Try
            cmd = DBSetSQLCommand(sql_command, globaleConnection)
            DBSetSQLParameterInt(cmd, "@1", Notizzettel.ID)
            trans = globaleConnection.BeginTransaction()
            cmd.Transaction = trans
            cmd.ExecuteNonQuery()
            trans.Commit()
            returnValue = True
        Catch ex As Exception
            MessageBox.Show("Fehler bei DELETE Notepad" & vbNewLine & ex.Message)
            Try
                trans.Rollback()
            Catch ex1 As Exception
            End Try
        End Try
        Return returnValue
    End Function

#End Region 'pinboard

#Region "neues Archiv"
    ''' <summary>
    ''' Turns each Tbl_Archivierung row into a ListViewItem. The item's text shows the archive ID,
    ''' the appointment date range and the archiving date, and its Tag holds the dateiname column.
    ''' Rows come in whatever order the database returns, since the query has no ORDER BY. Errors
    ''' are not shown; the items built before a failure are returned.
    ''' </summary>
    Public Function DBArchiv_GetArchivListe() As System.Windows.Forms.ListViewItem()
        Dim ArchivPath As String
        Dim ArchivEintrag As System.Windows.Forms.ListViewItem
        Dim ArchivItems() As System.Windows.Forms.ListViewItem
        Dim cmd As Data.IDbCommand
        Dim datarc As Data.IDataReader
        Dim sql_select As String

        ' ReDim to -1 gives an empty array of length 0. The function therefore never returns
        ' Nothing, and the first row goes to index 0.
        ReDim ArchivItems(-1)
        Try

            sql_select = "SELECT * FROM Tbl_Archivierung"
            cmd = DBSetSQLCommand(sql_select, globaleConnection)
            datarc = cmd.ExecuteReader()
            While datarc.Read
                ArchivEintrag = New System.Windows.Forms.ListViewItem
                ' Growing to the old Length adds exactly one slot. With 2 items the array becomes
                ' 3 long, and the new entry is stored at index 2 below.
                ReDim Preserve ArchivItems(ArchivItems.Length)
                ' For archive 5 the text reads 'Archiv: 5   Termine: ' followed by the from and to
                ' dates and then '   Archivdatum: ' with the archiving date. Each date is in the
                ' short date format of the current culture.
                ArchivEintrag.Text = "Archiv: " & datarc.GetInt32(datarc.GetOrdinal("archiv_id"))
                ArchivEintrag.Text &= "   Termine: " & datarc.GetDateTime(datarc.GetOrdinal("datumvon")).ToShortDateString
                ArchivEintrag.Text &= " - " & datarc.GetDateTime(datarc.GetOrdinal("datumbis")).ToShortDateString
                ArchivEintrag.Text &= "   Archivdatum: " & datarc.GetDateTime(datarc.GetOrdinal("archivierungsdatum")).ToShortDateString
                ArchivEintrag.Tag = datarc.GetString(datarc.GetOrdinal("dateiname"))
                ArchivItems(ArchivItems.Length - 1) = ArchivEintrag
            End While
            datarc.Close()

        Catch ex As Exception
            Try
                ' datarc is still Nothing when the query itself failed. The exception from
                ' IsClosed is then caught by the inner Try.
                If datarc.IsClosed = False Then
                    datarc.Close()
                End If
            Catch ex1 As Exception

            End Try
        End Try
        Return ArchivItems
    End Function

    ''' <summary>
    ''' Converts Tbl_Ressourcen.ressource_id to INT, rebuilds the table through a copy, then writes
    ''' each resource's ID into the row that has its name. The statements run directly on
    ''' globaleConnection without a transaction. Steps that succeeded stay done when a later one
    ''' fails.
    ''' </summary>
    Public Sub DBArchiv_UpdateRessourcen(ByVal AlleRessourcen As ClassRessourceCollection)
        Dim Entry As ClassRessource
        Dim success As Boolean = True
        Dim command_column As IDbCommand
        Dim command_create As IDbCommand
        Dim command_alter As IDbCommand
        Dim command_select As IDbCommand
        Dim command_update As IDbCommand
        Dim commandCheck As IDbCommand
        Dim datareader As IDataReader
        Dim sql_column As String
        Dim sql_create As String
        Dim sql_alter As String
        Dim sql_select As String
        Dim sql_update As String
        Dim sql_check As String

        'Problem Ressourcen aus Archiv 06-07 nicht in Gesamtübersicht sichtbar

        'analyse Tabelle Tbl_Ressourcen
        'Spalte ressource_id hat TYP NVARCHAR
        'in ressource_id stehen reguläre Zahlen
        '(zählen von 1 an, Anzahl ist gleich wie Anzahl der Ressourcen in dieser Tabelle)
        'empfehlung: Typ NVARCHAR in Typ INT ändern

        ' ========================== SCRIPT START ==========================================

        'änderung von NVARCHAR(FLOAT) zu INT
        Try
            ' Each step has its own Try. A failing statement is shown with its message, and the
            ' next step still runs. When the copy into Tbl_ress_temp fails, Tbl_Ressourcen is
            ' not dropped and rebuilt, and only the IDs are set below.
            sql_alter = "ALTER TABLE Tbl_Ressourcen ALTER COLUMN ressource_id INT"
            ' ALTER COLUMN changes the column type in place. It only succeeds when every stored
            ' ressource_id value can be converted to INT.
            command_alter = DBSetSQLCommand(sql_alter, globaleConnection)
            command_alter.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(sql_alter & vbNewLine & ex.Message)
        End Try

        Try
            'alte Ressourcen kopieren
            sql_create = "SELECT * INTO Tbl_ress_temp FROM Tbl_Ressourcen"

            ' SELECT ... INTO creates Tbl_ress_temp with the columns and rows of Tbl_Ressourcen.
            ' It fails when Tbl_ress_temp already exists, which sets success to False and skips
            ' the rebuild below.
            command_create = DBSetSQLCommand(sql_create, globaleConnection)
            command_create.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(sql_create & vbNewLine & ex.Message)
            success = False
        End Try

        If success Then
            Try
                sql_create = "DROP TABLE Tbl_Ressourcen"
                command_create = DBSetSQLCommand(sql_create, globaleConnection)
                ' The three rebuild steps run in a fixed order: drop the original, create it again
                ' from the copy, then drop the copy. The rebuilt table takes its column types from
                ' Tbl_ress_temp, which copied them from Tbl_Ressourcen after the alter.
                command_create.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(sql_create & vbNewLine & ex.Message)
            End Try

            Try
                sql_create = "SELECT * INTO Tbl_Ressourcen FROM Tbl_ress_temp"

                command_create = DBSetSQLCommand(sql_create, globaleConnection)
                command_create.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(sql_create & vbNewLine & ex.Message)
            End Try

            Try
                sql_create = "DROP TABLE tbl_ress_temp"
                command_create = DBSetSQLCommand(sql_create, globaleConnection)
                command_create.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(sql_create & vbNewLine & ex.Message)
            End Try
        End If

        sql_update = "UPDATE Tbl_Ressourcen SET  ressource_id = @p1  WHERE name = @p2"
        Try
            ' One command is reused for every resource, with its parameters cleared and added
            ' again on each pass. Rows are matched by name. Two rows with the same name both get
            ' that entry's ID, and a name with no row changes nothing.
            command_update = DBSetSQLCommand(sql_update, globaleConnection)
            'Schleife läuft für alle Ressourcen durch.
            For Each Entry In AlleRessourcen
                command_update.Parameters.Clear()
                DBSetSQLParameterInt(command_update, "@p1", Entry.getID)
                DBSetSQLParameterStr(command_update, "@p2", Entry.getName)
                ' An exception here leaves the loop, so resources after the failing one keep their
                ' old ID.
                command_update.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Dim text As String = ""
            text &= "Fehler: Update Archiv-Ressourcen!" & vbNewLine
            text &= ex.Message & vbNewLine
            MessageBox.Show(text, "Fehler in DBArchiv_UpdateRessourcen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Returns the number of rows in tbl_Workstations. It returns 0 when the query fails, because
    ''' the exception is swallowed without a message.
    ''' </summary>
    Public Function DBWorkstation_Count() As Integer
        Dim lCnt As Integer = 0
        Dim command As IDbCommand
        Dim strSql As String = "SELECT count(*) FROM tbl_Workstations"
        Try
            ' Nothing is passed as the connection here, unlike every other call to DBSetSQLCommand
            ' in this module.
            command = DBSetSQLCommand(strSql, Nothing)
            ' ExecuteScalar returns an Object, and a provider may return the count as a 64-bit
            ' value. CInt converts it to Integer either way.
            lCnt = CInt(command.ExecuteScalar)
        Catch ex As Exception

        End Try
        Return lCnt
    End Function

End Module
