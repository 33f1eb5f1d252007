' Reads and writes recall records, their dated items and recall patterns through the shared
' connection globaleConnection, for either a MySQL or an OleDb database chosen by gibDatenbanktyp.
' Each routine writes its SQL with @ placeholders, rewrites them to ? for MySQL, and binds values
' with the provider's own parameter type. Saving a recall writes the recall row and then rewrites
' all of its items, and deleting a recall or pattern removes the parent and its dependent rows,
' each inside one transaction that is committed only at the end. Failures are reported in a
' MessageBox and turned into a False or partial return value instead of being rethrown.
Imports System.Data.OleDb
Imports System.Text
Imports IxnoVan.Modul_Defs
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Partial Module ModuleDatenbank

    '**************  Recall routinen start **********************
#Region "Recall Datenbankfunktionen"

    ''' <summary>
    ''' Saves a recall and all of its items in one transaction. ID = -1 inserts a new Tbl_Recall row
    ''' and uses its generated key; any other ID updates that row and replaces its items. Returns
    ''' True only after the commit succeeds; on any error it shows a message, rolls back and returns
    ''' False.
    ''' </summary>
    Public Function DBRecall_SetRecall(ByVal Recall As ClassRecall, Optional ByVal ID As Integer = -1) As Boolean
        Dim InsertCommand As IDbCommand
        Dim UpdateCommand As IDbCommand
        Dim Command As IDbCommand
        Dim DataReader As IDataReader
        Dim Transaction As IDbTransaction
        Dim strInsertRecall As String = "INSERT INTO Tbl_Recall (r_PatID, r_Bez) VALUES (@1, @2)"
        Dim strUpdateRecall As String = "UPDATE Tbl_Recall SET r_PatID = @1, r_Bez = @2 WHERE r_id = @_id"
        Dim strInsertRecallItem As String = "INSERT INTO Tbl_RecallItem " + _
                                            "(ri_RecallID, ri_Sort, ri_DatRecall, ri_DatErledigt, ri_Bez, ri_memo, ri_TWMJQ_Wert, ri_TWMJQ) " + _
                                            "VALUES (@_RecID, @_Sort, @_DatRec, @_DatErl, @_Bez, @_memo, @_Wert, @_TWMJQ)"
        Dim strUpdateRecallItems As String = "DELETE FROM tbl_RecallItem WHERE ri_RecallID = @1"
        ' This initial max(r_id) query is overwritten with a provider-specific identity query in
        ' the insert branch for both supported database types.
        Dim strSelectIDFromAccess As String = "SELECT max(r_id) FROM Tbl_Recall"
        Dim Item As ClassRecallItem
        Dim Res As Boolean = False

        ' Later steps use the object returned by CheckRecall, not the argument. Reassigning the
        ' ByVal parameter does not change the caller's variable.
        Recall = CheckRecall(Recall)

        ' Any value other than -1, including 0, is taken as an existing r_id. If no row has that
        ' ID, the UPDATE changes nothing, but the old items are still deleted and the new items
        ' are inserted under that ID.
        If Not ID = -1 Then
            'Update Recall, neuen Recall mit derselben ID einfügen
            Try
                'update recall
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        ' MySQL parameters use the ? prefix, so every @ in the SQL is rewritten,
                        ' and the parameter names below are given with ? to match.
                        strUpdateRecall = strUpdateRecall.Replace("@", "?")
                        UpdateCommand = New MySqlCommand(strUpdateRecall)
                        UpdateCommand.Connection = globaleConnection
                        UpdateCommand.Parameters.Clear()
                        UpdateCommand.Parameters.Add(New MySqlParameter("?1", Recall.PatID))
                        UpdateCommand.Parameters.Add(New MySqlParameter("?2", Recall.Bez))
                        UpdateCommand.Parameters.Add(New MySqlParameter("?_id", ID))
                    Case DBTYP_OLEDB
                        ' OleDb binds parameters by position, not by name, so the order of the Add
                        ' calls must follow the order of the placeholders in the SQL.
                        UpdateCommand = New OleDbCommand(strUpdateRecall)
                        UpdateCommand.Connection = globaleConnection
                        UpdateCommand.Parameters.Clear()
                        UpdateCommand.Parameters.Add(New OleDbParameter("@1", Recall.PatID))
                        UpdateCommand.Parameters.Add(New OleDbParameter("@2", Recall.Bez))
                        UpdateCommand.Parameters.Add(New OleDbParameter("@_id", ID))
                End Select
                ' The transaction is opened only after the command is built. Each command is given
                ' this transaction before it executes, so the update, the delete and all item
                ' inserts commit or roll back together.
                Transaction = globaleConnection.BeginTransaction()
                UpdateCommand.Transaction = Transaction
                UpdateCommand.ExecuteNonQuery()

                'recallItems löschen
                strUpdateRecallItems = "DELETE FROM tbl_RecallItem WHERE ri_RecallID = @1"
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        strUpdateRecallItems = strUpdateRecallItems.Replace("@", "?")
                        Command = New MySqlCommand(strUpdateRecallItems)
                        Command.Connection = globaleConnection
                        Command.Parameters.Clear()
                        Command.Parameters.Add(New MySqlParameter("?1", ID))
                    Case DBTYP_OLEDB
                        Command = New OleDbCommand(strUpdateRecallItems)
                        Command.Connection = globaleConnection
                        Command.Parameters.Clear()
                        Command.Parameters.Add(New OleDbParameter("@1", ID))
                End Select
                Command.Transaction = Transaction
                Command.ExecuteNonQuery()

                ' The Replace inside the loop runs for each item. After the first item no @ is
                ' left, so later items leave the string unchanged.
                strInsertRecallItem = "INSERT INTO Tbl_RecallItem " + _
                                              "(ri_RecallID, ri_Sort, ri_DatRecall, ri_DatErledigt, ri_Bez, ri_memo, ri_TWMJQ_Wert, ri_TWMJQ) " + _
                                              "VALUES (@_RecID, @_Sort, @_DatRec, @_DatErl, @_Bez, @_memo, @_Wert, @_TWMJQ)"
                'recall items einfügen
                For Each Item In Recall.items
                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            strInsertRecallItem = strInsertRecallItem.Replace("@", "?")
                            InsertCommand = New MySqlCommand(strInsertRecallItem)
                            InsertCommand.Connection = globaleConnection
                            InsertCommand.Parameters.Clear()
                            InsertCommand.Parameters.Add(New MySqlParameter("?_RecID", ID))
                            ' ri_Sort is always written as 0, so this method stores no order for
                            ' the items.
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Sort", 0))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_DatRec", Item.DatRecall))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_DatErl", Item.DatErledigt))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Bez", Item.Bez))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_memo", Item.Memo))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Wert", Item.TWMQJ_Wert))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_TWMJQ", Item.TWMQJ))
                        Case DBTYP_OLEDB
                            InsertCommand = New OleDbCommand(strInsertRecallItem)
                            InsertCommand.Connection = globaleConnection
                            InsertCommand.Parameters.Clear()
                            InsertCommand.Parameters.Add(New OleDbParameter("@_RecID", ID))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Sort", 0))
                            ' For OleDb the dates are sent as short date strings in the current
                            ' culture, so the time of day is dropped. The MySQL branch passes the
                            ' DateTime values unchanged.
                            InsertCommand.Parameters.Add(New OleDbParameter("@_DatRec", Item.DatRecall.ToShortDateString))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_DatErl", Item.DatErledigt.ToShortDateString))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Bez", Item.Bez))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_memo", Item.Memo))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Wert", Item.TWMQJ_Wert))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_TWMJQ", Item.TWMQJ))
                    End Select

                    InsertCommand.Transaction = Transaction
                    InsertCommand.ExecuteNonQuery()
                Next

                ' Commit happens only after every item insert has succeeded. An empty items list
                ' still commits the recall row and, when updating, the removal of its old items.
                Transaction.Commit()
                Res = True
            Catch ex As Exception
                ' In the update branch, a failed rollback is ignored silently. If the error
                ' happened before BeginTransaction, Transaction is still Nothing, and the inner
                ' Catch absorbs the failing Rollback call.
                MessageBox.Show("Fehler bei UPDATE Recall:" & ex.Message)
                Try
                    Transaction.Rollback()
                Catch ex1 As Exception
                End Try
            End Try
        Else
            'Insert Recall
            Try
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        strInsertRecall = strInsertRecall.Replace("@", "?")
                        InsertCommand = New MySqlCommand(strInsertRecall)
                        InsertCommand.Connection = globaleConnection
                        InsertCommand.Parameters.Clear()
                        InsertCommand.Parameters.Add(New MySqlParameter("?1", Recall.PatID))
                        InsertCommand.Parameters.Add(New MySqlParameter("?2", Recall.Bez))
                    Case DBTYP_OLEDB
                        InsertCommand = New OleDbCommand(strInsertRecall)
                        InsertCommand.Connection = globaleConnection
                        InsertCommand.Parameters.Clear()
                        InsertCommand.Parameters.Add(New OleDbParameter("@1", Recall.PatID))
                        InsertCommand.Parameters.Add(New OleDbParameter("@2", Recall.Bez))
                End Select
                ' The recall row is inserted inside a new transaction so that the key lookup and
                ' the item inserts below share it.
                Transaction = globaleConnection.BeginTransaction()
                InsertCommand.Transaction = Transaction
                InsertCommand.ExecuteNonQuery()
                ' The recall row stays uncommitted until its items are written, so a failing item
                ' insert rolls back the recall row as well.

                'this is for access database:
                'read back the auto num key
                ' The new recall's ID is read back as the key generated by this connection's last
                ' insert, within the same transaction.
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        strSelectIDFromAccess = "SELECT LAST_INSERT_ID()"
                    Case DBTYP_OLEDB
                        strSelectIDFromAccess = "SELECT @@IDENTITY"
                End Select
                ' The identity query runs on the same connection and inside the same transaction
                ' as the insert, which the connection-scoped LAST_INSERT_ID and @@IDENTITY rely
                ' on.
                Dim DataReaderCommand As IDbCommand = DBSetSQLCommand(strSelectIDFromAccess, globaleConnection)
                DataReaderCommand.Transaction = Transaction
                DataReader = DataReaderCommand.ExecuteReader
                ' The query returns a single row, so the loop runs at most once and ID holds that value.
                While DataReader.Read
                    ID = Convert.ToInt32(DataReader.GetValue(0))
                End While
                ' The reader is closed before the item inserts start, because they run on the same
                ' connection.
                DataReader.Close()


                strInsertRecallItem = "INSERT INTO Tbl_RecallItem " + _
                                              "(ri_RecallID, ri_Sort, ri_DatRecall, ri_DatErledigt, ri_Bez, ri_memo, ri_TWMJQ_Wert, ri_TWMJQ) " + _
                                              "VALUES (@_RecID, @_Sort, @_DatRec, @_DatErl, @_Bez, @_memo, @_Wert, @_TWMJQ)"
                'recall items einfügen
                For Each Item In Recall.items
                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            ' As in the update branch, only the first loop pass changes the
                            ' string. Every item is stored under the key read back above.
                            strInsertRecallItem = strInsertRecallItem.Replace("@", "?")
                            InsertCommand = New MySqlCommand(strInsertRecallItem)
                            InsertCommand.Connection = globaleConnection
                            InsertCommand.Parameters.Clear()
                            InsertCommand.Parameters.Add(New MySqlParameter("?_RecID", ID))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Sort", 0))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_DatRec", Item.DatRecall))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_DatErl", Item.DatErledigt))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Bez", Item.Bez))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_memo", Item.Memo))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_Wert", Item.TWMQJ_Wert))
                            InsertCommand.Parameters.Add(New MySqlParameter("?_TWMJQ", Item.TWMQJ))
                        Case DBTYP_OLEDB
                            InsertCommand = New OleDbCommand(strInsertRecallItem)
                            InsertCommand.Connection = globaleConnection
                            InsertCommand.Parameters.Clear()
                            InsertCommand.Parameters.Add(New OleDbParameter("@_RecID", ID))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Sort", 0))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_DatRec", Item.DatRecall.ToShortDateString))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_DatErl", Item.DatErledigt.ToShortDateString))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Bez", Item.Bez))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_memo", Item.Memo))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_Wert", Item.TWMQJ_Wert))
                            InsertCommand.Parameters.Add(New OleDbParameter("@_TWMJQ", Item.TWMQJ))
                    End Select

                    InsertCommand.Transaction = Transaction
                    InsertCommand.ExecuteNonQuery()
                Next
                ' The reader was already closed after the key lookup, so this check only guards
                ' against a reader that is still open.
                If Not DataReader.IsClosed Then DataReader.Close()
                Transaction.Commit()
                Res = True

            Catch ex As Exception
                ' DataReader is Nothing if the failure happened before the key lookup. The reader
                ' is closed first so that the rollback is not blocked by an open reader on the
                ' connection.
                If DataReader IsNot Nothing AndAlso Not DataReader.IsClosed Then DataReader.Close()

                MessageBox.Show("Fehler bei INSERT Recall: " & ex.Message)
                Try
                    Transaction.Rollback()
                Catch ex1 As Exception
                    ' Unlike the update branch, a failed rollback is reported here with its own
                    ' message.
                    MessageBox.Show("Error: INSERT Recall: Fehler bei Rollback: " & ex1.Message)
                End Try
            End Try
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Deletes a recall and all of its items in one transaction. Returns True after commit, or
    ''' False after an error and rollback; an ID with no rows still commits and returns True.
    ''' </summary>
    Public Function DBRecall_DelRecall(ByVal RecallID As Integer) As Boolean
        Dim Command As IDbCommand
        Dim Command2 As IDbCommand
        Dim Transaction As IDbTransaction
        Dim Res As Boolean = False
        Dim strDelRecall As String = "DELETE FROM Tbl_Recall WHERE r_Id = @1"
        Dim strDelRecallItem As String = "DELETE FROM Tbl_RecallItem WHERE ri_RecallID = @1"
        Try
            Transaction = globaleConnection.BeginTransaction

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    strDelRecall = strDelRecall.Replace("@", "?")
                    Command = New MySqlCommand(strDelRecall)
                    Command.Connection = globaleConnection
                    Command.Parameters.Clear()
                    Command.Parameters.Add(New MySqlParameter("?1", RecallID))
                Case DBTYP_OLEDB
                    Command = New OleDbCommand(strDelRecall)
                    Command.Connection = globaleConnection
                    Command.Parameters.Clear()
                    Command.Parameters.Add(New OleDbParameter("@1", RecallID))
            End Select
            Command.Transaction = Transaction
            ' The recall row is deleted before its items. Because both deletes share the
            ' transaction, neither is visible unless both succeed.
            Command.ExecuteNonQuery()

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    strDelRecallItem = strDelRecallItem.Replace("@", "?")
                    Command2 = New MySqlCommand(strDelRecallItem)
                    Command2.Connection = globaleConnection
                    Command2.Parameters.Clear()
                    Command2.Parameters.Add(New MySqlParameter("?1", RecallID))
                Case DBTYP_OLEDB
                    Command2 = New OleDbCommand(strDelRecallItem)
                    Command2.Connection = globaleConnection
                    Command2.Parameters.Clear()
                    Command2.Parameters.Add(New OleDbParameter("@1", RecallID))
            End Select
            Command2.Transaction = Transaction
            Command2.ExecuteNonQuery()

            ' Res turns True only here. Any exception leaves it False, and the failed delete is
            ' not reported to the user unless the rollback also fails.
            Transaction.Commit()
            Res = True
        Catch ex As Exception
            Try
                Transaction.Rollback()
            Catch ex2 As Exception
                ' This message shows the text of the original delete error, not the rollback
                ' error.
                MessageBox.Show("Error DeleteRecall: Rollback failed..." & ex.Message)
            End Try

        End Try
        Return Res
    End Function

    ''' <summary>
    ''' Returns recall patterns ordered by rp_sort, with each pattern's Items filled from its
    ''' relation rows. ID = -1 returns all patterns; any other ID returns at most the matching one.
    ''' On error it shows a message and returns the array as filled so far.
    ''' </summary>
    Public Function DBRecall_GetRecallPattern(Optional ByVal ID As Integer = -1) As strucRecallPattern()
        ' Result starts as an empty array, not Nothing. No matching rows give a zero-length
        ' result, and the Nothing check further down always passes.
        Dim Result As strucRecallPattern() = {}
        Dim Command As IDbCommand
        Dim DataReader As IDataReader
        Dim Counter As Integer = 0
        Dim sqlGetRecallPattern As String
        Dim sqlGetRecallRelation As String
        Dim PatternItem As strucRecallPatternItem()
        Dim Items As Integer()

        Select Case ID
            Case -1
                sqlGetRecallPattern = "SELECT * FROM Tbl_RecallPattern ORDER BY rp_sort"
            Case Else
                sqlGetRecallPattern = "SELECT * FROM Tbl_RecallPattern WHERE rp_id = @_id ORDER BY rp_sort"
        End Select
        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlGetRecallPattern = sqlGetRecallPattern.Replace("@", "?")
                    Command = New MySqlCommand(sqlGetRecallPattern)
                    Command.Connection = globaleConnection
                    Command.Parameters.Clear()
                    ' The id parameter is bound only when the WHERE clause was chosen, so the
                    ' parameter list always matches the SQL.
                    If Not ID = -1 Then
                        Command.Parameters.Add(New MySqlParameter("?_id", ID))
                    End If
                Case DBTYP_OLEDB
                    Command = New OleDbCommand(sqlGetRecallPattern)
                    Command.Connection = globaleConnection
                    Command.Parameters.Clear()
                    If Not ID = -1 Then
                        Command.Parameters.Add(New OleDbParameter("@_id", ID))
                    End If
            End Select

            DataReader = Command.ExecuteReader
            While DataReader.Read
                ' The array grows by one element per row. For example, three rows give lengths 1,
                ' 2 and 3, and Counter ends at 3.
                ReDim Preserve Result(Counter)
                Result(Counter).id = DataReader.GetInt32(DataReader.GetOrdinal("rp_id"))
                ' GetString and GetInt32 throw on NULL columns. A NULL rp_Bez, rp_id or rp_Sort
                ' therefore ends the read in the Catch below, and the array may already include
                ' the element being filled.
                Result(Counter).Bez = DataReader.GetString(DataReader.GetOrdinal("rp_Bez"))
                Result(Counter).Sort = DataReader.GetInt32(DataReader.GetOrdinal("rp_Sort"))
                Counter = Counter + 1
            End While
            DataReader.Close()

            ' For each pattern, the linked item ids are read from Tbl_RecallPatternRelation, and
            ' each id is then resolved through DBRecall_GetRecallPatternItem.
            sqlGetRecallRelation = "SELECT rpr_rpiId from Tbl_RecallPatternRelation WHERE rpr_rpId = @p1"
            ' get the pattern items for each pattern:
            If Not Result Is Nothing Then
                For i1 As Integer = 0 To Result.Length - 1
                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            sqlGetRecallRelation = sqlGetRecallRelation.Replace("@", "?")
                            Command = New MySqlCommand(sqlGetRecallRelation)
                            Command.Connection = globaleConnection
                            Command.Parameters.Clear()
                            Command.Parameters.Add(New MySqlParameter("?p1", Result(i1).id))
                        Case DBTYP_OLEDB
                            Command = New OleDbCommand(sqlGetRecallRelation)
                            Command.Connection = globaleConnection
                            Command.Parameters.Clear()
                            Command.Parameters.Add(New OleDbParameter("@p1", Result(i1).id))
                    End Select

                    DataReader = Command.ExecuteReader
                    ' ReDim to -1 gives a zero-length array. A pattern without relation rows
                    ' therefore gets an empty Items array, not Nothing.
                    ReDim Items(-1)
                    While DataReader.Read
                        ' Items.Length is one past the last index, so ReDim to it adds one slot.
                        ' For example, relation rows 10 and 12 first make Items {10}, and then
                        ' {10, 12}.
                        ReDim Preserve Items(Items.Length)
                        Items(Items.Length - 1) = DataReader.GetInt32(0)
                    End While
                    ' All ids are collected and the reader is closed before any item lookup
                    ' starts, so no reader stays open on the shared connection during those
                    ' lookups.
                    DataReader.Close()
                    ReDim PatternItem(-1)

                    Counter = 0
                    For i2 As Integer = 0 To Items.Length - 1
                        ReDim Preserve PatternItem(Counter)
                        ' Only the first element of each lookup result is used, one pattern item
                        ' per related id, in the order the relation rows were read.
                        PatternItem(Counter) = DBRecall_GetRecallPatternItem(Items(i2))(0)
                        Counter = Counter + 1
                    Next
                    Result(i1).Items = PatternItem
                Next
            End If
            ' DataReader here is either the first reader, when there are no patterns, or the last
            ' relation reader. Both are already closed, so this only guards against an open
            ' reader.
            If Not DataReader.IsClosed Then DataReader.Close()
        Catch ex As Exception
            ' DataReader is Nothing if the first ExecuteReader failed. Any open reader is closed
            ' so that the shared connection can be used again.
            If DataReader IsNot Nothing AndAlso Not DataReader.IsClosed Then DataReader.Close()
            MessageBox.Show(ex.Message, "Fehler: DBRecall_GetAllRecallPattern")
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Deletes a recall pattern and its relation rows in one transaction. Only the links in
    ''' Tbl_RecallPatternRelation are removed; the pattern item rows they point to are left in
    ''' place.
    ''' </summary>
    Public Function DBRecall_DeleteRecallPattern(ByVal RecallPatternID As Integer) As Boolean
        ' Result starts True and turns False only in the Catch. An ID that matches nothing still
        ' commits and returns True.
        Dim Result As Boolean = True
        Dim Command1 As IDbCommand
        Dim Command2 As IDbCommand
        Dim TX As IDbTransaction
        Dim sqlRecallPatternRelation As String = "DELETE FROM Tbl_RecallPatternRelation WHERE rpr_rpId = @1"
        Dim sqlRecallPattern As String = "DELETE FROM Tbl_RecallPattern WHERE rp_id = @1"
        Try
            TX = globaleConnection.BeginTransaction

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlRecallPatternRelation = sqlRecallPatternRelation.Replace("@", "?")
                    Command1 = New MySqlCommand(sqlRecallPatternRelation)
                    Command1.Connection = globaleConnection
                    Command1.Parameters.Clear()
                    Command1.Parameters.Add(New MySqlParameter("?1", RecallPatternID))
                Case DBTYP_OLEDB
                    Command1 = New OleDbCommand(sqlRecallPatternRelation)
                    Command1.Connection = globaleConnection
                    Command1.Parameters.Clear()
                    Command1.Parameters.Add(New OleDbParameter("@1", RecallPatternID))
            End Select
            Command1.Transaction = TX
            ' Relation rows are deleted before the pattern row. The shared transaction makes the
            ' two deletes succeed or fail together.
            Command1.ExecuteNonQuery()

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlRecallPattern = sqlRecallPattern.Replace("@", "?")
                    Command2 = New MySqlCommand(sqlRecallPattern)
                    Command2.Connection = globaleConnection
                    Command2.Parameters.Clear()
                    Command2.Parameters.Add(New MySqlParameter("?1", RecallPatternID))
                Case DBTYP_OLEDB
                    Command2 = New OleDbCommand(sqlRecallPattern)
                    Command2.Connection = globaleConnection
                    Command2.Parameters.Clear()
                    Command2.Parameters.Add(New OleDbParameter("@1", RecallPatternID))
            End Select
            Command2.Transaction = TX
            Command2.ExecuteNonQuery()

            TX.Commit()
        Catch ex As Exception
            Result = False
            ' The message does not include the exception text; only the rollback outcome is
            ' reported separately.
            MessageBox.Show("Fehler bei Delete Recall Pattern; try to rollback...")
            Try
                ' If BeginTransaction itself failed, TX is Nothing, and the Rollback call fails
                ' into the second message box.
                TX.Rollback()
            Catch ex2 As Exception
                MessageBox.Show("Error Rollback; Delete RecallPattern")
            End Try
        End Try
        Return Result

    End Function

#End Region

End Module
