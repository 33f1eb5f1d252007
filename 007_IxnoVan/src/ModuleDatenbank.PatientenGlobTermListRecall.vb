' Reads patients, keeps a log of changed appointment IDs, and loads recalls together with their
' items. The patient and change-log methods run on globaleConnection and never open or close it,
' so it must already be open. The recall methods open globaleConnection3 on entry and close it in
' Finally, so it must be closed when they are called. Change polling works in steps:
' GetLastChangeIndex returns the highest ac_ID, and a later GetTermineFromLastIndex with that
' value returns only the appointments logged after it. AddChange appends entries, and DelOld
' removes them by date.
Partial Module ModuleDatenbank

#Region "deleted"


    ''' <summary>
    ''' Lädt alle Patienten  aus der Datenbank-Tabelle [Tbl_Patient].
    ''' </summary>
    Public Function DBPat_LoadAllPatient() As ClassPPPatient()
        ' Starts as an empty array rather than Nothing, so a table with no rows or a failure
        ' before the first row returns a zero-length array.
        Dim ergListe() As ClassPPPatient = {}
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand
        Dim readerDB As System.Data.IDataReader = Nothing

        ' Columns are looked up by name through GetOrdinal, so SELECT * does not depend on column
        ' order, but a missing column throws.
        sSQL = "SELECT * FROM Tbl_Patient"
        Try
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection)
            readerDB = oDBCom.ExecuteReader()

            While readerDB.Read()
                ' Grows the array by one on each row: length 0 becomes upper bound 0, so the new
                ' slot is always Length-1. The patient is appended before its fields are read, so
                ' a failing row stays in the result half-filled.
                ReDim Preserve ergListe(ergListe.Length)
                ergListe(ergListe.Length - 1) = New ClassPPPatient
                ' These GetString calls have no inner Try, so a NULL or non-string value ends the
                ' whole loop; rows read so far are still returned after the message box.
                ergListe(ergListe.Length - 1).setPatientennummer(readerDB.GetString(readerDB.GetOrdinal("Pat_nr_ais")))
                ergListe(ergListe.Length - 1).setNachname(readerDB.GetString(readerDB.GetOrdinal("Pat_Name")))
                ergListe(ergListe.Length - 1).setVorname(readerDB.GetString(readerDB.GetOrdinal("Pat_Vorname")))
                ergListe(ergListe.Length - 1).setTitel(readerDB.GetString(readerDB.GetOrdinal("Pat_Titel")))
                Try
                    ' The birth date is read as text and parsed by Convert.ToDateTime using the
                    ' current culture; an unparseable or NULL value just leaves the birth date
                    ' unset.
                    ergListe(ergListe.Length - 1).setGeburtsdatum(Convert.ToDateTime(readerDB.GetString(readerDB.GetOrdinal("Pat_Gebdat"))))
                Catch ex As Exception

                End Try
                ergListe(ergListe.Length - 1).setStrasse(readerDB.GetString(readerDB.GetOrdinal("Pat_str")))
                ergListe(ergListe.Length - 1).setPlz(readerDB.GetString(readerDB.GetOrdinal("Pat_plz")))
                ergListe(ergListe.Length - 1).setOrt(readerDB.GetString(readerDB.GetOrdinal("Pat_ort")))
                ergListe(ergListe.Length - 1).setTel(readerDB.GetString(readerDB.GetOrdinal("Pat_tel")))

                'online
                Try
                    ' Each online field has its own Try, so a missing column or NULL leaves only
                    ' that property at its default and the row still loads.
                    ergListe(ergListe.Length - 1).OnlineID = readerDB.GetInt32(readerDB.GetOrdinal("Pat_OnlineID"))
                Catch ex As Exception

                End Try
                Try
                    ' The integer flag becomes a Boolean, so any nonzero value such as 1 or -1
                    ' gives True.
                    ergListe(ergListe.Length - 1).Online = readerDB.GetInt32(readerDB.GetOrdinal("Pat_Online")) <> 0
                Catch ex As Exception

                End Try

                Try
                    ergListe(ergListe.Length - 1).Email = readerDB.GetString(readerDB.GetOrdinal("Pat_Email"))
                Catch ex As Exception

                End Try

                Try
                    ' Unlike Pat_Online, this column is read directly as a Boolean.
                    ergListe(ergListe.Length - 1).OnlineTransfer = readerDB.GetBoolean(readerDB.GetOrdinal("Pat_OnlineTransfer"))
                Catch ex As Exception

                End Try


            End While

            ' Closing the reader leaves globaleConnection open for the other methods.
            readerDB.Close()  'Datenbank-Verbindung schließen

        Catch ex As Exception
            ' The reader is Nothing when DBSetSQLCommand or ExecuteReader failed, so the Nothing
            ' check must come before IsClosed.
            If readerDB IsNot Nothing AndAlso Not readerDB.IsClosed Then
                readerDB.Close()
            End If
            ' After the message, the function still returns whatever ergListe holds at that point.
            System.Windows.Forms.MessageBox.Show(ex.Message, "Fehler: DBPat_LoadAllPatient")
        End Try
        Return ergListe
    End Function
    ''' <summary>
    ''' Lädt alle Patienten, bei denen Pat_Online ungleich null ist
    ''' </summary>
    Public Function DBPat_LoadAllPatientWhereOnline() As ClassPPPatient()
        Dim ergListe() As ClassPPPatient = {}
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand
        Dim readerDB As System.Data.IDataReader = Nothing

        ' Filters in SQL on nonzero Pat_online; the row mapping below matches DBPat_LoadAllPatient
        ' except for the two online fields.
        sSQL = "SELECT * FROM Tbl_Patient WHERE Pat_online<>0"
        Try
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection)
            readerDB = oDBCom.ExecuteReader()

            While readerDB.Read()
                ReDim Preserve ergListe(ergListe.Length)
                ergListe(ergListe.Length - 1) = New ClassPPPatient
                ergListe(ergListe.Length - 1).setPatientennummer(readerDB.GetString(readerDB.GetOrdinal("Pat_nr_ais")))
                ergListe(ergListe.Length - 1).setNachname(readerDB.GetString(readerDB.GetOrdinal("Pat_Name")))
                ergListe(ergListe.Length - 1).setVorname(readerDB.GetString(readerDB.GetOrdinal("Pat_Vorname")))
                ergListe(ergListe.Length - 1).setTitel(readerDB.GetString(readerDB.GetOrdinal("Pat_Titel")))
                Try
                    ergListe(ergListe.Length - 1).setGeburtsdatum(Convert.ToDateTime(readerDB.GetString(readerDB.GetOrdinal("Pat_Gebdat"))))
                Catch ex As Exception

                End Try
                ergListe(ergListe.Length - 1).setStrasse(readerDB.GetString(readerDB.GetOrdinal("Pat_str")))
                ergListe(ergListe.Length - 1).setPlz(readerDB.GetString(readerDB.GetOrdinal("Pat_plz")))
                ergListe(ergListe.Length - 1).setOrt(readerDB.GetString(readerDB.GetOrdinal("Pat_ort")))
                ergListe(ergListe.Length - 1).setTel(readerDB.GetString(readerDB.GetOrdinal("Pat_tel")))

                'online
                ergListe(ergListe.Length - 1).OnlineID = readerDB.GetInt32(readerDB.GetOrdinal("Pat_OnlineID"))
                ' OnlineID and Online are read outside any Try here, so a NULL in either column
                ' stops the loop, leaving that row half-filled as the last element.
                ergListe(ergListe.Length - 1).Online = readerDB.GetInt32(readerDB.GetOrdinal("Pat_Online")) <> 0
                Try
                    ergListe(ergListe.Length - 1).Email = readerDB.GetString(readerDB.GetOrdinal("Pat_Email"))
                Catch ex As Exception

                End Try

                Try
                    ergListe(ergListe.Length - 1).OnlineTransfer = readerDB.GetBoolean(readerDB.GetOrdinal("Pat_OnlineTransfer"))
                Catch ex As Exception

                End Try

            End While

            readerDB.Close()  'Datenbank-Verbindung schließen

        Catch ex As Exception
            If readerDB IsNot Nothing AndAlso Not readerDB.IsClosed Then
                readerDB.Close()
            End If
            System.Windows.Forms.MessageBox.Show(ex.Message, "Fehler: DBPat_LoadAllPatientWhereOnline")
        End Try
        Return ergListe
    End Function
