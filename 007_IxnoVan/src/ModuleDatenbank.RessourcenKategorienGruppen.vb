' Reads and writes resources, categories and groups through the shared globaleConnection and the
' helpers DBSetSQLCommand, DBSetSQLParameterInt and DBSetSQLParameterStr. Deleting a resource
' cascades by hand. Each of its appointments is either trimmed to the remaining resources or
' deleted outright. Then its secondary-primary links, its group memberships and finally the
' resource row are removed. Link tables for groups and secondary resources are rewritten by
' deleting every row of the owner and inserting the current list again. Categories travel as
' strings whose first five characters hold the left-padded ID, as built by
' DBGetAlleKategorienKomplett and taken apart again by DBDeleteKategorie and DBUpdateKategorie.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Math
Imports System.ServiceProcess
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

    ' ============================================================
    ' ==      Termine-Änderung
    ' ============================================================


    ' Löscht eine Ressource sowie alle zugehörigen Termine,
    ' Details
    ' Sicherheit durch Dialog
    ' In progBar wird der Fortschritt gezeigt
    ' Rückgabewert: True wenn ausgeführt, sonst False
    Public Function DBDeleteRessource(ByVal delRes As ClassRessource, Optional ByRef progBar As ProgressBar = Nothing) As Boolean
        ' The ID of the resource is concatenated into most statements as an integer, while mSQL1
        ' and mSql4 carry the named parameters @p_t_id and @p_r_id, which are cleared and set
        ' again before each use.
        Dim mSQL1, mSQL2, mSQL3, mSql4, mSQL5, mSqlTerminGrp, mSqlTERMINE_RES, mSqlTermine_PRIMARY As String
        Dim myReader As IDataReader
        Dim anzahlTermine As Integer
        Dim terminIDsPrimary As New ArrayList
        ' Holds each affected appointment ID once, whether the appointment was found through the
        ' ordinary or through the primary link table.
        Dim terminIDs As New ArrayList
        Dim resID As Integer
        Dim termAnzRes As Integer

        Dim myCmd As IDbCommand ' Command für das Lesen
        Dim myCmd2 As IDbCommand
        Dim cmdTerminRes As IDbCommand


        Dim i As Integer
        Dim success As Boolean = False


        ' Primary checken
        ' Termine sammeln

        resID = delRes.getID


        ' Test: ggf. Fehlermeldung
        mSqlTERMINE_RES = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE primary_id = " & resID

        ' SELECT der zugehörigen Termine
        mSqlTerminGrp = "SELECT termin_id FROM Tbl_TermineRessourcen WHERE ressource_id = " & resID & _
            " and termin_id in (select termin_id from tbl_termine)"

        ' Both appointment queries return only IDs that still exist in tbl_termine, so link rows
        ' pointing at appointments that no longer exist are neither counted in the dialog nor
        ' processed.
        mSqlTermine_PRIMARY = "SELECT termin_id FROM Tbl_TerminePrimaryRessourcen WHERE ressource_id = " & resID & _
            " and termin_id in (select termin_id from tbl_termine)"


        ' Prüft ob Termin_Rss nur mit der zu löschenden Rss verknüpft ist
        mSQL1 = "SELECT count(*) FROM Tbl_TermineRessourcen WHERE termin_id = @p_t_id"

        ' Löscht nur das Paar, nicht den Termin
        mSql4 = "DELETE FROM Tbl_TermineRessourcen WHERE ressource_id = @p_r_id AND termin_id = @p_t_id"

        ' Löscht die eigentliche Ressource
        mSQL2 = "DELETE FROM Tbl_Ressourcen WHERE ressource_id = " & resID

        ' Löscht die Ressourcen aus allen Gruppen!!!
        mSQL3 = "DELETE FROM Tbl_GruppenRessourcen WHERE ressource_id = " & resID

        ' Löscht die Verknüpfungen Secondary <-> Primary
        mSQL5 = "DELETE FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & resID


        ' No transaction is opened in this method; if a step throws, rows already deleted or
        ' updated stay changed, the error is shown and the function returns False.
        Try
            ' myCmd starts without text and gets its CommandText swapped for each unparameterised
            ' query and delete below.
            myCmd = DBSetSQLCommand("", globaleConnection)  ' Zum Suchen 
            ' Diese parametrisiert
            myCmd2 = DBSetSQLCommand(mSQL1, globaleConnection)
            ' Löscht die Termin_Ressourcen
            cmdTerminRes = DBSetSQLCommand(mSql4, globaleConnection)

            ' Teste ob es eine Primary ist
            If delRes.isPrimary = True Then ' Darf keine Secondary haben!
                Dim txt As String
                Dim anzSecondaries As Integer
                anzSecondaries = 0
                ' A primary resource may only be deleted when no secondary resource refers to it;
                ' every row in Tbl_SecondaryPrimaryRessourcen with this primary_id counts as one
                ' reference.
                myCmd.CommandText = mSqlTERMINE_RES
                myReader = myCmd.ExecuteReader(CommandBehavior.Default)
                While myReader.Read
                    anzSecondaries += 1
                End While
                If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                    myReader.Close()
                End If
                ' With at least one reference the function stops before anything is deleted and
                ' returns False; the Finally block still runs on this Return.
                If anzSecondaries > 0 Then
                    txt = "Die Ressource '" & delRes.getName & "' ist bei " & anzSecondaries & " sekundärer Ressource(n) eingetragen!"
                    txt = txt & vbNewLine & "Bitte zuerst dort entfernen!"
                    MessageBox.Show(txt, "DBDeleteRessource")
                    Return False
                End If

            End If


            ' TerminIDs in array
            ' SHARED
            myCmd.CommandText = mSqlTerminGrp
            myReader = myCmd.ExecuteReader(CommandBehavior.Default)
            Dim tid As Integer
            Dim mbText As String
            While myReader.Read
                tid = myReader.GetInt32(myReader.GetOrdinal("termin_id"))
                ' The Contains check merges both queries without duplicates: if the ordinary links
                ' return 4 and 7 and the primary links return 7 and 9, terminIDs ends as 4, 7, 9,
                ' so appointment 7 is handled only once.
                If Not terminIDs.Contains(tid) Then
                    terminIDs.Add(tid)
                End If


            End While
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
            ' Primary
            myCmd.CommandText = mSqlTermine_PRIMARY
            ' The previous reader is closed before myCmd executes again, so only one reader is
            ' open on the connection at a time.
            myReader = myCmd.ExecuteReader(CommandBehavior.Default)

            While myReader.Read
                tid = myReader.GetInt32(myReader.GetOrdinal("termin_id"))
                If Not terminIDs.Contains(tid) Then
                    terminIDs.Add(tid)
                End If


            End While
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If

            ' Ende TerminIDS


            anzahlTermine = terminIDsPrimary.Count + terminIDs.Count
            ' With no appointments the confirmation dialog is skipped and the Else branch below
            ' deletes the resource directly.
            If anzahlTermine > 0 Then
                mbText = "Die Ressource '" & delRes.getName & "' hat " & anzahlTermine & " Termin(e)"
                mbText = mbText & vbNewLine & "Wollen Sie diese Ressource und ihre Termine ENDGÜLTIG löschen?"
                ' The dialog defaults to the second button (No); any answer other than Yes returns
                ' False with nothing deleted yet.
                If MessageBox.Show(mbText, "DBDeleteRessource", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, _
                MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Return False
                End If


                ' Löschen der "Verknüpfungen" termin_Primary_Ressource
                For i = 0 To terminIDsPrimary.Count - 1
                    tid = CType(terminIDsPrimary.Item(i), Integer)


                    ' Löschen der "Verknüpfungen" termin_Ressource
                    myCmd2.Parameters.Clear()

                    ' Parameter schreiben
                    DBSetSQLParameterInt(myCmd2, "@p_t_id", tid)

                    myReader = myCmd2.ExecuteReader(CommandBehavior.Default)
                    While myReader.Read
                        termAnzRes = myReader.GetInt32(0)

                    End While
                    If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                        myReader.Close()
                    End If

                    If termAnzRes > 1 Then  ' Löschen der Verknüpfung
                        cmdTerminRes.Parameters.Clear()


                        DBSetSQLParameterInt(cmdTerminRes, "@p_r_id", resID)
                        DBSetSQLParameterInt(cmdTerminRes, "@p_t_id", tid)

                        cmdTerminRes.ExecuteNonQuery()


                    ElseIf termAnzRes = 1 Then
                        ' Termin ist nur mit der zu löschenden Rss verknüpft
                        If DBDeleteTermin(tid) = False Then

                            Throw New Exception("Fehler beim Löschen des Termins")

                        End If

                    Else ' Fehler
                        MessageBox.Show("SELECT mit TerminID " & tid & " hat < 1 Zeilen ( " & termAnzRes & " )")

                    End If


                Next


                ' Löschen der "Verknüpfungen" termin_Ressource
                For i = 0 To terminIDs.Count - 1
                    If Not progBar Is Nothing Then
                        Try
                            ' Shows the share of appointments already handled before entry i: with
                            ' 8 appointments and i = 3, 3*100/8 = 37.5, which CInt rounds to 38.
                            ' Errors from setting the value are swallowed, so the progress display
                            ' cannot abort the deletion.
                            progBar.Value = CInt(i * 100 / terminIDs.Count)
                        Catch ex As Exception

                        End Try
                    End If

                    tid = CType(terminIDs.Item(i), Integer)

                    Dim terminID As Integer
                    terminID = tid
                    Dim termin2 As ClassTermin
                    Dim myTransact As IDbTransaction = Nothing

                    ' The appointment is loaded in full so that its resource lists can be
                    ' rewritten; its countRessourcen decides below between trimming the
                    ' appointment and deleting it.
                    termin2 = DBGetTerminZuID(terminID, myTransact, False)

                    ' Zuerst prüfen, ob mehr als 1 Ressource enthalten ist
                    If termin2.countRessourcen > 1 Then
                        ' Zuerst den Eintrag aus der DB entfernen
                        Dim sqlComm As IDbCommand
                        ' With more than one resource the appointment survives and only its link
                        ' row for this resource is removed. For example, an appointment with
                        ' resources 3 and 5 keeps resource 5 when resource 3 is deleted.
                        sqlComm = DBSetSQLCommand("DELETE FROM tbl_termineressourcen where termin_id = " & tid & " AND ressource_id = " & delRes.getID, Nothing)

                        sqlComm.ExecuteNonQuery()

                        ' Jetzt die arrays...
                        Dim termRessourcen As Integer() = New Integer() {}
                        Dim ii As Integer


                        ' Im Termin-Objekt die Ressource löschen
                        For ii = 0 To termin2.countRessourcen - 1
                            ' Copies every resource ID except the deleted one into termRessourcen,
                            ' growing the array by one slot per kept ID with ReDim Preserve. For
                            ' resources 3 and 5 with 3 being deleted, the result is {5}.
                            If Not termin2.itemRessource(ii) = delRes.getID Then
                                ReDim Preserve termRessourcen(termRessourcen.Length)
                                termRessourcen(termRessourcen.Length - 1) = termin2.itemRessource(ii)
                            End If
                        Next

                        Dim termPrimaryRessourcen As Integer() = New Integer() {}
                        For ii = 0 To termin2.countPrimaryRessourcen - 1
                            ' Applies the same filtering to the primary resource list, so the
                            ' deleted resource is also dropped wherever it was linked as a primary
                            ' resource.
                            If Not termin2.itemPrimaryRessource(ii) = delRes.getID Then
                                ReDim Preserve termPrimaryRessourcen(termPrimaryRessourcen.Length)
                                termPrimaryRessourcen(termPrimaryRessourcen.Length - 1) = termin2.itemPrimaryRessource(ii)
                            End If
                        Next

                        ' Termin Updaten
                        ' alten Termin löschen
                        termin2.clearRessourcen()
                        ' Clearing both lists and refilling them from the filtered arrays leaves
                        ' the object with exactly the remaining resources before DBSetTermin
                        ' writes it back.
                        termin2.clearPrimaryRessourcen()
                        ' und neuen mit geänderter Ressourcenliste schreiben
                        For Each rssID As Integer In termRessourcen
                            termin2.addRessource(rssID)
                        Next

                        For Each primID As Integer In termPrimaryRessourcen
                            termin2.addPrimaryRessource(primID)
                        Next primID

                        ' DBSetTermin
                        DBSetTermin(termin2, False)

                    Else

                        ' With one resource or fewer the whole appointment is deleted. A False
                        ' result from DBDeleteTermin throws, which ends the loop and lands in the
                        ' Catch below with success still False.
                        If DBDeleteTermin(tid) = False Then

                            Throw New Exception("Fehler beim Löschen des Termins")
                        End If
                    End If

                Next

                '+++++++++++++++++++++++++++++++++++++++++
                ' Verknüpfungen zwischen Sec <-> Primary
                ' Prüfen, ob es eine Primaryressource ist
                If delRes.isPrimary = False Then

                    ' Löscht die Verknüpfungen Ressource <-> Primaryressource
                    myCmd.CommandText = mSQL5
                    ' Links in which this resource is the secondary side are removed only when it
                    ' is not a primary resource; for a primary resource, references to it were
                    ' already checked at the start.
                    myCmd.ExecuteNonQuery()  ' keine Meldung
                End If


                ' Löschen der Einträge in der Gruppentabelle
                myCmd.CommandText = mSQL3
                ' Group memberships go before the resource row, so no Tbl_GruppenRessourcen row is
                ' left pointing at a missing resource.
                myCmd.ExecuteNonQuery()  ' keine Meldung

                ' Löschen aus Ressourcen
                myCmd.CommandText = mSQL2
                ' The resource row is deleted last, after all dependent rows; success becomes True
                ' only if this statement ran without an exception.
                myCmd.ExecuteNonQuery()  ' keine Meldung
                success = True ' Loeschen erfolgreich
            Else
                ' Keine Termine

                ' Prüfen, ob es eine Primaryressource ist
                If delRes.isPrimary = False Then

                    ' Löscht die Verknüpfungen Ressource <-> Primaryressource
                    myCmd.CommandText = mSQL5
                    ' Runs the same sequence as the branch with appointments: secondary links when
                    ' not primary, then group rows, then the resource row itself.
                    myCmd.ExecuteNonQuery()  ' keine Meldung
                End If

                ' Löschen der Einträge in der Gruppentabelle
                myCmd.CommandText = mSQL3
                myCmd.ExecuteNonQuery()  ' keine Meldung

                ' Löschen aus Ressourcen
                myCmd.CommandText = mSQL2
                myCmd.ExecuteNonQuery()  ' keine Meldung
                success = True ' Loeschen erfolgreich
            End If


        Catch ex As Exception
            Dim txt As String
            txt = ""
            txt += "Ein Fehler ist beim Löschen der Ressource aufgetreten" & vbNewLine
            txt += ex.Message & vbNewLine
            ' The caller only sees the False return; the exception text reaches the user through
            ' this message.
            MessageBox.Show(txt, "Fehler in DBDeleteRessource", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Closes a reader that was left open when an exception interrupted one of the read
            ' loops.
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()

            End If
        End Try
        Return success
    End Function
    ' Übernimmt alle Werte einer Ressource in die Datenbank
    ' Pri/SEC-Verknüpfungen werden neu geschrieben

    Public Sub DBUpdateRessource(ByVal dieRes As ClassRessource)

        Dim mBefehl As String
        Dim mCmd1, mCmd2 As IDbCommand
        Dim mDELETE As String
        Dim mINSERT As String
        Dim mRessource As ClassRessource
        Dim i As Integer
        ' Cmd sind Commands mit/ohne Parameter


        ' Dieser Befehl ist Parametrisiert!!!!!!
        mBefehl = "UPDATE Tbl_Ressourcen SET kategorie_id = @p1, stufe = @p2 , name = @p3, farbe = @p4 "
        ' Die folgenden Werte sind neu
        mBefehl = mBefehl & ", anzahlPrimary = @p5, reihenfolge = @p6,  zeitintervall = @p7 "
        ' Only the ID is concatenated into the WHERE clause; all edited values go through the
        ' parameters @p1 to @p7 set below.
        mBefehl = mBefehl & " WHERE ressource_id = " & dieRes.getID
        ' DELETE zum Entfernen der PrimaryRes
        ' erstmal nicht parametrisiert
        mDELETE = "DELETE FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id=" & dieRes.getID

        mINSERT = "INSERT INTO Tbl_SecondaryPrimaryRessourcen (secondary_id, primary_id) VALUES (@p1, @p2)"


        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)


            DBSetSQLParameterInt(mCmd1, "@p1", dieRes.getKat_ID)
            DBSetSQLParameterInt(mCmd1, "@p2", dieRes.getLevel)
            DBSetSQLParameterStr(mCmd1, "@p3", dieRes.getName)
            ' The colour is stored as an integer by converting it with CInt before it goes into
            ' the parameter.
            DBSetSQLParameterInt(mCmd1, "@p4", CInt(dieRes.getFarbe))

            ' Die folgenden Parameter sind neu!
            DBSetSQLParameterInt(mCmd1, "@p5", dieRes.getAnzahlPrimary)
            DBSetSQLParameterInt(mCmd1, "@p6", dieRes.getReihenfolge)
            DBSetSQLParameterInt(mCmd1, "@p7", dieRes.getIntervall)


            mCmd1.ExecuteNonQuery()


            '******** Verknüpfungen der RSS bzw. hinzufügen

            ' löschen der alten
            mCmd2 = DBSetSQLCommand(mDELETE, Nothing)
            ' Every existing link where this resource is the secondary side is removed first, so
            ' after the insert loop the table holds exactly the current primary list.
            mCmd2.ExecuteNonQuery()

            ' ggf neue Verknüpfungen
            If dieRes.isPrimary = False Then  ' Als sec
                ' Only a non-primary resource gets its links written again; for a primary resource
                ' the delete above is the only change. A secondary resource with primaries 4 and 6
                ' ends with two rows, (its ID, 4) and (its ID, 6).
                For i = 0 To dieRes.getPrimaryRessourcen.Count - 1
                    mRessource = CType(dieRes.getPrimaryRessourcen.Item(i), ClassRessource)

                    ' A new command is built for every link, so each insert carries only its own
                    ' two parameters.
                    mCmd2 = DBSetSQLCommand(mINSERT, Nothing)
                    DBSetSQLParameterInt(mCmd2, "@p1", dieRes.getID)
                    DBSetSQLParameterInt(mCmd2, "@p2", mRessource.getID)
                    mCmd2.ExecuteNonQuery()


                Next i


            End If


        Catch ex As Exception
            ' Errors only produce a message. If the UPDATE succeeded but writing the links failed,
            ' the resource row keeps its new values.
            MessageBox.Show(ex.Message, "Fehler in DBUpdateRessource", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally


        End Try


    End Sub

    ' T ++++++++++++++++++++++++++++ Kategorien(und Gruppen zusammen)

    ' ============================================================
    ' ==      Sonstige Funktionen
    ' ============================================================

    ' ____________________________________________________

    Public Sub DBInsertKategorie(ByVal neueKat As String)
        Dim mBefehl As String
        Dim mCmd1 As IDbCommand


        ' Diese Befehle sind Parametrisiert!!!!!!
        mBefehl = "INSERT INTO Tbl_Kategorien (bezeichnung) VALUES (@p1)"

        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)


            ' The argument is expected in the five-character prefix form used for categories in
            ' this module. The prefix is dropped and only the rest is stored as bezeichnung, and
            ' no kategorie_id is written here. A string shorter than five characters makes
            ' Substring throw, which the Catch reports.
            DBSetSQLParameterStr(mCmd1, "@p1", neueKat.Substring(5))


            mCmd1.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBInsertKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

    End Sub

    ' ____________________________________________________
    '

    ' Löscht eine Kategorie: Checken, ob noch was dran hängt
    ' Kategorie beinhaltet
    ' beim Menue die eigentliche Kategorie
    ' also z.B. 000001Personal


    Public Sub DBDeleteKategorie(ByVal delKat As String)
        Dim mBefehl, mBefehl2 As String
        Dim mCmd1 As IDbCommand
        Dim i As Integer
        Dim myTermine As New ArrayList
        Dim myReader As IDataReader
        Dim txt As String
        Dim katID As Integer
        Dim katBezl As String


        ' Kategorie __________________________________________
        ' Mapping
        katID = Integer.Parse(delKat.Substring(0, 5))
        ' Anhängender Text der Kategorie
        katBezl = delKat.Substring(5)

        ' SELECT
        mBefehl = "SELECT * FROM Tbl_Ressourcen WHERE kategorie_id = " & katID


        mBefehl2 = "DELETE FROM Tbl_Kategorien WHERE kategorie_id = " & katID

        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)

            ' Collects into myTermine the name of every resource still assigned to this category.
            myReader = mCmd1.ExecuteReader(CommandBehavior.Default)
            ' Alle Datensätze durchgehen
            While myReader.Read

                myTermine.Add(myReader.GetString(myReader.GetOrdinal("name")))

            End While


            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso myReader.IsClosed = False Then
                myReader.Close()
            End If

            ' Checken ob noch was anderes dran hängt
            If myTermine.Count > 0 Then
                ' Any remaining resource blocks the delete: the names are listed one per line in
                ' the message, and the method leaves without touching Tbl_Kategorien.
                For i = 0 To myTermine.Count - 1
                    txt += myTermine.Item(i) & vbNewLine

                Next
                MessageBox.Show("Die Gruppe '" & katBezl & "' enthält noch folgende Ressourcen:" & vbNewLine & txt, _
                "Fehler in DBDeleteKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            ' Reached only when no resource uses the category; the same command object is reused
            ' for the DELETE.
            mCmd1.CommandText = mBefehl2
            mCmd1.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBDeleteKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso myReader.IsClosed = False Then
                myReader.Close()
            End If
        End Try

    End Sub

    ' ____________________________________________________
    '
    Public Sub DBUpdateKategorie(ByVal dieKat As String)


        Dim mBefehl As String
        Dim mCmd1 As IDbCommand

        Dim ID As Integer


        ' Uses the same prefix format as DBDeleteKategorie: the first five characters give the ID,
        ' parsed outside the Try, and the rest becomes the new bezeichnung. For example, "
        ' 12Team" renames category 12 to "Team".
        ID = Integer.Parse(dieKat.Substring(0, 5))


        ' Diese Befehle sind Parametrisiert!!!!!!
        mBefehl = "UPDATE Tbl_Kategorien SET bezeichnung = @p1 "
        mBefehl = mBefehl & " WHERE kategorie_id = " & ID

        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)

            DBSetSQLParameterStr(mCmd1, "@p1", dieKat.Substring(5))


            mCmd1.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBUpdateKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try


    End Sub
    ' Legt eine Gruppe an und
    ' dieser werden die Ressourcen zugeordnet
    Public Sub DBInsertGruppe(ByVal neueGruppe As ClassGruppe)

        Dim mBefehl1, mBefehl2, mBefehl3 As String
        Dim mCmd1 As IDbCommand
        Dim mCmd2 As IDbCommand
        Dim mReader As IDataReader
        Dim gID As Integer
        Dim x As Integer
        Dim mRes As ClassRessource

        ' Die Gruppe wird in eine Tabelle geschrieben
        ' und ihre Ressourcen in die entsprechende Tabelle

        ' Diese Befehle sind Parametrisiert!!!!!!
        mBefehl1 = "INSERT INTO Tbl_Gruppen (bezeichnung) VALUES (@p1)"
        ' The new group's ID is looked up afterwards by its name, and the SELECT reuses the @p1
        ' parameter already attached to mCmd1.
        mBefehl3 = "SELECT * FROM Tbl_Gruppen WHERE bezeichnung = @p1"
        mBefehl2 = "INSERT INTO Tbl_GruppenRessourcen (gruppe_id, ressource_id) VALUES (@p_g_id, @p_r_id)"

        Try

            mCmd1 = DBSetSQLCommand(mBefehl1, globaleConnection)
            DBSetSQLParameterStr(mCmd1, "@p1", neueGruppe.getName)

            mCmd2 = DBSetSQLCommand(mBefehl2, globaleConnection)

            ' Both commands are prepared before the INSERT runs; mCmd2 receives its parameters
            ' separately for each resource in the loop.
            mCmd1.ExecuteNonQuery()

            ' nun lesen
            mCmd1.CommandText = mBefehl3

            mReader = mCmd1.ExecuteReader(CommandBehavior.Default)
            ' Aktualisierung der ID...
            While mReader.Read
                ' Every row with this name overwrites gID, so with duplicate names the ID of the
                ' last row returned is used; if no row is found, gID stays 0.
                gID = mReader.GetInt32(mReader.GetOrdinal("gruppe_id"))
            End While

            If Not mReader Is Nothing AndAlso Not mReader.IsClosed Then
                mReader.Close()
            End If


            For x = 0 To neueGruppe.getRessourcenliste.Count - 1
                mRes = CType(neueGruppe.getRessourcenliste.Item(x), ClassRessource)

                ' Parameters are cleared on each pass, so the command holds exactly one
                ' group/resource pair per insert.
                mCmd2.Parameters.Clear()
                DBSetSQLParameterInt(mCmd2, "@p_g_id", gID)
                DBSetSQLParameterInt(mCmd2, "@p_r_id", mRes.getID)
                mCmd2.ExecuteNonQuery()


            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBInsertGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not mReader Is Nothing AndAlso Not mReader.IsClosed Then
                mReader.Close()
            End If
        End Try
    End Sub

    '______________________________________________
    '
    Public Sub DBDeleteGruppe(ByVal delGruppe As ClassGruppe)
        Dim mBefehl1, mBefehl2 As String
        Dim mCmd1 As IDbCommand


        ' + ++ Löschen
        mBefehl1 = "DELETE FROM Tbl_Gruppen WHERE gruppe_id = " & delGruppe.getID
        mBefehl2 = "DELETE FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & delGruppe.getID
        Try

            ' Membership rows are deleted before the group row, with the same command object
            ' executing both statements in turn.
            mCmd1 = DBSetSQLCommand(mBefehl2, globaleConnection)

            mCmd1.ExecuteNonQuery()

            mCmd1.CommandText = mBefehl1

            mCmd1.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBDeleteGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try


    End Sub

    '______________________
    ' Die Ressourcen der Gruppe werden gelöscht
    ' und in der Gruppe neu eingetragen
    Public Sub DBUpdateGruppe(ByVal dieGruppe As ClassGruppe)
        Dim mBefehl As String
        Dim mDeleteGrp As String
        Dim mInsertGrpRes As String
        Dim mCmdTemp As IDbCommand
        Dim mCmd1 As IDbCommand
        Dim j As Integer
        Dim mRes As ClassRessource


        ' Zuerst wird die Gruppe upgedated
        mBefehl = "UPDATE Tbl_Gruppen SET bezeichnung = @p1 WHERE gruppe_id = " & dieGruppe.getID
        ' Danach neu
        mDeleteGrp = "DELETE FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & dieGruppe.getID
        ' Und danach wieder neu
        mInsertGrpRes = "INSERT INTO Tbl_GruppenRessourcen (gruppe_id, ressource_id) VALUES (@p_g_id, @p_r_id)"


        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)

            DBSetSQLParameterStr(mCmd1, "@p1", dieGruppe.getName)

            mCmdTemp = DBSetSQLCommand(mInsertGrpRes, globaleConnection)

            ' Runs in a fixed order: rename the group, delete all its memberships, then insert one
            ' row per resource in the current list. An empty list leaves the group with no
            ' members, and a failure partway through leaves the rows as far as the steps got.
            mCmd1.ExecuteNonQuery()

            mCmd1.CommandText = mDeleteGrp

            mCmd1.ExecuteNonQuery()

            ' Jetzt einfügen
            For j = 0 To dieGruppe.getRessourcenliste.Count - 1
                mRes = CType(dieGruppe.getRessourcenliste.Item(j), ClassRessource)

                ' Clearing first keeps the reused insert command at exactly the two parameters set
                ' below.
                mCmdTemp.Parameters.Clear()
                DBSetSQLParameterInt(mCmdTemp, "@p_g_id", dieGruppe.getID)
                DBSetSQLParameterInt(mCmdTemp, "@p_r_id", mRes.getID)

                mCmdTemp.ExecuteNonQuery()

            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBUpdateGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally


        End Try


    End Sub
    ' Liefert alle Gruppen mit ihren Ressourcen zurück
    Public Function DBGetAlleGruppen() As ArrayList
        Dim myReader As IDataReader
        Dim mCmd1 As IDbCommand
        Dim x, j As Integer
        Dim gruppenliste As New ArrayList
        Dim stmt As String
        Dim mGruppe As ClassGruppe
        Dim ressourcenliste As New ArrayList

        ' SQL - Anweisung für die Gruppen
        stmt = "SELECT g.bezeichnung, g.gruppe_id" _
            & " FROM Tbl_Gruppen g"


        Try

            mCmd1 = DBSetSQLCommand(stmt, globaleConnection)


            myReader = mCmd1.ExecuteReader(CommandBehavior.Default)
            ' Alle Datensätze durchgehen
            While myReader.Read
                ' The first pass builds group objects with name and ID only; their resources are
                ' filled in a second pass after this reader is closed.
                mGruppe = New ClassGruppe()
                mGruppe.setName(myReader.GetString(myReader.GetOrdinal("bezeichnung")))
                mGruppe.setID(myReader.GetInt32(myReader.GetOrdinal("gruppe_id")))
                gruppenliste.Add(mGruppe)

            End While
            '        ++++++++++++++++++++++++++++++
            ' Schließen
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
            '      +++++++++++++++++++++++++++++++++++
            '          
            ' Daraus werden nun die Ressourcen konstruiert
            For x = 0 To gruppenliste.Count - 1
                mGruppe = CType(gruppenliste.Item(x), ClassGruppe)


                ' SQL - Anweisung für die Ressourcen der Gruppe

                mCmd1.CommandText = "SELECT ressource_id FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & _
                        mGruppe.getID

                ' For each group the resource IDs are first read into ressourcenliste, which is
                ' cleared and reused per group. The reader is closed before DBGetRessourceZuID
                ' runs for each ID, so no reader on mCmd1 is still open during those lookups.
                myReader = mCmd1.ExecuteReader(CommandBehavior.Default)
                ' Alle Datensätze durchgehen
                ressourcenliste.Clear()
                While myReader.Read

                    ressourcenliste.Add(myReader.GetInt32(myReader.GetOrdinal("ressource_id")))

                End While
                If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                    myReader.Close()
                End If
                ' Nun werden die Ressourcen geholt

                For j = 0 To ressourcenliste.Count - 1
                    ' Each stored ID becomes a full resource object appended to the group's own
                    ' list.
                    mGruppe.getRessourcenliste.Add(DBGetRessourceZuID(CType(ressourcenliste.Item(j), Integer)))

                Next

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleGruppen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
        End Try

        ' After an error the groups built so far are still returned, possibly with incomplete
        ' resource lists.
        Return gruppenliste
    End Function
    ' ____________________________________________________
    '

    ' Liefert alle Kategorien -> ursprüngliche Funktion 
    ' NICHT ÄNDERN!!!

    Public Function DBGetAlleKategorien() As String()
        Dim mBefehl As String
        Dim mCmd1 As IDbCommand
        Dim myReader As IDataReader
        Dim katListe As String()
        Dim kategorienOD As String

        ' Selects:
        ' Kategorie
        mBefehl = "SELECT k.bezeichnung" _
                    & " FROM Tbl_Kategorien k"

        Try
            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)

            ' Kategorien behandeln
            myReader = mCmd1.ExecuteReader(CommandBehavior.CloseConnection)
            ' The reader was opened with CommandBehavior.CloseConnection, so closing it also
            ' closes the connection it runs on.
            kategorienOD = ""
            ' Alle Datensätze durchgehen
            While myReader.Read

                ' Each name is followed by ';', giving for example "Personal;Raum;" for two rows.
                kategorienOD = kategorienOD & myReader.GetString(0) & ";"

            End While
            '++++++++++++++++++++++++++++++++++++++
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
            '++++++++++++++++++++++++++++++++++++++
            '      
            ' Jetzt splitten
            If kategorienOD.Length = 0 Then
                katListe = New String() {}
            Else
                ' The trailing ';' is cut before Split, so "Personal;Raum;" becomes {"Personal",
                ' "Raum"} without an empty last entry; with no rows an empty array is returned
                ' instead.
                kategorienOD = kategorienOD.Substring(0, kategorienOD.Length - 1)
                katListe = Split(kategorienOD, ";")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleKategorien", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso myReader.IsClosed = False Then
                myReader.Close()
            End If
        End Try
        ' If an exception occurred before katListe was assigned, Nothing is returned after the
        ' message.
        Return katListe
    End Function
    ' ____________________________________________________
    '

    ' Liefert alle Kategorien
    ' NEU: MIT Kategorie-ID vorangestellt

    Public Function DBGetAlleKategorienKomplett() As String()
        Dim mBefehl As String
        Dim mCmd1 As IDbCommand
        Dim myReader As IDataReader
        Dim katListe As String()
        Dim kategorienOD As String
        Dim id As String

        ' Selects:
        ' Kategorie
        mBefehl = "SELECT k.bezeichnung, k.kategorie_id" _
                    & " FROM Tbl_Kategorien k"

        Try

            mCmd1 = DBSetSQLCommand(mBefehl, globaleConnection)

            ' Kategorien behandeln
            myReader = mCmd1.ExecuteReader(CommandBehavior.Default)
            kategorienOD = ""
            ' Alle Datensätze durchgehen
            While myReader.Read
                ' Column 1 is kategorie_id and column 0 is bezeichnung, matching the order in the
                ' SELECT.
                id = CStr(myReader.GetInt32(1))
                ' PadLeft(5) right-aligns the ID in five characters, so 12 becomes "   12" and the
                ' entry "   12Personal". Substring(0, 5) and Substring(5) elsewhere rely on this
                ' fixed width, which holds for IDs of up to five digits.
                kategorienOD = kategorienOD & id.PadLeft(5) & myReader.GetString(0) & ";"

            End While
            '++++++++++++++++++++++++++++++++++++++
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
            '++++++++++++++++++++++++++++++++++++++
            '      
            ' Jetzt splitten
            If kategorienOD.Length = 0 Then
                katListe = New String() {}
            Else
                ' Cuts the trailing ';' so Split yields no empty last entry; "   12Personal;
                ' 3Raum;" becomes two entries.
                kategorienOD = kategorienOD.Substring(0, kategorienOD.Length - 1)
                katListe = Split(kategorienOD, ";")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleKategorienKomplett", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Datenreader schließen falls noch offen
            If Not myReader Is Nothing AndAlso Not myReader.IsClosed Then
                myReader.Close()
            End If
        End Try

        ' After an exception that came before the assignment, katListe is Nothing here.
        Return katListe

    End Function


End Module
