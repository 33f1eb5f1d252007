' Reads groups, categories, resources and appointments over the shared globaleConnection and
' builds the program's model objects from them. Each function creates a MySQL or OleDb command
' according to gibDatenbanktyp, reads a first result, closes the reader, and only then reuses the
' same command for follow-up queries. Readers are closed before the next query runs on that
' connection. Secondary resources are linked to their primaries through
' Tbl_SecondaryPrimaryRessourcen, and group loading calls DBGetRessourceZuID once per resource id.
' On an exception each function shows the message in a box and returns its result variable as far
' as it was filled.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

    ''' <summary>
    ''' Runs two passes. The first builds one ClassGruppe per row of Tbl_Gruppen. The second reads
    ''' each group's resource ids and appends a full ClassRessource for each id to that group's
    ''' getRessourcenliste.
    ''' </summary>
    Public Function DBGetAlleGruppen() As ArrayList
        Dim gruppenliste As New ArrayList
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim sql As String
        Dim gruppe As ClassGruppe
        ' One list is shared by all groups. It is cleared at the start of each group's pass so ids
        ' from the previous group do not carry over.
        Dim resscourceIDliste As New ArrayList
        Dim i, j As Integer

        sql = "SELECT g.bezeichnung, g.gruppe_id FROM Tbl_Gruppen g"

        Try
            ' If gibDatenbanktyp matches neither constant, CMD stays Nothing, ExecuteReader
            ' throws, and the Catch shows the error with an empty list returned.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select

            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)

            Do While DR.Read()
                gruppe = New ClassGruppe
                gruppe.setName(DR.GetString(DR.GetOrdinal("bezeichnung")))
                gruppe.setID(DR.GetInt32(DR.GetOrdinal("gruppe_id")))
                gruppenliste.Add(gruppe)
            Loop

            ' The group reader must be closed here because the loop below runs new queries on the
            ' same command and connection.
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If

            For i = 0 To gruppenliste.Count - 1
                gruppe = gruppenliste.Item(i)
                ' The command object is reused with new text for each group, and the group id is
                ' appended to the SQL as text.
                CMD.CommandText = "SELECT ressource_id FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & gruppe.getID()
                DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
                resscourceIDliste.Clear()
                Do While DR.Read()
                    resscourceIDliste.Add(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                Loop
                If Not DR Is Nothing Then
                    If Not DR.IsClosed Then
                        DR.Close()
                    End If
                End If
                ' All ids are read and the reader is closed before DBGetRessourceZuID is called,
                ' because that function runs its own queries on globaleConnection. For example, a
                ' group with ids 3 and 7 causes two lookups, and each lookup may query further for
                ' primaries.
                For j = 0 To resscourceIDliste.Count - 1
                    gruppe.getRessourcenliste.Add(DBGetRessourceZuID(resscourceIDliste(j)))
                Next
            Next

        Catch ex As Exception
            ' After an error the list is returned as it stands, so groups read before the failure
            ' may be missing some or all of their resources.
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleGruppen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' This only matters when an exception left a reader open. DR is Nothing only if the
            ' failure came before the first ExecuteReader.
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try

        Return gruppenliste
    End Function

    ''' <summary>
    ''' Collects the category names into one ';'-joined string and then splits it. For example, rows
    ''' "A" and "B" give "A;B;", then "A;B", then {"A","B"}.
    ''' </summary>
    Public Function DBGetAlleKategorien() As String()
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim sql, kategorien As String
        Dim kategorieliste() As String

        sql = "SELECT k.bezeichnung FROM Tbl_Kategorien k"

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select
            ' Like the other functions here, this uses Default, so closing this reader leaves
            ' globaleConnection open.
            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
            kategorien = ""
            Do While DR.Read()
                ' The name is read by position 0, the only selected column. A name that itself
                ' contains ';' comes back as two array entries after the Split.
                kategorien = kategorien & DR.GetString(0) & ";"
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
            ' Drops the trailing ';'. With no rows, kategorien is empty and an empty array is
            ' returned.
            If kategorien.Length = 0 Then Return New String() {}
            kategorien = kategorien.Substring(0, kategorien.Length - 1)

            kategorieliste = Split(kategorien, ";")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleKategorien", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try
        ' If an exception occurred before the Split, kategorieliste was never assigned and Nothing
        ' is returned instead of an array.
        Return kategorieliste
    End Function

    ''' <summary>
    ''' Works like DBGetAlleKategorien, but each entry is the category id right-aligned in five
    ''' characters followed directly by the name.
    ''' </summary>
    Public Function DBGetAlleKategorienKomplett() As String()
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim sql, kategorien, KatID As String
        Dim kategorieliste() As String

        sql = "SELECT k.bezeichnung, k.kategorie_id FROM Tbl_Kategorien k"

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select
            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
            kategorien = ""
            Do While DR.Read()
                ' KatID is a String, so the integer is converted implicitly. PadLeft(5) then
                ' right-aligns it: id 12 with name "Raum" gives "   12Raum". The prefix is exactly
                ' five characters only while the id has at most five digits.
                KatID = DR.GetInt32(1)
                kategorien = kategorien & KatID.PadLeft(5) & DR.GetString(0) & ";"
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
            If kategorien.Length = 0 Then Return New String() {}
            kategorien = kategorien.Substring(0, kategorien.Length - 1)

            kategorieliste = Split(kategorien, ";")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleKategorienKomplett", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try
        Return kategorieliste
    End Function

    ''' <summary>
    ''' Loads every resource with its category name in reihenfolge order. It then links each
    ''' non-primary resource to its primary resources, taking them from this same collection instead
    ''' of loading them again.
    ''' </summary>
    Public Function DBGetAlleRessourcen() As ClassRessourceCollection
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim sql As String
        Dim rl As New ClassRessourceCollection
        Dim r, r2 As ClassRessource
        Dim i, j, pID As Integer

        ' The join on kategorie_id means a resource without a matching category row is not
        ' returned at all.
        sql = "SELECT r.name, k.bezeichnung, r.ressource_id, r.farbe, r.kategorie_id, r.stufe, r.anzahlPrimary, r.reihenfolge, r.zeitintervall FROM Tbl_Ressourcen r, Tbl_Kategorien k WHERE r.kategorie_id = k.kategorie_id ORDER BY r.reihenfolge"

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select
            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)

            Do While DR.Read()
                r = New ClassRessource
                r.setName(DR.GetString(DR.GetOrdinal("name")))
                r.setKategorie(DR.GetString(DR.GetOrdinal("bezeichnung")))
                r.setID(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                r.setFarbe(DR.GetInt32(DR.GetOrdinal("farbe")))
                r.setKat_ID(DR.GetInt32(DR.GetOrdinal("kategorie_id")))
                r.setLevel(DR.GetInt32(DR.GetOrdinal("stufe")))
                r.setAnzahlPrimary(DR.GetInt32(DR.GetOrdinal("anzahlPrimary")))
                r.setReihenfolge(DR.GetInt32(DR.GetOrdinal("reihenfolge")))
                r.setIntervall(DR.GetInt32(DR.GetOrdinal("zeitintervall")))
                rl.Add(r)
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If

            ' This second pass starts only after the first reader is closed, since it issues one
            ' query per non-primary resource on the same command.
            For i = 0 To rl.Count - 1
                r = rl.Item(i)
                If r.isPrimary() = False Then
                    ' pID first holds the secondary resource's own id for the query. It is then
                    ' overwritten with each primary id read.
                    pID = r.getID()
                    CMD.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & pID
                    DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
                    Do While DR.Read()
                        pID = DR.GetInt32(DR.GetOrdinal("primary_id"))
                        ' This is a linear search of the in-memory list, so no second query runs
                        ' while DR is open. A primary id that is not in rl, for example because
                        ' the join excluded it, is skipped silently. Matched primaries are the
                        ' same objects held in rl.
                        For j = 0 To rl.Count - 1
                            r2 = rl.Item(j)
                            If r2.getID = pID Then
                                r.getPrimaryRessourcen.Add(r2)
                                Exit For
                            End If
                        Next
                    Loop
                    If Not DR Is Nothing Then
                        If Not DR.IsClosed Then
                            DR.Close()
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAlleRessourcen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try
        Return rl
    End Function

    ''' <summary>
    ''' r is created before the query, so an id with no matching row still returns a ClassRessource
    ''' that has no values set from the database.
    ''' </summary>
    Public Function DBGetRessourceZuID(ByVal ID As Integer) As ClassRessource
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim r, r2 As ClassRessource
        Dim sql As String
        Dim i, primID As Integer
        Dim liste As ArrayList

        r = New ClassRessource

        ' Unlike DBGetAlleRessourcen, this query does not select kategorie_id, so setKat_ID is
        ' never called on resources loaded here.
        sql = "SELECT r.name, k.bezeichnung, r.ressource_id, r.farbe, r.stufe, r.anzahlPrimary, r.reihenfolge, r.zeitintervall FROM Tbl_Ressourcen r, Tbl_Kategorien k WHERE r.ressource_id = " & ID & " AND r.kategorie_id = k.kategorie_id"
        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select
            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
            Do While DR.Read()
                r.setName(DR.GetString(DR.GetOrdinal("name")))
                r.setKategorie(DR.GetString(DR.GetOrdinal("bezeichnung")))
                r.setFarbe(DR.GetInt32(DR.GetOrdinal("farbe")))
                r.setID(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                r.setLevel(DR.GetInt32(DR.GetOrdinal("stufe")))
                r.setAnzahlPrimary(DR.GetInt32(DR.GetOrdinal("anzahlPrimary")))
                r.setReihenfolge(DR.GetInt32(DR.GetOrdinal("reihenfolge")))
                r.setIntervall(DR.GetInt32(DR.GetOrdinal("zeitintervall")))
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If

            ' For a non-primary resource, the primary ids are collected and the reader closed
            ' first. Only then does the function call itself once per id, since each call queries
            ' globaleConnection again.
            If Not r.isPrimary() Then
                liste = New ArrayList
                CMD.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & r.getID
                DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
                Do While DR.Read()
                    primID = DR.GetInt32(DR.GetOrdinal("primary_id"))
                    liste.Add(primID)
                Loop
                If Not DR Is Nothing Then
                    If Not DR.IsClosed Then
                        DR.Close()
                    End If
                End If

                ' Each primary is loaded as a new object by recursion. If a loaded primary is
                ' itself non-primary, the recursion continues through its own primaries in turn.
                For i = 0 To liste.Count - 1
                    r2 = DBGetRessourceZuID(liste.Item(i))
                    r.getPrimaryRessourcen.Add(r2)
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetRessourceZuID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Same steps as DBGetRessourceZuID, but the resource is matched by name through a command
    ''' parameter instead of by id.
    ''' </summary>
    Public Function DBGetRessourceZuName(ByVal name As String) As ClassRessource
        Dim CMD As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim r, r2 As ClassRessource
        Dim sql As String
        Dim i, primID As Integer
        Dim liste As ArrayList

        r = New ClassRessource

        sql = "SELECT r.name, k.bezeichnung, r.ressource_id, r.farbe, r.stufe, r.anzahlPrimary, r.reihenfolge, r.zeitintervall FROM Tbl_Ressourcen r, Tbl_Kategorien k WHERE r.name = @p_name AND r.kategorie_id = k.kategorie_id"
        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    CMD = New MySql.Data.MySqlClient.MySqlCommand(sql)
                    CMD.Connection = globaleConnection
                Case DBTYP_OLEDB
                    CMD = New System.Data.OleDb.OleDbCommand(sql)
                    CMD.Connection = globaleConnection
            End Select
            ' The parameter is made through the IDbCommand interface, so the same code works for
            ' either provider's command type.
            Dim paramName As System.Data.IDbDataParameter = CMD.CreateParameter()
            paramName.ParameterName = "@p_name"
            ' A Nothing name is passed as an empty string so the parameter always has a value.
            paramName.Value = If(name, "")
            CMD.Parameters.Add(paramName)
            ' If several resources share the name, each row overwrites the fields of r, so the
            ' last row read wins.
            DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
            Do While DR.Read()
                r.setName(DR.GetString(DR.GetOrdinal("name")))
                r.setKategorie(DR.GetString(DR.GetOrdinal("bezeichnung")))
                r.setFarbe(DR.GetInt32(DR.GetOrdinal("farbe")))
                r.setID(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                r.setLevel(DR.GetInt32(DR.GetOrdinal("stufe")))
                r.setAnzahlPrimary(DR.GetInt32(DR.GetOrdinal("anzahlPrimary")))
                r.setReihenfolge(DR.GetInt32(DR.GetOrdinal("reihenfolge")))
                r.setIntervall(DR.GetInt32(DR.GetOrdinal("zeitintervall")))
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If

            If Not r.isPrimary() Then
                liste = New ArrayList
                ' The name parameter is removed before the command is reused, because the
                ' follow-up query has no placeholder and embeds the id as text.
                CMD.Parameters.Clear()
                CMD.CommandText = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & r.getID
                DR = CMD.ExecuteReader(System.Data.CommandBehavior.Default)
                Do While DR.Read()
                    primID = DR.GetInt32(DR.GetOrdinal("primary_id"))
                    liste.Add(primID)
                Loop
                If Not DR Is Nothing Then
                    If Not DR.IsClosed Then
                        DR.Close()
                    End If
                End If

                For i = 0 To liste.Count - 1
                    ' Primaries are loaded by id through DBGetRessourceZuID, with the same
                    ' recursive behaviour as in that function.
                    r2 = DBGetRessourceZuID(liste.Item(i))
                    r.getPrimaryRessourcen.Add(r2)
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetRessourceZuName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Returns the appointments for one day, both plain and series appointments. It then attaches
    ''' their resource and primary-resource ids. Appointments without resources are either dropped
    ''' or given the id from getNotRessourceID and written back. Finally, only the appointments for
    ''' which isValidAt(datum) is true are kept.
    ''' </summary>
    Public Function DBGetTermineZuDatum(ByVal datum As Date) As ClassTerminCollection

        Dim CMD_Ressourcen, CMD_Termine As System.Data.IDbCommand
        Dim DR As System.Data.IDataReader
        Dim sql_termine, sql_ressourcen, sql_primaryRessourcen As String
        Dim dbTyp As String
        Dim t As ClassTermin
        Dim st As ClassSerienTermin
        Dim tl As New ClassTerminCollection
        Dim i, istSerie, anzahlRessourcen, handleLater As Integer
        ' Holds appointments that received the fallback resource id. They are saved with
        ' DBUpdateTermin only after all readers are closed.
        Dim loeschListe As New ArrayList

        anzahlRessourcen = 0
        loeschListe = New ArrayList

        sql_termine = "SELECT t.termin_id, t.datumVon, t.datumBis, t.inhalt, t.farbe, t.erledigt, t.erinnern, t.erinnernZeit, t.wiederErinnernZeit, "
        sql_termine &= " t.serie, t.anzahl, t.ende, t.muster, t.nurArbeitstage, t.schrittweite, t.tagDesMonats, t.wochentage "
        sql_termine &= " FROM Tbl_Termine t WHERE "
        sql_termine &= " t.datumvon < @p_t_von "
        sql_termine &= " AND t.datumBis >= @p_t_bis "

        ' Both follow-up queries use @p_t_id, so one command with one parameter serves both, and
        ' only its CommandText is swapped.
        sql_ressourcen = "SELECT ressource_id FROM Tbl_TermineRessourcen WHERE termin_id = @p_t_id"

        sql_primaryRessourcen = "SELECT ressource_id FROM Tbl_TerminePrimaryRessourcen WHERE termin_id = @p_t_id"

        dbTyp = gibDatenbanktyp()
        Try
            Select Case dbTyp
                Case DBTYP_MYSQL
                    CMD_Termine = New MySql.Data.MySqlClient.MySqlCommand(sql_termine)
                    CMD_Termine.Connection = globaleConnection
                    ' Parameters are added in the order their placeholders appear. Index 0 is the
                    ' day after datum and index 1 is datum, as set below. OleDb matches parameters
                    ' by position.
                    CMD_Termine.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_von", MySqlDbType.Date))
                    CMD_Termine.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_bis", MySqlDbType.Date))

                    CMD_Ressourcen = New MySql.Data.MySqlClient.MySqlCommand(sql_ressourcen)
                    CMD_Ressourcen.Connection = globaleConnection
                    CMD_Ressourcen.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_id", MySqlDbType.Int32))
                Case DBTYP_OLEDB
                    CMD_Termine = New System.Data.OleDb.OleDbCommand(sql_termine)
                    CMD_Termine.Connection = globaleConnection
                    CMD_Termine.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_t_von", OleDbType.DBDate))
                    CMD_Termine.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_t_bis", OleDbType.DBDate))

                    CMD_Ressourcen = New System.Data.OleDb.OleDbCommand(sql_ressourcen)
                    CMD_Ressourcen.Connection = globaleConnection
                    CMD_Ressourcen.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_t_id", OleDbType.Integer))
            End Select
            ' The window is datumVon earlier than datum plus one day and datumBis at or after
            ' datum. With datum at midnight, this picks every appointment that overlaps that day.
            CMD_Termine.Parameters(0).value = DateAdd(DateInterval.Day, +1, datum)
            CMD_Termine.Parameters(1).value = datum

            DR = CMD_Termine.ExecuteReader(System.Data.CommandBehavior.Default)
            Do While DR.Read()
                ' A serie value of 0 makes a plain ClassTermin. Any other value makes a
                ' ClassSerienTermin that also carries the recurrence fields. Both go into the same
                ' collection.
                istSerie = DR.GetInt32(DR.GetOrdinal("serie"))
                If istSerie = 0 Then
                    ' normaler Termin
                    t = New ClassTermin
                    t.setID(DR.GetInt32(DR.GetOrdinal("termin_id")))
                    t.setDatumVon(DR.GetDateTime(DR.GetOrdinal("datumVon")))
                    t.setDatumBis(DR.GetDateTime(DR.GetOrdinal("datumBis")))
                    t.setText(DR.GetString(DR.GetOrdinal("inhalt")))
                    t.setFarbe(DR.GetInt32(DR.GetOrdinal("farbe")))
                    t.setErledigt(DR.GetInt32(DR.GetOrdinal("erledigt")))
                    t.setErinnern(DR.GetInt32(DR.GetOrdinal("erinnern")))
                    t.setErinnernZeit(DR.GetInt32(DR.GetOrdinal("erinnernZeit")))
                    t.setWiederErinnernZeit(DR.GetInt32(DR.GetOrdinal("wiederErinnernZeit")))
                    tl.Add(t)
                Else
                    ' Serien Termin
                    st = New ClassSerienTermin
                    st.setID(DR.GetInt32(DR.GetOrdinal("termin_id")))
                    st.setDatumVon(DR.GetDateTime(DR.GetOrdinal("datumVon")))
                    st.setDatumBis(DR.GetDateTime(DR.GetOrdinal("datumBis")))
                    st.setText(DR.GetString(DR.GetOrdinal("inhalt")))
                    st.setFarbe(DR.GetInt32(DR.GetOrdinal("farbe")))
                    st.setErledigt(DR.GetInt32(DR.GetOrdinal("erledigt")))
                    st.setErinnern(DR.GetInt32(DR.GetOrdinal("erinnern")))
                    st.setErinnernZeit(DR.GetInt32(DR.GetOrdinal("erinnernZeit")))
                    st.setWiederErinnernZeit(DR.GetInt32(DR.GetOrdinal("wiederErinnernZeit")))
                    st.setAnzahl(DR.GetInt32(DR.GetOrdinal("anzahl")))
                    st.setEnde(DR.GetInt32(DR.GetOrdinal("ende")))
                    st.setMuster(DR.GetInt32(DR.GetOrdinal("muster")))
                    st.setNurAnArbeitstage(DR.GetInt32(DR.GetOrdinal("nurArbeitstage")))
                    st.setSchrittweite(DR.GetInt32(DR.GetOrdinal("schrittweite")))
                    st.setTagDesMonats(DR.GetInt32(DR.GetOrdinal("tagDesMonats")))
                    st.setWochentage(DR.GetInt32(DR.GetOrdinal("wochentage")))
                    tl.Add(st)
                End If
            Loop
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
            ' The loop runs backwards because RemoveAt(i) may drop the current item. Removing
            ' index 2 of three items leaves indices 0 and 1 unchanged for the rest of the loop.
            For i = tl.Count - 1 To 0 Step -1
                t = tl.Item(i)
                ' CommandText is set on every pass because the primary-resource loop below
                ' switches the same command to sql_primaryRessourcen.
                CMD_Ressourcen.CommandText = sql_ressourcen
                CMD_Ressourcen.Parameters(0).value = t.getID()
                DR = CMD_Ressourcen.ExecuteReader(System.Data.CommandBehavior.Default)
                anzahlRessourcen = 0
                Do While DR.Read()
                    anzahlRessourcen = anzahlRessourcen + 1
                    t.addRessource(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                Loop
                If Not DR Is Nothing Then
                    If Not DR.IsClosed Then
                        DR.Close()
                    End If
                End If
                ' An appointment with no rows in Tbl_TermineRessourcen is removed when
                ' getNotRessourceID returns -1. Otherwise it gets that id as its resource and is
                ' queued for DBUpdateTermin.
                If anzahlRessourcen = 0 Then
                    If getNotRessourceID() = -1 Then
                        tl.RemoveAt(i)
                    Else
                        t.addRessource(getNotRessourceID())
                        loeschListe.Add(t)
                    End If
                End If
            Next

            ' This pass runs after the removals, so primary resources are read only for
            ' appointments that were kept.
            For i = 0 To tl.Count - 1
                t = tl.Item(i)
                CMD_Ressourcen.CommandText = sql_primaryRessourcen
                CMD_Ressourcen.Parameters(0).value = t.getID()
                DR = CMD_Ressourcen.ExecuteReader(System.Data.CommandBehavior.Default)
                Do While DR.Read()
                    t.addPrimaryRessource(DR.GetInt32(DR.GetOrdinal("ressource_id")))
                Loop
                If Not DR Is Nothing Then
                    If Not DR.IsClosed Then
                        DR.Close()
                    End If
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetTermineZuDatum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not DR Is Nothing Then
                If Not DR.IsClosed Then
                    DR.Close()
                End If
            End If
        End Try

        ' This runs after the Try, so exceptions from DBUpdateTermin are not caught here. It also
        ' runs after an earlier error, with whatever had been queued by then.
        For handleLater = 0 To loeschListe.Count - 1
            DBUpdateTermin(loeschListe.Item(handleLater))
        Next

        ' The SQL only checks the date window, so isValidAt decides per appointment. Queued
        ' appointments have already been written back even if they are removed here.
        For i = tl.Count - 1 To 0 Step -1
            If tl.Item(i).isValidAt(datum) = False Then
                tl.RemoveAt(i)
            End If
        Next

        Return tl
    End Function

End Module