#End Region

    Public Sub DBGlobTermList_DelOld(ByVal OldDat As Date)
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand

        ' The comparison is inclusive, so entries stamped exactly at OldDat are removed too; every
        ' error is silently swallowed.
        sSQL = "DELETE FROM Tbl_AppChanges WHERE ac_Datum <= @p1"
        Try
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection)
            DBSetSQLParameterDat(oDBCom, "@p1", OldDat)
            oDBCom.ExecuteNonQuery()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each call inserts a new row, so logging the same appointment twice produces two entries and
    ''' two results in GetTermineFromLastIndex.
    ''' </summary>
    Public Sub DBGlobTermList_AddChange(ByVal TerminID As Integer)
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand

        ' ac_ID is not supplied here; the polling methods rely on it rising with each insert.
        sSQL = "INSERT INTO Tbl_AppChanges (ac_TerminId, ac_Datum) VALUES (@p_TID, @p_Datum)"
        Try
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection)
            DBSetSQLParameterInt(oDBCom, "@p_TID", TerminID)
            DBSetSQLParameterDat(oDBCom, "@p_Datum", Date.Now)
            oDBCom.ExecuteNonQuery()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Fehler: DBGlobTermList_AddChange")
        End Try
    End Sub

    Public Function DBGlobTermList_GetTermineFromLastIndex(ByVal Index As Integer) As ClassTerminCollection
        Dim ergliste As New ClassTerminCollection
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand
        Dim readerdb As System.Data.IDataReader = Nothing

        ' The comparison is strict, so passing the value from GetLastChangeIndex returns only
        ' entries added after that call.
        sSQL = "SELECT * FROM Tbl_AppChanges WHERE ac_ID > @p_id"
        Try
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection)
            DBSetSQLParameterInt(oDBCom, "@p_id", Index)

            readerdb = oDBCom.ExecuteReader()

            ' All IDs are collected and the reader closed before any DBGetTerminZuID call, so no
            ' reader is still open on the connection while the lookups run.
            Dim colTerminIDs As New Collection
            While readerdb.Read()
                colTerminIDs.Add(readerdb.GetInt32(readerdb.GetOrdinal("ac_TerminId")))
            End While
            readerdb.Close()

            For Each ID As Integer In colTerminIDs
                Dim Termin As ClassTermin = DBGetTerminZuID(ID, Nothing, False)
                ' A Nothing result means the appointment could not be loaded, usually because it
                ' was removed, and its ID is then replaced by a placeholder.
                If Termin Is Nothing Then
                    'eigentlich einen anderen term holen, der nur existiert um den reclaim index zu aktualisieren
                    Termin = New ClassTermin
                    ' The placeholder gets tomorrow to the day after as its dates, the logged ID
                    ' and the text "<deleted>", so callers can still match it by ID.
                    Termin.setDatumVon(Date.Now.AddDays(1))
                    Termin.setDatumBis(Date.Now.AddDays(2))
                    Termin.setID(ID)
                    Termin.setText("<deleted>")
                End If
                ergliste.Add(Termin)
            Next

        Catch ex As Exception
        Finally
            ' The inner Try is needed because readerdb is Nothing when the failure came before
            ' ExecuteReader, and reading IsClosed on Nothing would throw; errors are swallowed and
            ' the collection built so far is returned.
            Try
                If (Not readerdb.IsClosed) Then
                    readerdb.Close()
                End If
            Catch ex As Exception
            End Try
        End Try
        Return ergliste
    End Function
    Public Function DBGlobTermList_GetLastChangeIndex() As Integer
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand = Nothing
        Dim readerDB As System.Data.IDataReader = Nothing

        'ID des letzen DS abrufen
        Try
            sSQL = "SELECT max(ac_ID) FROM Tbl_AppChanges"
            ' -1 is the fallback: on an empty table max(ac_ID) yields NULL, GetInt32 throws, the
            ' inner Catch absorbs it and -1 is returned, so a later GetTermineFromLastIndex(-1)
            ' returns every logged entry.
            Dim ergID As Integer = -1

            Try
                'Laufanweisung bauen
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        'MySQL
                        sSQL = sSQL.Replace("@", "?")
                        oDBCom = New MySql.Data.MySqlClient.MySqlCommand(sSQL)
                        oDBCom.Connection = globaleConnection

                    Case DBTYP_OLEDB
                        'OLE-DB Microsoft Access
                        oDBCom = New System.Data.OleDb.OleDbCommand(sSQL)
                        oDBCom.Connection = globaleConnection
                End Select

                'Laufanweisung starten
                readerDB = oDBCom.ExecuteReader()

                'Ergebnis prüfen
                While readerDB.Read() 'solle max. 1 Durchlauf werden
                    ' Column 0 is the max() value; with one result row the loop runs once.
                    ergID = readerDB.GetInt32(0)
                End While
                readerDB.Close() 'Datenbank-Verbindung schließen

            Catch ex As Exception
                If readerDB IsNot Nothing AndAlso Not readerDB.IsClosed Then
                    readerDB.Close()
                End If
            End Try

            'Abruf erfolgreich
            Return ergID

        Catch ex As Exception
            ' Only exceptions escaping the inner Try reach here, for example one thrown by the
            ' Close in its Catch. ErrorCounter is module-wide and not reset here, so the eleventh
            ' such failure exits the application; earlier ones fall through and return the Integer
            ' default 0.
            ErrorCounter += 1
            If ErrorCounter > 10 Then
                System.Windows.Forms.MessageBox.Show("Die Verbindung zur Datenbank ging verloren. Die Anwendung wird beendet")
                System.Windows.Forms.Application.Exit()
                Return -9999
            End If
        End Try

    End Function

    Public Function DBRecall_GetRecallIDbyDate(ByVal DatVon As Date, ByVal DatBis As Date) As Modul_Defs.strucRecallIDs()
        Dim sSQL As String
        Dim oDBCom As System.Data.IDbCommand
        Dim readerDB As System.Data.IDataReader = Nothing
        ' Stays Nothing when no recall item falls in the range or on any error, so callers must
        ' check for Nothing rather than for an empty array.
        Dim ergRecallIDs() As Modul_Defs.strucRecallIDs = Nothing
        Dim i As Integer = 0
        ' Both bounds are inclusive and rows come in ascending recall date.
        sSQL = "SELECT * FROM Tbl_RecallItem WHERE ri_DatRecall >= @_DatVon AND ri_DatRecall <= @_DatBis ORDER BY ri_DatRecall"
        Try

            ' Open throws if globaleConnection3 is already open; that lands in the Catch, and the
            ' function returns Nothing.
            globaleConnection3.Open()
            oDBCom = DBSetSQLCommand(sSQL, globaleConnection3)
            DBSetSQLParameterDat(oDBCom, "@_DatVon", DatVon)
            DBSetSQLParameterDat(oDBCom, "@_DatBis", DatBis)

            readerDB = oDBCom.ExecuteReader
            While readerDB.Read
                ' Grows by the running index i, e.g. the third row gives upper bound 2.
                ReDim Preserve ergRecallIDs(i)
                ergRecallIDs(i).RecallID = readerDB.GetInt32(readerDB.GetOrdinal("ri_RecallID"))
                ergRecallIDs(i).ItemID = readerDB.GetInt32(readerDB.GetOrdinal("ri_id"))
                i += 1
            End While

            readerDB.Close()
            Return ergRecallIDs
        Catch ex As Exception
            If readerDB IsNot Nothing AndAlso Not readerDB.IsClosed Then
                readerDB.Close()
            End If
            Return Nothing
        Finally
            ' Closes the connection on every path, including the early returns from Try and Catch.
            If globaleConnection3.State = ConnectionState.Open Then
                globaleConnection3.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' The default -1 means load all recalls; any other value filters on r_id.
    ''' </summary>
    Public Function DBRecall_GetRecall(Optional ByVal ID As Integer = -1) As ClassRecall()
        Dim oDBCom As System.Data.IDbCommand = Nothing
        Dim readerDB As System.Data.IDataReader = Nothing
        Dim ergRecall() As ClassRecall = Nothing
        Dim ergRecallItem() As ClassRecallItem = Nothing
        Dim i As Integer = 0
        Dim j As Integer
        Dim sSQL As String
        Dim sSQLitems As String

        Select Case ID
            Case -1
                sSQL = "SELECT * FROM Tbl_Recall"
            Case Else
                sSQL = "SELECT * FROM Tbl_Recall WHERE r_id = @_id"
        End Select

        Try
            globaleConnection3.Open()
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    'MYSQL
                    sSQL = sSQL.Replace("@", "?")
                    oDBCom = New MySql.Data.MySqlClient.MySqlCommand(sSQL)
                    oDBCom.Connection = globaleConnection3
                    oDBCom.Parameters.Clear()
                    If ID <> -1 Then
                        oDBCom.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?_id", ID))
                    End If

                Case DBTYP_OLEDB
                    'OLEDB
                    oDBCom = New System.Data.OleDb.OleDbCommand(sSQL)
                    oDBCom.Connection = globaleConnection3
                    oDBCom.Parameters.Clear()
                    If ID <> -1 Then
                        oDBCom.Parameters.Add(New System.Data.OleDb.OleDbParameter("@_id", ID))
                    End If
            End Select


            readerDB = oDBCom.ExecuteReader()
            While readerDB.Read()
                ReDim Preserve ergRecall(i)
                ergRecall(i) = New ClassRecall
                ergRecall(i).Bez = readerDB.GetString(readerDB.GetOrdinal("r_Bez"))
                ergRecall(i).id = readerDB.GetInt32(readerDB.GetOrdinal("r_id"))
                ergRecall(i).PatID = readerDB.GetInt32(readerDB.GetOrdinal("r_PatID"))
                i += 1
            End While
            readerDB.Close()


            'Items

            sSQLitems = "SELECT * FROM Tbl_RecallItem WHERE ri_RecallID = @_id"
            ' ergRecall is Nothing when no recall matched, and then the item queries are skipped.
            If ergRecall IsNot Nothing Then
                For j = 0 To ergRecall.Length - 1

                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            'MYSQL
                            sSQLitems = sSQLitems.Replace("@", "?")
                            oDBCom = New MySql.Data.MySqlClient.MySqlCommand(sSQLitems)
                            oDBCom.Connection = globaleConnection3
                            oDBCom.Parameters.Clear()
                            oDBCom.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?_id", ergRecall(j).id))

                        Case DBTYP_OLEDB
                            'OLEDB
                            oDBCom = New System.Data.OleDb.OleDbCommand(sSQLitems)
                            oDBCom.Connection = globaleConnection3
                            oDBCom.Parameters.Clear()
                            oDBCom.Parameters.Add(New System.Data.OleDb.OleDbParameter("@_id", ergRecall(j).id))
                    End Select

                    readerDB = oDBCom.ExecuteReader()
                    ' Reset for each recall, so a recall without items gets Nothing instead of the
                    ' previous recall's items.
                    ergRecallItem = Nothing
                    ' Reusing i is fine because the header loop has already finished.
                    i = 0
                    While readerDB.Read()
                        ReDim Preserve ergRecallItem(i)
                        ergRecallItem(i) = New ClassRecallItem()
                        ergRecallItem(i).Bez = readerDB.GetString(readerDB.GetOrdinal("ri_Bez"))
                        ' GetDateTime throws on a NULL date, so an item without a completion date
                        ' ends the whole load in the Catch below.
                        ergRecallItem(i).DatErledigt = readerDB.GetDateTime(readerDB.GetOrdinal("ri_DatErledigt"))
                        ergRecallItem(i).DatRecall = readerDB.GetDateTime(readerDB.GetOrdinal("ri_DatRecall"))
                        ergRecallItem(i).id = readerDB.GetInt32(readerDB.GetOrdinal("ri_id"))
                        ergRecallItem(i).Memo = readerDB.GetString(readerDB.GetOrdinal("ri_Memo"))
                        ergRecallItem(i).RecallID = readerDB.GetInt32(readerDB.GetOrdinal("ri_RecallID"))
                        ergRecallItem(i).Sort = readerDB.GetInt32(readerDB.GetOrdinal("ri_Sort"))
                        ' The property name and the column name use different letter orders; both
                        ' stand as written.
                        ergRecallItem(i).TWMQJ = readerDB.GetString(readerDB.GetOrdinal("ri_TWMJQ"))
                        ergRecallItem(i).TWMQJ_Wert = readerDB.GetInt32(readerDB.GetOrdinal("ri_TWMJQ_Wert"))
                        i += 1
                    End While
                    readerDB.Close()
                    ergRecall(j).items = ergRecallItem
                Next

            End If


            readerDB.Close()
            Return ergRecall
        Catch ex As Exception
            If readerDB IsNot Nothing AndAlso Not readerDB.IsClosed Then
                readerDB.Close()
            End If
            System.Windows.Forms.MessageBox.Show(ex.Message, "Fehler: DBRecall_GetAllRecallItems")
            ' On failure the recalls read so far are returned; those not yet reached have no items
            ' set.
            Return ergRecall
        Finally
            If globaleConnection3.State = ConnectionState.Open Then
                globaleConnection3.Close()
            End If
        End Try
    End Function
End Module
