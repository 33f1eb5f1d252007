' Reads resources and reminder appointments from a MySQL database into the program's objects, and
' writes reorganisation resets back to single appointments. Queries mostly run over
' globaleConnection; a reader there is closed before the next query starts on the same connection.
' DBGetAlleRessourcen links secondary resources to primaries taken from its own result list.
' DBGetRessourceZuName and DBGetRessourceZuID resolve primaries through DBGetRessourceZuID, which
' checks MyRessourceCollection first and otherwise opens and closes globaleConnection3 itself. The
' appointment query attaches resource and primary IDs, writes back appointments that had no
' resource through DBUpdateTermin, and finally filters with isValidAt.
Imports System.Data.Common
Imports MySql
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports System.Text


Partial Module ModuleDatenbank

    ' Datenbankverbindung greift auf mysql zu

#Region "Public Functions DB-Get"

    '*********************************************************
    '*
    '*  Holt alle Ressourcen aus der DB und gibt eine Collection
    '*  mit allen Ressourcen zurück
    '*
    '*********************************************************
    Public Function DBGetAlleRessourcen() As ClassRessourceCollection

        ' Datenreader um Ergebnis der Anfrage zu verarbeiten
        Dim rea1 As IDataReader

        ' SQL-Befehl
        Dim objSQLCommand As System.Data.IDbCommand

        ' Objekt mit Ressourcendaten
        Dim ressource As ClassRessource

        ' Objekt mit Ressourcendaten 2
        Dim ressource2 As ClassRessource

        ' Rückgabeobjekt dieser Funktion
        Dim allResources As New ClassRessourceCollection
        ' Blocks the calling thread for 100 ms before the query runs; when called from the form
        ' thread, the UI does not respond for that time.
        Thread.Sleep(100)
        ' Despite its name, this holds the ID of the non-primary resource being completed, used as
        ' secondary_id in the link-table query.
        Dim primaryRessourcenID As Integer
        Dim secondaryPrimaryRessourcenID As Integer
        Dim i, j, k As Integer

        ' Erstelle SQL-Abfrage zum Holen aller Resourcen
        Dim sql As String = "SELECT r.name, " & _
                                   "k.bezeichnung, " & _
                                   "r.ressource_id, " & _
                                   "r.farbe, " & _
                                   "r.kategorie_id, " & _
                                   "r.stufe, " & _
                                   "r.anzahlPrimary, " & _
                                   "r.reihenfolge, " & _
                                   "r.zeitintervall " & _
                              "FROM Tbl_Ressourcen r, " & _
                                   "Tbl_Kategorien k " & _
                               "WHERE r.kategorie_id = k.kategorie_id " & _
                               "ORDER BY r.reihenfolge"

        ' Any failure shows a message box and falls through to the Return, so callers can receive
        ' a partially filled or empty collection.
        Try

            ' SQL-Befehlobjekt erzeugen und Text zuweisen
            objSQLCommand = DBSetSQLCommand(sql, globaleConnection)

            ' Abfrage ausführen
            rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)

            ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
            Do While rea1.Read()

                ' neues Ressourcenobjekt erzeugen 
                ressource2 = New ClassRessource

                ' gelesene Daten dem Ressourcenobjekt zuweisen
                ressource2.setName(rea1.GetString(rea1.GetOrdinal("name")))
                ' Columns are located by name through GetOrdinal; GetString and GetInt32 throw on
                ' a database NULL, which ends the whole load in the Catch.
                ressource2.setKategorie(rea1.GetString(rea1.GetOrdinal("bezeichnung")))
                ressource2.setID(rea1.GetInt32(rea1.GetOrdinal("ressource_id")))
                ressource2.setFarbe(rea1.GetInt32(rea1.GetOrdinal("farbe")))
                ressource2.setKat_ID(rea1.GetInt32(rea1.GetOrdinal("kategorie_id")))
                ressource2.setLevel(rea1.GetInt32(rea1.GetOrdinal("stufe")))
                ressource2.setAnzahlPrimary(rea1.GetInt32(rea1.GetOrdinal("anzahlPrimary")))
                ressource2.setReihenfolge(rea1.GetInt32(rea1.GetOrdinal("reihenfolge")))
                ressource2.setIntervall(rea1.GetInt32(rea1.GetOrdinal("zeitintervall")))
                ' und füge das neue Ressourcenobjekt der Collection der Ressourcen hinzu
                allResources.Add(ressource2)

            Loop
            'Executereader schließen
            If Not rea1 Is Nothing Then
                ' The reader must be closed here because a MySQL connection allows only one open
                ' reader, and the loop below runs new readers on the same command and connection.
                If Not rea1.IsClosed Then
                    rea1.Close()
                End If
            End If

            'Sekundäre Ressourcen auffüllen
            For i = 0 To allResources.Count - 1
                ressource = allResources.Item(i)
                ' Only non-primary resources get their primaries filled; primary resources are
                ' left as read.
                If Not ressource.isPrimary Then
                    primaryRessourcenID = ressource.getID
                    ' The same command object is reused by replacing its text, with the ID
                    ' appended as plain number text, e.g. ID 7 gives "... WHERE secondary_id = 7".
                    objSQLCommand.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & primaryRessourcenID
                    rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)
                    ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
                    Do While rea1.Read()
                        secondaryPrimaryRessourcenID = rea1.GetInt32(rea1.GetOrdinal("primary_id"))
                        ' Linear search in the list just loaded; the first resource with the
                        ' matching ID is added and the search stops. A primary_id that is not in
                        ' the list is skipped without notice.
                        For k = 0 To allResources.Count - 1
                            If allResources.Item(k).getID = secondaryPrimaryRessourcenID Then
                                ressource.getPrimaryRessourcen.Add(allResources.Item(k))
                                Exit For
                            End If
                        Next
                    Loop
                    If Not rea1 Is Nothing Then
                        If Not rea1.IsClosed Then
                            rea1.Close()
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            ' Errors are reported to the user here instead of being raised, so no exception
            ' reaches the caller.
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleRessourcen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Closes a reader that an exception left open; rea1 is Nothing if the failure came
            ' before the first ExecuteReader.
            If Not rea1 Is Nothing Then
                If Not rea1.IsClosed Then
                    rea1.Close()
                End If
            End If
        End Try

        Return allResources

    End Function


    '*********************************************************
    '*
    '*  Holt die Ressource zu einer gegebenen ID aus der Datenbank
    '*
    '*********************************************************
    Public Function DBGetRessourceZuID(ByVal ID As Integer) As ClassRessource

        ' Datenreader um Ergebnis der Anfrage zu verarbeiten
        Dim rea1 As IDataReader

        ' SQL-Befehl
        Dim objSQLCommand As System.Data.IDbCommand

        ' Rückgabeobjekt dieser Funktion
        Dim res_return As New ClassRessource
        Dim gefunden As Boolean

        ' gefunden records whether the resource was found in MyRessourceCollection, which decides
        ' whether the database is queried at all.
        gefunden = False
        ' Any exception during the cache search, for instance when MyRessourceCollection is
        ' Nothing, is ignored, and gefunden stays False so the database path runs.
        Try
            Dim res2 As ClassRessource
            For Each res2 In MyRessourceCollection
                If res2.getID = ID Then
                    ' On a hit the cached entry is returned as it is, including whatever primaries
                    ' it already holds, and no database access follows.
                    res_return = res2
                    gefunden = True
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try

        ' Unlike DBGetAlleRessourcen, this query does not select kategorie_id, so Kat_ID is not
        ' set on this path.
        If Not gefunden Then

            ' Erstelle SQL-Abfrage zum Holen der Resource ID
            Dim sql As String = "SELECT r.name, " & _
                                   "k.bezeichnung, " & _
                                   "r.ressource_id, " & _
                                   "r.farbe, " & _
                                   "r.stufe, " & _
                                   "r.anzahlPrimary, " & _
                                   "r.reihenfolge, " & _
                                   "r.zeitintervall " & _
                              "FROM Tbl_Ressourcen r, " & _
                                   "Tbl_Kategorien k " & _
                              "WHERE r.ressource_id = " & CStr(ID) & " AND " & "r.kategorie_id = k.kategorie_id"

            ' Up to 10 attempts are made, 50 ms apart. After 10 failures an error message is
            ' shown and the function returns.
            Dim ZugriffMax As Integer = 0
            ' ZugriffOK stays True while another attempt is wanted; success sets it to False to
            ' stop the loop.
            Dim ZugriffOK As Boolean = True

            ' Example: three failed attempts followed by a success leave ZugriffMax at 3 and
            ' ZugriffOK at False, and the loop ends after the fourth pass.
            While ZugriffMax < 10 And ZugriffOK
                Try
                    ' SQL-Befehlobjekt erzeugen und Text zuweisen
                    globaleConnection3.Open()
                    ' Runs on globaleConnection3, which is opened for each attempt and closed in
                    ' the Finally, so it is separate from readers on globaleConnection.
                    objSQLCommand = DBSetSQLCommand(sql, globaleConnection3)

                    ' Abfrage ausführen
                    rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)

                    ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
                    While rea1.Read()

                        ' gelesene Daten dem Ressourcenobjekt zuweisen
                        res_return.setName(rea1.GetString(rea1.GetOrdinal("name")))
                        ' If no row matches, res_return stays a freshly created ClassRessource; if
                        ' several rows matched, the values of the last one would remain.
                        res_return.setKategorie(rea1.GetString(rea1.GetOrdinal("bezeichnung")))
                        res_return.setFarbe(rea1.GetInt32(rea1.GetOrdinal("farbe")))
                        res_return.setID(rea1.GetInt32(rea1.GetOrdinal("ressource_id")))
                        res_return.setLevel(rea1.GetInt32(rea1.GetOrdinal("stufe")))
                        res_return.setAnzahlPrimary(rea1.GetInt32(rea1.GetOrdinal("anzahlPrimary")))
                        res_return.setReihenfolge(rea1.GetInt32(rea1.GetOrdinal("reihenfolge")))
                        res_return.setIntervall(rea1.GetInt32(rea1.GetOrdinal("zeitintervall")))
                    End While
                    ' Closed before the command is reused for the link-table query, because only
                    ' one reader may be open on the connection.
                    rea1.Close()
                    'Primary Ressourcen auffüllen
                    If Not res_return.isPrimary Then
                        'Primary-IDs in eine Liste
                        Dim liste As New ArrayList
                        Dim j As Integer
                        Dim primaryID As Integer
                        Dim primary As ClassRessource
                        objSQLCommand.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & res_return.getID
                        rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)
                        While rea1.Read
                            primaryID = rea1.GetInt32(rea1.GetOrdinal("primary_id"))
                            liste.Add(primaryID)
                        End While
                        rea1.Close()
                        For j = 0 To liste.Count - 1
                            ' Each primary ID is resolved through this same function, so a primary
                            ' already in MyRessourceCollection comes from there without a query.
                            primary = DBGetRessourceZuID(liste.Item(j))
                            res_return.getPrimaryRessourcen.Add(primary)
                        Next

                    End If
                    ' Marks success; Continue While runs the Finally and then re-tests the loop
                    ' condition, which is now False.
                    ZugriffOK = False
                    Continue While
                Catch ex As Exception
                    ' Only the tenth failure shows a message; every failure waits 50 ms, so ten
                    ' failures add about 500 ms of waiting.
                    ZugriffMax += 1
                    If ZugriffMax >= 10 Then
                        MessageBox.Show(ex.Message, "Fehler in DBGetRessourceZuID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                    Thread.Sleep(50)
                Finally
                    ' The Finally runs after every attempt, successful or not, so the connection
                    ' is closed again before the next attempt opens it.
                    If Not rea1 Is Nothing Then
                        If Not rea1.IsClosed Then
                            rea1.Close()
                        End If
                    End If
                    If globaleConnection3.State = ConnectionState.Open Then
                        globaleConnection3.Close()
                    End If
                End Try
            End While
        End If

        ' After ten failed attempts this returns whatever was set so far, possibly an empty
        ' ClassRessource.
        Return res_return

    End Function

    '*********************************************************
    '*
    '*  Holt die Ressource zu einem gegebenen Namen aus der Datenbank
    '*
    '*********************************************************
    Public Function DBGetRessourceZuName(ByVal name As String) As ClassRessource

        ' Datenreader um Ergebnis der Anfrage zu verarbeiten
        Dim rea1 As IDataReader

        ' SQL-Befehl
        Dim objSQLCommand As System.Data.IDbCommand

        ' Rückgabeobjekt dieser Funktion
        Dim res_return As New ClassRessource

        ' Erstelle SQL-Abfrage zum Holen der Resource ID
        Dim sql As String = "SELECT r.name, " & _
                               "k.bezeichnung, " & _
                               "r.ressource_id, " & _
                               "r.farbe, " & _
                               "r.stufe, " & _
                               "r.anzahlPrimary, " & _
                               "r.reihenfolge, " & _
                               "r.zeitintervall " & _
                          "FROM Tbl_Ressourcen r, " & _
                               "Tbl_Kategorien k " & _
                          "WHERE r.name = @p_name AND " & "r.kategorie_id = k.kategorie_id"

        Try

            ' SQL-Befehlobjekt erzeugen und Text zuweisen
            objSQLCommand = DBSetSQLCommand(sql, globaleConnection)
            ' Clears any parameters already on the command before @p_name is added, so only this
            ' one placeholder is bound.
            objSQLCommand.Parameters.Clear()
            Dim parName As IDbDataParameter = objSQLCommand.CreateParameter()
            parName.ParameterName = "@p_name"
            ' A name of Nothing is sent as an empty string, so the parameter value is never null.
            parName.Value = If(name, "")
            objSQLCommand.Parameters.Add(parName)

            ' Abfrage ausführen
            rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)

            ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
            While rea1.Read()

                ' gelesene Daten dem Ressourcenobjekt zuweisen
                res_return.setName(rea1.GetString(rea1.GetOrdinal("name")))
                ' With no matching name the object keeps its initial values, and the isPrimary
                ' test below then runs on that default object.
                res_return.setKategorie(rea1.GetString(rea1.GetOrdinal("bezeichnung")))
                res_return.setFarbe(rea1.GetInt32(rea1.GetOrdinal("farbe")))
                res_return.setID(rea1.GetInt32(rea1.GetOrdinal("ressource_id")))
                res_return.setLevel(rea1.GetInt32(rea1.GetOrdinal("stufe")))
                res_return.setAnzahlPrimary(rea1.GetInt32(rea1.GetOrdinal("anzahlPrimary")))
                res_return.setReihenfolge(rea1.GetInt32(rea1.GetOrdinal("reihenfolge")))
                res_return.setIntervall(rea1.GetInt32(rea1.GetOrdinal("zeitintervall")))
            End While

            If Not rea1 Is Nothing Then
                If Not rea1.IsClosed Then
                    rea1.Close()
                End If
            End If


            'Primary Ressourcen auffüllen
            If Not res_return.isPrimary Then
                'Primary-IDs in eine Liste
                Dim liste As New ArrayList
                Dim j As Integer
                Dim primaryID As Integer
                Dim primary As ClassRessource
                ' The link-table query has no placeholders, so the name parameter is removed and
                ' the resource ID is appended as text.
                objSQLCommand.Parameters.Clear()
                objSQLCommand.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & res_return.getID
                rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)
                While rea1.Read
                    primaryID = rea1.GetInt32(rea1.GetOrdinal("primary_id"))
                    liste.Add(primaryID)
                End While
                If Not rea1 Is Nothing Then
                    If Not rea1.IsClosed Then
                        rea1.Close()
                    End If
                End If
                ' Each primary is looked up through DBGetRessourceZuID, which uses the cache or
                ' globaleConnection3, after the reader on globaleConnection has been closed.
                For j = 0 To liste.Count - 1
                    primary = DBGetRessourceZuID(liste.Item(j))
                    res_return.getPrimaryRessourcen.Add(primary)
                Next

            End If

        Catch ex As Exception
            ' Failures are shown to the user; the possibly partial res_return is still returned
            ' below.
            MessageBox.Show(ex.Message, "Fehler in DBGetRessourceZuName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not rea1 Is Nothing Then
                If Not rea1.IsClosed Then
                    rea1.Close()
                End If
            End If
        End Try
        Return res_return

    End Function

    '*********************************************************
    '*
    '*  Gibt alle mailTermine, die datum berühren, zurück
    '*
    '*********************************************************
    Public Function DBGetTermineZuDatumMitErinnerung(ByVal datum As Date) As ArrayList
        ' Datenreader um Ergebnis der Anfrage zu verarbeiten
        Dim rea1 As IDataReader

        ' SQL-Befehl
        Dim objSQLCommand1, objSQLCommand2 As System.Data.IDbCommand

        ' Rückgabe-ArrayList
        Dim arliRückgabe As New ArrayList

        Dim i As Integer
        Dim sql As String
        Dim sql_ressource, sql_primary As String

        ' Counts the resource links read for the current appointment; it is reset for each
        ' appointment before its links are read.
        Dim gefundeneRessourcen As Integer = 0
        Dim wiederholungen As Integer
        'Liste aller Termine, die angepasst werden müssen
        Dim arliNotRess As New ArrayList

        ' Selects only appointments with erinnern greater than zero whose period touches datum:
        ' they start before datum plus one day and end at or after datum. Example: for datum at
        ' midnight of day D, an appointment running from D-2 to D qualifies, while one starting at
        ' D+1 does not.
        sql = "SELECT t.termin_id, " & _
                "t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sql += " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sql += " FROM Tbl_Termine t WHERE "
        sql += " t.erinnern > 0 AND "
        sql += " t.datumvon < @p_t_von "
        sql += " AND t.datumBis >= @p_t_bis "

        ' Both link queries take the appointment ID through @p_t_id; they share one command
        ' object, whose text is switched before each use.
        sql_ressource = "SELECT ressource_id FROM Tbl_TermineRessourcen WHERE termin_id = @p_t_id"
        sql_primary = "SELECT ressource_id FROM Tbl_TerminePrimaryRessourcen WHERE termin_id = @p_t_id"

        Try
            objSQLCommand1 = DBSetSQLCommand(sql, globaleConnection)
            objSQLCommand2 = DBSetSQLCommand(sql_ressource, globaleConnection)

            objSQLCommand1.Parameters.Clear()
            ' @p_t_von is datum moved forward by exactly one day, with its time of day kept.
            DBSetSQLParameterDat(objSQLCommand1, "@p_t_von", DateAdd(DateInterval.Day, 1, datum))
            DBSetSQLParameterDat(objSQLCommand1, "@p_t_bis", datum)

            ' Abfrage ausführen
            rea1 = objSQLCommand1.ExecuteReader(CommandBehavior.Default)

            ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
            Do While rea1.Read()

                Dim serie As Integer
                serie = rea1.GetInt32(rea1.GetOrdinal("serie"))


                ' serie 0 builds a plain ClassTermin; any other value builds a ClassSerienTermin
                ' that also carries the repeat fields read below.
                If serie = 0 Then

                    Dim neuTermin As New ClassTermin
                    neuTermin.setID(rea1.GetInt32(rea1.GetOrdinal("termin_id")))
                    neuTermin.setDatumVon(rea1.GetDateTime(rea1.GetOrdinal("datumVon")))
                    neuTermin.setDatumBis(rea1.GetDateTime(rea1.GetOrdinal("datumBis")))
                    neuTermin.setText(rea1.GetString(rea1.GetOrdinal("inhalt")))
                    neuTermin.setFarbe(rea1.GetInt32(rea1.GetOrdinal("farbe")))
                    neuTermin.setErledigt(rea1.GetInt32(rea1.GetOrdinal("erledigt")))
                    neuTermin.setErinnern(rea1.GetInt32(rea1.GetOrdinal("erinnern")))
                    neuTermin.setErinnernZeit(rea1.GetInt32(rea1.GetOrdinal("erinnernZeit")))
                    neuTermin.setWiederErinnernZeit(rea1.GetInt32(rea1.GetOrdinal("wiederErinnernZeit")))
                    arliRückgabe.Add(neuTermin)
                Else

                    Dim neuTermin As New ClassSerienTermin
                    neuTermin.setID(rea1.GetInt32(rea1.GetOrdinal("termin_id")))
                    neuTermin.setDatumVon(rea1.GetDateTime(rea1.GetOrdinal("datumVon")))
                    neuTermin.setDatumBis(rea1.GetDateTime(rea1.GetOrdinal("datumBis")))
                    neuTermin.setText(rea1.GetString(rea1.GetOrdinal("inhalt")))
                    neuTermin.setFarbe(rea1.GetInt32(rea1.GetOrdinal("farbe")))
                    neuTermin.setErledigt(rea1.GetInt32(rea1.GetOrdinal("erledigt")))
                    neuTermin.setErinnern(rea1.GetInt32(rea1.GetOrdinal("erinnern")))
                    neuTermin.setErinnernZeit(rea1.GetInt32(rea1.GetOrdinal("erinnernZeit")))
                    neuTermin.setWiederErinnernZeit(rea1.GetInt32(rea1.GetOrdinal("wiederErinnernZeit")))

                    neuTermin.setAnzahl(rea1.GetInt32(rea1.GetOrdinal("anzahl")))
                    ' The stored integers are cast straight to the enumeration types, with no
                    ' range check on the values.
                    neuTermin.setEnde(CType(rea1.GetInt32(rea1.GetOrdinal("ende")), ClassSerienTermin.endewerte))
                    neuTermin.setMuster(CType(rea1.GetInt32(rea1.GetOrdinal("muster")), ClassSerienTermin.musterwerte))

                    ' Any nonzero value in nurArbeitstage counts as True.
                    Dim ltemp As Integer = rea1.GetInt32(rea1.GetOrdinal("nurArbeitstage"))
                    neuTermin.setNurAnArbeitstage(ltemp <> 0)

                    neuTermin.setSchrittweite(rea1.GetInt32(rea1.GetOrdinal("schrittweite")))
                    neuTermin.setTagDesMonats(rea1.GetInt32(rea1.GetOrdinal("tagDesMonats")))
                    neuTermin.setWochentage(rea1.GetInt32(rea1.GetOrdinal("wochentage")))
                    arliRückgabe.Add(neuTermin)

                End If
            Loop
            'Executereader schließen
            If Not rea1 Is Nothing Then
                If Not rea1.IsClosed Then
                    ' Closed so that objSQLCommand2 can open its own reader on the same connection
                    ' in the loops below.
                    rea1.Close()
                End If
            End If

            'Finde Ressourcen zu Termin

            For i = (arliRückgabe.Count - 1) To 0 Step -1
                Dim termin As ClassTermin = arliRückgabe.Item(i)
                objSQLCommand2.CommandText = sql_ressource
                objSQLCommand2.Parameters.Clear()
                ' Parameters are cleared and @p_t_id is bound again for each appointment, because
                ' the command is shared across iterations.
                DBSetSQLParameterInt(objSQLCommand2, "@p_t_id", termin.getID)
                rea1 = objSQLCommand2.ExecuteReader(CommandBehavior.Default)

                gefundeneRessourcen = 0

                Do While rea1.Read
                    gefundeneRessourcen += 1
                    termin.addRessource(rea1.GetInt32(rea1.GetOrdinal("ressource_id")))
                Loop

                If Not rea1 Is Nothing Then
                    If Not rea1.IsClosed Then
                        rea1.Close()
                    End If
                End If
                ' An appointment with no resource link is dropped when getNotRessourceID() returns
                ' -1. Otherwise that ID is attached in memory, and the appointment is queued in
                ' arliNotRess to be written back.
                If gefundeneRessourcen = 0 Then
                    If getNotRessourceID() = -1 Then
                        arliRückgabe.RemoveAt(i)
                    Else
                        termin.addRessource(getNotRessourceID())
                        arliNotRess.Add(termin)
                    End If
                End If
            Next


            ' Runs forwards because this loop removes nothing; it only adds the primary resource
            ' IDs from the second link table.
            For i = 0 To arliRückgabe.Count - 1
                Dim termin As ClassTermin = arliRückgabe.Item(i)
                ' The command text is switched back to sql_primary here, since the previous loop
                ' left it on sql_ressource.
                objSQLCommand2.CommandText = sql_primary
                objSQLCommand2.Parameters.Clear()
                DBSetSQLParameterInt(objSQLCommand2, "@p_t_id", termin.getID)
                rea1 = objSQLCommand2.ExecuteReader(CommandBehavior.Default)

                Do While rea1.Read
                    termin.addPrimaryRessource(rea1.GetInt32(rea1.GetOrdinal("ressource_id")))
                Loop

                ' Executereader schließen
                If Not rea1 Is Nothing Then
                    If Not rea1.IsClosed Then
                        rea1.Close()
                    End If
                End If


            Next

        Catch ex As Exception
            ' A failure stops both loops, but the write-back and validity filter below still run
            ' on the appointments gathered so far.
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuDatum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not rea1 Is Nothing Then
                If Not rea1.IsClosed Then
                    rea1.Close()
                End If
            End If
        End Try

        ' Alle Termine dieser ArrayList müssen noch angepasst werden.
        For wiederholungen = 0 To arliNotRess.Count - 1
            ' Runs outside the Try, so an exception raised by DBUpdateTermin is not caught in this
            ' function.
            DBUpdateTermin(arliNotRess.Item(wiederholungen))
        Next

        ' The SQL only checks the date range; isValidAt(datum) makes the final per-appointment
        ' decision. The loop runs backwards so that RemoveAt does not skip any entry.
        For i = (arliRückgabe.Count - 1) To 0 Step -1
            If Not arliRückgabe.Item(i).isValidAt(datum) Then
                arliRückgabe.RemoveAt(i)
            End If
        Next

        Return arliRückgabe
    End Function


    '*********************************************************
    '   Funktion zum Holen aller Termin-IDs aus der Datenbank
    '*********************************************************
    Public Function DBGetAlleTerminIDs() As Integer()

        ' SQL-Befehl
        Dim objSQLCommand As IDbCommand

        ' Rückgabewert
        Dim rückgabe(0) As Integer

        ' Lesedatenstrom für Ergebnisse der Abfrage
        Dim rea1 As IDataReader

        ' Erstelle SQL-Abfrage
        Dim sql As String = "SELECT termin_id"
        ' IDs are returned newest first, in descending order of termin_id.
        sql += " FROM Tbl_Termine ORDER by Termin_ID DESC"

        ' SQL-Befehlobjekt erzeugen und Text zuweisen
        objSQLCommand = DBSetSQLCommand(sql, globaleConnection)

        ' Abfrage ausführen
        rea1 = objSQLCommand.ExecuteReader(CommandBehavior.Default)

        ' i is the next free slot. The array is enlarged after each row, so it always ends with
        ' one extra element that stays 0; e.g. IDs 9 and 5 give {9, 5, 0}, and no rows give {0}.
        Dim i As Integer = 0

        ' gewünschte Spalten aus SQL-Befehlsobjekt auslesen
        Do While rea1.Read()

            ' Array vergrößern
            rückgabe(i) = rea1.GetInt32(rea1.GetOrdinal("termin_id"))
            i += 1
            ReDim Preserve rückgabe(i)
        Loop
        ' Without a Try block, any database error here propagates to the caller.
        rea1.Close()
        ' Rückgabe
        Return rückgabe

    End Function

    ''' <summary>
    ''' Resets one appointment for reorganisation: it clears the done, reminder and series fields
    ''' and sets pat_nr_ais to -1 in one transaction. It returns True only after the commit
    ''' succeeds.
    ''' </summary>
    Public Function DBUpdateTerminByIDForReorg(ByVal TerminID As Integer) As Boolean
        ' SQL-Befehl
        Dim objSQLCommand As System.Data.IDbCommand
        Dim objTran As IDbTransaction
        Dim sql As String
        Dim ackchen As Boolean = False
        sql = "UPDATE Tbl_Termine" _
        & " SET " _
        & " erledigt = 0, "
        ' The ID is appended as number text, e.g. TerminID 42 ends the statement with "WHERE
        ' termin_id = 42".
        sql += " erinnern = 0, erinnernZeit = 0, wiederErinnernZeit = 0, serie = 0, pat_nr_ais = -1 WHERE termin_id = " & TerminID.ToString

        Try
            ' SQL-Befehlobjekt erzeugen und Text zuweisen
            objSQLCommand = DBSetSQLCommand(sql, globaleConnection)

            ' SQL-Befehlsobjekt soll innerhalb der Transaktion ausgeführt werden
            objTran = globaleConnection.BeginTransaction()
            ' The command must be attached to the transaction before ExecuteNonQuery, so that the
            ' update is covered by the Commit or Rollback.
            objSQLCommand.Transaction = objTran
            objSQLCommand.ExecuteNonQuery()
            objTran.Commit()

            ackchen = True
        Catch ex As Exception
            ' A failing rollback is caught and added to the message, so the user sees the rollback
            ' error followed by the original error in one box.
            ackchen = False
            Dim Meldung As String = ""
            Try
                objTran.Rollback()
            Catch exRollback As Exception
                Meldung += "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                Meldung += exRollback.Message & vbNewLine
            End Try
            Meldung += "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            Meldung += ex.Message & vbNewLine
            MessageBox.Show(Meldung, "Fehler in DBUpdateTerminForReorg", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally
        End Try
        ' False tells the caller that the update was not committed; the reason has already been
        ' shown to the user.
        Return ackchen
    End Function
    ''' <summary>
    ''' Works like DBUpdateTerminByIDForReorg, but only sets pat_nr_ais to -1 and leaves every other
    ''' column unchanged.
    ''' </summary>
    Public Function DBUpdateTerminByIDForReorg_PATID(ByVal TerminID As Integer) As Boolean
        ' SQL-Befehl
        Dim objSQLCommand As System.Data.IDbCommand
        Dim objTran As IDbTransaction
        Dim sql As String
        Dim ackchen As Boolean = False
        sql = "UPDATE Tbl_Termine" _
        & " SET " _
        & "pat_nr_ais = -1 WHERE termin_id = " & TerminID.ToString

        Try
            ' SQL-Befehlobjekt erzeugen und Text zuweisen
            objSQLCommand = DBSetSQLCommand(sql, globaleConnection)

            ' SQL-Befehlsobjekt soll innerhalb der Transaktion ausgeführt werden
            objTran = globaleConnection.BeginTransaction()
            objSQLCommand.Transaction = objTran
            objSQLCommand.ExecuteNonQuery()
            objTran.Commit()

            ackchen = True
        Catch ex As Exception
            ackchen = False
            Dim Meldung As String = ""
            Try
                objTran.Rollback()
            Catch exRollback As Exception
                Meldung += "Ein Fehler ist beim Rollback aufgetreten" & vbNewLine
                Meldung += exRollback.Message & vbNewLine
            End Try
            Meldung += "Ein Fehler ist beim Ändern des Termins aufgetreten" & vbNewLine
            Meldung += ex.Message & vbNewLine
            ' Uses the same message caption as DBUpdateTerminByIDForReorg, so the two failures
            ' look the same to the user.
            MessageBox.Show(Meldung, "Fehler in DBUpdateTerminForReorg", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally
        End Try
        Return ackchen
    End Function
#End Region

End Module
