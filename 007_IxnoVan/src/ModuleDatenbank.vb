' Opens and tracks the calendar's database connections and runs a few direct table operations on
' them. Settings come from Kalender.ini, where the database type is read once and cached, and
' every other value sits under "Datenbank/<type>/<key>". DBStart opens globaleConnection and keeps
' the same object as quellConnection, while DBStartArchiv opens archivConnection separately.
' DBSwitchToSource and DBSwitchToArchiv repoint globaleConnection, so they decide which database
' every later query that uses it reaches. Most routines report errors in a message box and return
' a default instead of throwing.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Partial Module ModuleDatenbank
    ' Zugriffsvariable für die Datenbanken
    Private Const DBTYP = "Typ"
    ''' <summary>
    ''' Key names read under "Datenbank/&lt;type&gt;/&lt;key&gt;", so each database type keeps its
    ''' own provider, source, name, port, user and password.
    ''' </summary>
    Private Const PROVIDER = "Provider"
    Private Const DATASOURCE = "Datasource"
    Private Const DATABASE = "Database"
    Private Const DATABASEPORT = "Port"
    Private Const USER = "User"
    Private Const PASSWORD = "Password"
    Public Const BACKUPFOLDER = "BackupFolder"
    Public Const BACKUPFILE = "BackupFile"
    Public Const LASTBACKUPFILE = "LastBackupFile"
    Public Const DBTYP_MSSQL = "MSSQL"

    Private Const SERVER = "Server"
    ''' <summary>
    ''' Connection used by the queries in this module. DBStart creates it and its two siblings with
    ''' the same connection string but opens only this one.
    ''' </summary>
    Public globaleConnection As IDbConnection
    Public globaleConnection2 As IDbConnection
    Public globaleConnection3 As IDbConnection
    ''' <summary>
    ''' quellConnection is set by DBStart to the opened globaleConnection, and archivConnection by
    ''' DBStartArchiv. Each is only a target for the switch routines and DBUebernehmeHintergrund.
    ''' </summary>
    Private quellConnection As IDbConnection
    Private archivConnection As IDbConnection
    ''' <summary>
    ''' Cache for gibDatenbanktyp. An empty string means the type has not been read yet, or the ini
    ''' entry is empty, in which case it is read again on every call.
    ''' </summary>
    Private DATENBANKTYP As String = ""

    Private Const NOTRESNAME As String = "Nicht zugeordnete Termine"
    ''' <summary>
    ''' -1 means not yet resolved. getNotRessourceID replaces it with a positive ID once one is
    ''' found.
    ''' </summary>
    Dim NotRessourceID As Integer = -1

    ' Dateinamen
    Private Const DBTabDefs = "TabellenDefinitionen.ini"

    ' logging errors and statistics

    ' Archivierung
    Private Const TABLE_ARCHIV As String = "Tbl_Archivierung"

    ' DBStartResultat, wird von kalender.vb ausgewertet.
    Public DBStartFehler As String = ""

    ' Errorzähler für GetDBModel
    Private ErrorCounter As Integer = 0

    ' ** PRIVATE
    ' Prüfen, ob Tabelle existiert
    Private Function DBExistiertTabelle(ByVal tabName As String) As Boolean
        ' Needs globaleConnection to hold an open OleDbConnection, because the CType below throws
        ' for any other connection type.
        Dim tabelle_von_Daten As DataTable
        Dim row As DataRow
        Dim i As Integer

        ' The restriction array filters on table type "TABLE", so views and system tables never
        ' match.
        tabelle_von_Daten = CType(globaleConnection, OleDbConnection).GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables,
                                    New [Object]() {Nothing, Nothing, Nothing, "TABLE"})

        ' Stops at the first row whose name equals tabName exactly and returns False when no row
        ' matches.
        For i = 0 To tabelle_von_Daten.Rows.Count - 1
            row = tabelle_von_Daten.Rows.Item(i)
            If row("Table_name") = tabName Then
                Return True
            End If
        Next
        Return False
    End Function

    ' Abfragen, ob bereits eine Archivierung stattgefunden hat und das letzte Archivierungsdatum zurückgeben.
    ' Kann zur TerminSuche durch die Reportklasse verwendet werden.
    Public Function gibLetztesArchivierungsdatum() As DateTime
        ' This default is returned when there is no archive table, when the query yields no row,
        ' or after an error.
        Dim ArchivDateum As DateTime = "01.01.1900"
        Dim command As IDbCommand
        Dim sql As String = ""
        Dim reader As IDataReader = Nothing

        Try
        ' wurde die Datenbank bereits archiviert und hat ein entsprechendes Tabellenblatt?
        If DBExistiertTabelle(TABLE_ARCHIV) = False Then
            Return ArchivDateum
        End If

        ' The subquery takes the highest archiv_id, which is the most recently inserted
        ' AUTOINCREMENT row, and the join returns that row's datumBis.
        sql = "SELECT datumBis FROM Tbl_Archivierung t1, (SELECT max(archiv_id) as maxnummer "
        sql &= "FROM Tbl_Archivierung) dieMaxNummer "
        sql &= "where t1.archiv_id = dieMaxNummer.maxnummer"

            ' An OleDbCommand is used, so assigning a non-OleDb connection through the interface
            ' throws and ends in the message box.
            command = New OleDbCommand(sql)
            command.Connection = globaleConnection
            'Wird als Einzelzugriff ausgeführt. Das Ergebnis kann nicht in readertest 
            'verschachtelt werden. 
            reader = command.ExecuteReader(CommandBehavior.Default)
            ' The join yields at most one row for a unique archiv_id, and if more rows came back
            ' the last one read would win.
            While reader.Read()
                ArchivDateum = reader.GetDateTime(0)
            End While
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in gibLetztesArchivierungsdatum", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        Finally
            'oleReader wird sowohl manuell als auch in der Schleife durch 'read' geschlossen 
            If (Not (reader Is Nothing)) AndAlso (Not reader.IsClosed) Then reader.Close()
        End Try
        Return ArchivDateum

    End Function

    ' wird tabelle existiert nicht, wird diese sofort angelegt. 
    Public Sub DBWriteArchivEintrag(ByVal datumVon As Date, ByVal datumBis As Date, ByVal dateiname As String)

        Dim cmd1 As New OleDbCommand
        Dim sql As String

        Try
            ' This assignment is inside the Try, so a connection that is not an OleDbConnection
            ' shows the dialog instead of raising the error to the caller.
            cmd1.Connection = globaleConnection
            If DBExistiertTabelle(TABLE_ARCHIV) = False Then
                ' Access-style DDL (AUTOINCREMENT, TEXT). It is sent only when DBExistiertTabelle
                ' finds no table of that name.
                sql = "CREATE TABLE Tbl_Archivierung (archiv_id AUTOINCREMENT, "
                sql &= "datumVon DATE,"
                sql &= "datumBis DATE,"
                sql &= "dateiname TEXT, "
                sql &= "archivierungsdatum DATE,"
                sql &= "PRIMARY KEY (archiv_id))"
                cmd1.CommandText = sql
                cmd1.ExecuteNonQuery()
            End If

            ' OleDb binds "?" placeholders by position, so the names p1 to p4 are ignored and the
            ' order of the Add calls must match the column list.
            sql = "INSERT INTO Tbl_Archivierung (datumVon, datumBis, dateiname , archivierungsdatum)"
            sql &= " VALUES (?,?,?,?)"
            ' The same command object may have just run the CREATE TABLE, so its parameter list is
            ' cleared before the insert.
            cmd1.Parameters.Clear()
            cmd1.Parameters.Add(New OleDbParameter("p1", datumVon))
            cmd1.Parameters.Add(New OleDbParameter("p2", datumBis))
            cmd1.Parameters.Add(New OleDbParameter("p3", dateiname))
            ' DateTime.Today carries no time part, so archivierungsdatum records only the day of
            ' the archiving.
            cmd1.Parameters.Add(New OleDbParameter("p4", DateTime.Today))
            cmd1.CommandText = sql
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBWriteArchivEintrag", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every Hintergrund row from quellConnection into Hintergrund on archivConnection, one
    ''' INSERT per row. Both connections must be open OleDb connections, so DBStart and
    ''' DBStartArchiv have to run first. There is no transaction: on an error the rows copied so far
    ''' stay in the archive and the function returns False.
    ''' </summary>
    Public Function DBUebernehmeHintergrund() As Boolean
        Dim reader As OleDbDataReader = Nothing
        Dim cmdInsert As OleDbCommand
        Dim cmdRead As OleDbCommand
        Dim sql As String
        Dim sqlRead As String


        sqlRead = "SELECT lfdNr, Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, AnzZyklus, WasZyklus, "
        sqlRead &= " Farbe, Status, Bezeichnung, Ressource, RefDat FROM Hintergrund"
        sql = "INSERT INTO Hintergrund (lfdNr, Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, AnzZyklus, WasZyklus, "
        sql &= " Farbe, Status, Bezeichnung, Ressource, RefDat) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)"


        Try

            cmdRead = New OleDbCommand(sqlRead)
            cmdRead.Connection = quellConnection

            cmdInsert = New OleDbCommand(sql)
            cmdInsert.Connection = archivConnection

            ' Parameters are created once with fixed types, and only their values are replaced for
            ' each row. Their order matches the INSERT column list.
            cmdInsert.Parameters.Clear()
            cmdInsert.Parameters.Add(New OleDbParameter("p1", OleDbType.Integer))      ' lfdNr
            cmdInsert.Parameters.Add(New OleDbParameter("p2", OleDbType.VarChar))      ' Gueltig_von
            cmdInsert.Parameters.Add(New OleDbParameter("p3", OleDbType.VarChar))      ' Gueltig_bis
            cmdInsert.Parameters.Add(New OleDbParameter("p4", OleDbType.VarChar))      ' Wochentag
            cmdInsert.Parameters.Add(New OleDbParameter("p5", OleDbType.VarChar))
            cmdInsert.Parameters.Add(New OleDbParameter("p6", OleDbType.VarChar))
            cmdInsert.Parameters.Add(New OleDbParameter("p7", OleDbType.Integer))      ' Anzzyklus
            cmdInsert.Parameters.Add(New OleDbParameter("p8", OleDbType.VarChar))      ' Was zyklus
            cmdInsert.Parameters.Add(New OleDbParameter("p9", OleDbType.Integer))      ' Farbe
            cmdInsert.Parameters.Add(New OleDbParameter("p10", OleDbType.VarChar))     ' Status
            cmdInsert.Parameters.Add(New OleDbParameter("p11", OleDbType.VarChar))     ' Bezeichnung
            cmdInsert.Parameters.Add(New OleDbParameter("p12", OleDbType.Integer))     ' Ressource
            cmdInsert.Parameters.Add(New OleDbParameter("p13", OleDbType.VarChar))     ' refdat

            ' The reader stays open on the source connection while the inserts run on the separate
            ' archive connection.
            reader = cmdRead.ExecuteReader()
            While reader.Read()
                ' GetInt32 and GetString throw on DBNull, so a row with an empty column stops the
                ' copy at that row.
                cmdInsert.Parameters(0).Value = reader.GetInt32(reader.GetOrdinal("lfdNr"))
                cmdInsert.Parameters(1).Value = reader.GetString(reader.GetOrdinal("Gueltig_Von"))
                cmdInsert.Parameters(2).Value = reader.GetString(reader.GetOrdinal("Gueltig_Bis"))
                cmdInsert.Parameters(3).Value = reader.GetString(reader.GetOrdinal("Wochentag"))
                cmdInsert.Parameters(4).Value = reader.GetString(reader.GetOrdinal("StartZeit"))
                cmdInsert.Parameters(5).Value = reader.GetString(reader.GetOrdinal("EndeZeit"))
                cmdInsert.Parameters(6).Value = reader.GetInt32(reader.GetOrdinal("AnzZyklus"))
                cmdInsert.Parameters(7).Value = reader.GetString(reader.GetOrdinal("WasZyklus"))
                cmdInsert.Parameters(8).Value = reader.GetInt32(reader.GetOrdinal("Farbe"))
                cmdInsert.Parameters(9).Value = reader.GetString(reader.GetOrdinal("Status"))
                cmdInsert.Parameters(10).Value = reader.GetString(reader.GetOrdinal("Bezeichnung"))
                cmdInsert.Parameters(11).Value = reader.GetInt32(reader.GetOrdinal("Ressource"))
                cmdInsert.Parameters(12).Value = reader.GetString(reader.GetOrdinal("RefDat"))
                cmdInsert.ExecuteNonQuery()
            End While
            reader.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBUebernehmeHintergrund", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            'oleReader wird sowohl manuell als auch in der Schleife durch 'read' geschlossen 
            If (Not (reader Is Nothing)) AndAlso (Not reader.IsClosed) Then reader.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Resolves the ID of the resource named NOTRESNAME once and caches it. For example, if the
    ''' lookup yields 7, later calls return 7 without touching the database. If adding fails or the
    ''' ID is not positive, the value stays -1 and the next call tries again.
    ''' </summary>
    Private Function getNotRessourceID() As Integer
        If (NotRessourceID = -1) Then
            If DBNotRessourceHinzufuegen() Then
                Dim pRes As ClassRessource = DBGetRessourceZuName(NOTRESNAME)
                If pRes.getID > 0 Then NotRessourceID = pRes.getID
            End If
        End If
        Return NotRessourceID
    End Function

    ' gibt die Anzahl an vorhandenen Terminen zurück
    Public Function DBGetAnzahlTermine(Optional ByVal MyConn As IDbConnection = Nothing) As Integer
        Dim command As IDbCommand
        Dim sql As String = "SELECT count(*) from Tbl_Termine"

        Try
            If MyConn Is Nothing Then
                command = DBSetSQLCommand(sql, globaleConnection)
            Else
                command = DBSetSQLCommand(sql, MyConn)
            End If
            ' The COUNT(*) scalar comes back as a provider-specific numeric type, so CInt converts
            ' it.
            DBGetAnzahlTermine = CInt(command.ExecuteScalar)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAnzahlTermine", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Function

    ' gibt die verschiedenen Startdaten der Termine zurück
    Public Function DBGetVerschiedeneTermine(Optional ByVal MyConn As IDbConnection = Nothing) As Date()
        ' Returns an empty array when there are no rows and Nothing after an error, because the
        ' return value is never assigned in that case.
        Dim command As IDbCommand
        Dim sql As String = "SELECT DISTINCT datumvon from Tbl_Termine"
        Dim reader As IDataReader = Nothing
        Dim daten As New List(Of Date)

        Try
            If MyConn Is Nothing Then
                command = DBSetSQLCommand(sql, globaleConnection)
            Else
                command = DBSetSQLCommand(sql, MyConn)
            End If
            reader = command.ExecuteReader()
            While reader.Read()
                ' Rows with a null datumvon are skipped, so the array holds only real dates.
                If Not reader.IsDBNull(0) Then daten.Add(CDate(reader(0)))
            End While
            DBGetVerschiedeneTermine = daten.ToArray()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBGetAnzahlTermine", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        Finally
            If (Not (reader Is Nothing)) AndAlso (Not reader.IsClosed) Then reader.Close()
        End Try
    End Function

    ' ** GET
    ' Datenbanktyp lesen
    Public Function gibDatenbanktyp() As String
        ' The ini file is read only while the cached value is empty, so the type stays fixed for
        ' the rest of the run until refreshDatenbanktyp is called.
        If DATENBANKTYP = "" Then
            DATENBANKTYP = getSetting(getAppPath() & "Kalender.ini", "Datenbank", DBTYP)
        End If

        Return DATENBANKTYP
    End Function

    Public Sub refreshDatenbanktyp()
        ' Re-reads the type unconditionally, which changes the key path used by all later getters.
        DATENBANKTYP = getSetting(getAppPath() & "Kalender.ini", "Datenbank", DBTYP)
    End Sub

    Public Function gibDatenbankServerPort() As String
        Dim dbTyp As String = gibDatenbanktyp()

        ' The key path is built from the current type, so after a type change the same call reads
        ' a different ini entry.
        Return getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & DATABASEPORT)

    End Function

    ' ** GET
    ' Datenbanknamen lesen
    Public Function gibDatenbanknamen() As String
        Dim dbTyp As String = gibDatenbanktyp()

        Return getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & DATABASE)

    End Function

    ' DataSource lesen
    Public Function gibDatasource() As String
        Dim dbTyp As String = gibDatenbanktyp()

        gibDatasource = getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & DATASOURCE)

    End Function

    ' ** GET
    ' Provider lesen
    Public Function gibDatenbankprovider() As String
        Dim dbTyp As String = gibDatenbanktyp()

        Return getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & PROVIDER)

    End Function

    ' ** GET
    ' Benutzer lesen
    Public Function gibDatenbankuser() As String
        Dim dbTyp As String = gibDatenbanktyp()

        Return getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & USER)

    End Function

    ' ** GET
    ' Passwort lesen
    Public Function gibDatenbankpasswort() As String
        Dim dbTyp As String = gibDatenbanktyp()

        Return getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & PASSWORD)

    End Function

    ' DB-Pfad lesen
    Public Function gibDatenbankpfad() As String
        Dim dbTyp As String = gibDatenbanktyp()
        ' Reads the same DATASOURCE entry as gibDatasource, which for server types is the server
        ' rather than a folder.
        gibDatenbankpfad = getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & dbTyp & "/" & DATASOURCE)

        ' For OleDb a trailing backslash is added so callers can append a file name directly. For
        ' example, "D:\Kal" becomes "D:\Kal\" before gibDatenbanknamen is concatenated.
        If (dbTyp = DBTYP_OLEDB) Then
            If Not gibDatenbankpfad.EndsWith("\") Then
                gibDatenbankpfad &= "\" ' Backslash anhängen
            End If
        End If

        Return gibDatenbankpfad
    End Function

    ' ** SET
    ' Lokale DB-Variablen setzen
    Public Function istDBServer() As Boolean
        ' Sets the module-wide istLOKAL as a side effect, and DBStart and DBStartArchiv read that
        ' flag. So this must run before them for local mode to apply.
        Dim retString As String = ""

        retString = getSetting(getAppPath() & "Kalender.ini", "Datenbank", "lokaleDatenbank")
        ' A missing entry means server mode. Otherwise Boolean.Parse accepts only "True" or
        ' "False" in any letter case and throws on other text.
        If (retString = "") Then
            istLOKAL = False
        Else
            istLOKAL = Boolean.Parse(retString)
        End If
        Return Not istLOKAL
    End Function

    Public Function istDatenbankOLE() As Boolean
        If gibDatenbanktyp() = DBTYP_OLEDB Then Return True
        Return False
    End Function

    Public Function istDatenbankMYSQL() As Boolean
        If gibDatenbanktyp() = DBTYP_MYSQL Then Return True
        Return False
    End Function

    ' Datenbank öffnen
    ' Rückgabedamit DBSTartFehler für Abfrage vorhanden. 
    Public Function DBStart(Optional isArchiv As Boolean = False, Optional DBFile As String = "") As Boolean
        Dim connString As String = ""
        Dim DBErrorString As String = ""
        Dim DBTyp As String = ""

        DBStart = False
        DBTyp = ""

        Try
            DBTyp = gibDatenbanktyp()
            Select Case DBTyp
                Case DBTYP_MYSQL
                    connString = "datasource=" & gibDatenbankpfad() & ";"
                    connString = connString & "database=" & gibDatenbanknamen() & ";"
                    connString = connString & "user id=" & gibDatenbankuser() & ";"
                    connString = connString & "password=" & gibDatenbankpasswort() & ";"
                    connString = connString & "Port=" & gibDatenbankServerPort()

                    ' Only globaleConnection is opened below, and the two siblings stay closed
                    ' here.
                    globaleConnection = New MySqlConnection(connString)
                    globaleConnection2 = New MySqlConnection(connString)
                    globaleConnection3 = New MySqlConnection(connString)

                Case DBTYP_OLEDB
                    connString = "Provider=" & gibDatenbankprovider() & ";"
                    ' In local mode the file LokaleTermine.mdb in the application folder is used,
                    ' and isArchiv and DBFile are ignored.
                    If istLOKAL Then
                        connString &= "Data Source=" & getAppPath() & "LokaleTermine.mdb"
                    Else
                        ' DBFile is used only for OleDb in server mode. For MySQL the configured
                        ' database name is always used.
                        If (isArchiv = True) Then
                            connString &= "Data Source=" & DBFile
                        Else
                            connString &= "Data Source=" & gibDatenbankpfad() & gibDatenbanknamen()
                        End If
                    End If

                    globaleConnection = New OleDbConnection(connString)
                    globaleConnection2 = New OleDbConnection(connString)
                    globaleConnection3 = New OleDbConnection(connString)
                Case Else
                    MessageBox.Show("Ungültiger Datenbanktyp!", "Fehler in DBStart", MessageBoxButtons.OK,
                          MessageBoxIcon.Exclamation)
                    Return False
            End Select

            globaleConnection.Open()

            'wenn Archiv
            If (isArchiv) Then
                ' The flag is only set here, never reset.
                ArchivDBopen = True
            End If
            ' quellConnection is the same object as globaleConnection, so DBSwitchToSource returns
            ' to whatever DBStart opened, even an archive file.
            quellConnection = globaleConnection
            DBStart = True
        Catch ex As Exception
            DBStartFehler = ex.Message
            ' Waits one second before returning False.
            System.Threading.Thread.Sleep(1000)
            Return False
        End Try
    End Function

    ' archivDBNameö öffnen
    Public Function DBStartArchiv(archivDBName As String) As Boolean
        Dim connString As String = ""
        Dim DbConnName As String = ""
        Dim DBErrorString As String = ""
        Dim DBTyp As String = ""

        ' Starts as True, so the function returns True unless the type is unknown or an exception
        ' is caught.
        DBStartArchiv = True
        DbConnName = ""
        DBTyp = ""

        Try
            DBTyp = gibDatenbanktyp()
            Select Case DBTyp
                Case DBTYP_MYSQL
                    connString = "datasource=" & gibDatenbankpfad() & ";"
                    connString = connString & "database=" & archivDBName & ";"
                    connString = connString & "user id=" & gibDatenbankuser() & ";"
                    ' The configured port is used, as in DBStart.
                    connString = connString & "password=" & gibDatenbankpasswort() & ";"
                    connString = connString & "Port=" & gibDatenbankServerPort()
                    ' Only archivConnection is created, and globaleConnection is left as it is.
                    ' Queries reach the archive only after DBSwitchToArchiv.
                    archivConnection = New MySqlConnection(connString)

                Case DBTYP_OLEDB
                    connString = "Provider=" & gibDatenbankprovider() & ";"
                    If istLOKAL Then
                        ' In local mode the archive connection opens the same LokaleTermine.mdb as
                        ' the main connection, and archivDBName is ignored.
                        connString &= "Data Source=" & getAppPath() & "LokaleTermine.mdb"
                    Else
                        ' gibDatenbankpfad ends in a backslash for OleDb, so archivDBName is taken
                        ' as a file name inside the configured folder.
                        connString &= "Data Source=" & gibDatenbankpfad() & archivDBName
                    End If
                    archivConnection = New OleDbConnection(connString)

                Case Else
                    MessageBox.Show("Ungültiger Datenbanktyp!", "Fehler in DBStartArchiv", MessageBoxButtons.OK,
                          MessageBoxIcon.Exclamation)
                    Return False
            End Select

            archivConnection.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBStartArchiv", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ' DB schließen 
    Public Sub DBStop()
        Try

            ' globaleConnection, quellConnection and archivConnection are closed.
            ' quellConnection and archivConnection keep their references, so a later switch can
            ' hand back a closed connection, and globaleConnection2 and 3 are not touched.
            For Each conn As IDbConnection In New IDbConnection() {quellConnection, archivConnection}
                If (Not conn Is Nothing) AndAlso conn.State = ConnectionState.Open Then conn.Close()
            Next
            If (Not globaleConnection Is Nothing) Then
                If globaleConnection.State = ConnectionState.Open Then
                    globaleConnection.Close()
                End If
            End If
            ' After this, code that uses globaleConnection gets Nothing until DBStart or a switch
            ' sets it again.
            globaleConnection = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in DBStop", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ' wählt eine Archiv-Datei für diese Instanz
    Public Function OpenArchivDB(DBFile As String) As Boolean
        Dim dbPruefung As DBCheck
        Dim dbt As String

        ' Stays True unless DBStart fails. An exception from the database check is not caught here
        ' and reaches the caller.
        OpenArchivDB = True

        'Check DB
        dbt = gibDatenbanktyp()
        ' The server types pass the full set of connection settings, and the trailing Boolean
        ' arguments differ between MySQL, MSSQL and PostgreSQL.
        If (dbt = DBTYP_MYSQL) Then
            dbPruefung = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource(),
                                      gibDatenbanknamen(),
                                      gibDatenbankprovider(),
                                      gibDatenbankuser(),
                                      gibDatenbankpasswort(), gibDatenbankServerPort())
        ElseIf (dbt = DBTYP_POSTGRESQL) Then
            dbPruefung = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource(),
                                      gibDatenbanknamen(),
                                      gibDatenbankprovider(),
                                      gibDatenbankuser(),
                                      gibDatenbankpasswort(), gibDatenbankServerPort(), False, True)
        ElseIf (dbt = DBTYP_MSSQL) Then
            dbPruefung = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource(),
                                      gibDatenbanknamen(),
                                      gibDatenbankprovider(),
                                      gibDatenbankuser(),
                                      gibDatenbankpasswort(), gibDatenbankServerPort(), True)
        ElseIf (dbt = DBTYP_OLEDB) Then
            ' For OleDb the check runs on the configured main database file, not on DBFile.
            dbPruefung = New DBCheck(getAppPath() & "TabDefs.xml", gibDatenbankprovider(), gibDatenbankpfad() & gibDatenbanknamen())
        End If

        Try
            ' dispose runs in Finally, so it happens even when checkAndUpdate throws.
            dbPruefung.checkAndUpdate(True)
        Finally
            dbPruefung.dispose()
        End Try


        ' Instanz starten
        If (DBStart(True, DBFile) = False) Then
            MessageBox.Show("Fehler bei Start_Archiv-DB")
            Return False
        End If

        ' Initialisieren
        initRessourcen() 'Reihenfolge wichtig, nach DBStart() 

    End Function

    ' Auf die Quell-DB umschalten 
    Public Function DBSwitchToSource() As Boolean

        ' Returns False only when DBStart has never set the field. An existing but closed
        ' connection is still switched to.
        If quellConnection Is Nothing Then
            Return False
        End If

        globaleConnection = quellConnection

        Return True
    End Function

    ' Auf die Archiv-DB umschalten
    Public Function DBSwitchToArchiv() As Boolean

        ' Returns False until DBStartArchiv has created the connection. Its open state is not
        ' checked.
        If archivConnection Is Nothing Then
            Return False
        End If

        globaleConnection = archivConnection

        Return True
    End Function


    Public Sub DBInsertRessource(ByVal neueRes As ClassRessource)
        Dim command As IDbCommand
        ' Parameters are set by name through the DBSetSQLParameter helpers on a command created
        ' for globaleConnection.
        Dim sql As String = "INSERT INTO Tbl_Ressourcen (kategorie_id, stufe, name, farbe, anzahlPrimary, reihenfolge, zeitintervall ) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
        Dim mySecPrimaryRes As ClassRessource
        ' neue ID 
        Dim reader As IDataReader = Nothing
        Dim i As Integer
        Dim PrimaryID As Integer
        Dim sqlSec As String

        Try
            command = DBSetSQLCommand(sql, globaleConnection)
            DBSetSQLParameterInt(command, "@p1", neueRes.getKat_ID())
            DBSetSQLParameterInt(command, "@p2", neueRes.getLevel())
            DBSetSQLParameterStr(command, "@p3", neueRes.getName())
            DBSetSQLParameterLng(command, "@p4", neueRes.getFarbe())
            DBSetSQLParameterInt(command, "@p5", neueRes.getAnzahlPrimary())
            DBSetSQLParameterInt(command, "@p6", neueRes.getReihenfolge())
            DBSetSQLParameterInt(command, "@p7", neueRes.getIntervall())

            command.ExecuteNonQuery()

            ' ID des neuen Datensatzes lesen
            If istDatenbankMYSQL() Then
                command.CommandText = "SELECT LAST_INSERT_ID()"
            Else
                command.CommandText = "SELECT @@IDENTITY"
            End If
            reader = command.ExecuteReader(CommandBehavior.Default)
            While reader.Read()
                ' If no row comes back, PrimaryID stays 0 and that value is passed to setID.
                PrimaryID = reader.GetInt32(0)
            End While
            If (Not (reader Is Nothing)) AndAlso (Not reader.IsClosed) Then reader.Close()

            ' The caller's object receives the new ID, and the link rows below use it as
            ' secondary_id.
            neueRes.setID(PrimaryID)

            ' Die zugeordneten Primary-Ressourcen in Tbl_SecondaryPrimaryRessourcen speichern...
            If (neueRes.isPrimary = False) Then  ' ...aber nur bei Secondary-Ressourcen is primary = false
                sqlSec = "INSERT INTO Tbl_SecondaryPrimaryRessourcen (secondary_id, primary_id) VALUES (@p1, @p2)"

                For i = 0 To neueRes.getPrimaryRessourcen.Count - 1
                    ' A fresh command is created for each link row, so no parameter values carry
                    ' over from the previous row.
                    command = DBSetSQLCommand(sqlSec, globaleConnection)
                    mySecPrimaryRes = neueRes.getPrimaryRessourcen.Item(i)
                    DBSetSQLParameterInt(command, "@p1", PrimaryID)
                    DBSetSQLParameterInt(command, "@p2", mySecPrimaryRes.getID())
                    command.ExecuteNonQuery()
                Next
            End If

            Exit Sub

        Catch ex As Exception
            ' No transaction is used, so an error here leaves the resource row and any link rows
            ' inserted earlier in place.
            MessageBox.Show(ex.Message, "Fehler in DBInsertRessource", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)

        Finally
        End Try
    End Sub

End Module
