' Opens and switches the connections of a calendar program's database, and copies data from it
' into a separate archive database. The database type (MySQL or OleDb) and its settings come from
' Kalender.ini. DBStart opens the source into globaleConnection and keeps it in quellConnection,
' and DBStartArchiv opens archivConnection beside it. Most queries run over globaleConnection, so
' callers choose their target with DBSwitchToSource or DBSwitchToArchiv before calling them.
' DBUebernehmeHintergrund uses both connections at once, and Tbl_Archivierung records each
' archived date range. Errors are shown in a message box and turned into False, a default value or
' a silent return.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient


Partial Module ModuleDatenbank
   ''' <summary>
   ''' Key names under the Datenbank section of Kalender.ini; all but DBTYP are looked up below a
   ''' per-type path such as "Datenbank/&lt;typ&gt;/Database".
   ''' </summary>
   Private Const DBTYP As String = "Typ"
   Private Const PROVIDER As String = "Provider"
   Private Const DATASOURCE As String = "Datasource"
   Private Const DATABASE As String = "Database"
   Private Const USER As String = "User"
   Private Const PASSWORD As String = "Password"
   Private Const SERVER As String = "Server"
   ''' <summary>
   ''' Resource name that getNotRessourceID looks up after DBNotRessourceHinzufuegen has run.
   ''' </summary>
   Private Const NOTRESNAME As String = "Nicht zugeordnete Termine"
   Private Const DBTabDefs As String = "TabellenDefinitionen.ini"
   Private Const TABLE_ARCHIV As String = "Tbl_Archivierung"
   Public Const DBlogDateiName As String = "Terminliste.txt"
   ''' <summary>
   ''' Set only after DBStart has opened the connection successfully, so DBSwitchToSource can
   ''' restore it after the archive was in use.
   ''' </summary>
   Private quellConnection As IDbConnection
   ''' <summary>
   ''' Assigned by DBStartArchiv before Open is called, so it is non-Nothing even when that Open
   ''' failed.
   ''' </summary>
   Private archivConnection As IDbConnection
   ''' <summary>
   ''' -1 means "not yet found"; getNotRessourceID caches a positive ID here and retries on every
   ''' call while it stays -1.
   ''' </summary>
   Private NotRessourceID As Integer = -1

   ''' <summary>
   ''' Looks only at user tables: the restriction array leaves catalog, schema and table name open
   ''' and fixes the table type to "TABLE". globaleConnection must be an OleDbConnection here, or
   ''' the cast throws.
   ''' </summary>
   Private Function DBExistiertTabelle(ByVal tabName As String) As Boolean
      Dim row As DataRow
      Dim allTables As DataTable
      allTables = CType(globaleConnection, OleDbConnection).GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
      For i As Integer = 0 To allTables.Rows.Count - 1
         row = allTables.Rows(i)
         If row("Table_name") = tabName Then
            Return True
         End If
      Next
      Return False
   End Function

   ''' <summary>
   ''' Returns 01.01.1900 when no archive table exists yet, so callers treat the whole history as
   ''' not archived.
   ''' </summary>
   Public Function gibLetztesArchivierungsdatum() As Date
      Dim lDR As IDataReader = Nothing
      Dim cmd As IDbCommand
      Dim sql As String
      Dim letztesDatum As Date = CDate("01.01.1900")
      sql = ""
      Try
      If Not DBExistiertTabelle(TABLE_ARCHIV) Then
         Return letztesDatum
      End If

      ' The subquery finds the highest archiv_id, which as an autoincrement key is the entry
      ' inserted last. The outer query then returns that entry's datumBis, whatever dates earlier
      ' entries hold.
      sql = "SELECT datumBis FROM Tbl_Archivierung t1, (SELECT max(archiv_id) as maxnummer "
      sql = sql & "FROM Tbl_Archivierung) dieMaxNummer "
      sql = sql & "where t1.archiv_id = dieMaxNummer.maxnummer"
         cmd = New OleDbCommand(sql)
         cmd.Connection = globaleConnection
         lDR = cmd.ExecuteReader(CommandBehavior.Default)
         ' A single row is expected; if the table is empty the loop does not run and the 1900
         ' default is returned.
         While lDR.Read()
            letztesDatum = lDR.GetDateTime(0)
         End While
         If Not lDR Is Nothing AndAlso Not lDR.IsClosed Then
            lDR.Close()
         End If
      Catch ex As Exception
         ' After an error the method still returns, with the default or whatever date was read
         ' before the failure.
         MessageBox.Show(ex.Message, "Fehler in gibLetztesArchivierungsdatum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Finally
         ' Runs after the close in the Try as well, so the IsClosed check keeps it from closing
         ' twice.
         If Not lDR Is Nothing AndAlso Not lDR.IsClosed Then
            lDR.Close()
         End If
      End Try
      Return letztesDatum
   End Function

   ''' <summary>
   ''' Writes to whichever database globaleConnection currently points at, so the caller must have
   ''' switched to the intended one first.
   ''' </summary>
   Public Sub DBWriteArchivEintrag(ByVal datumVon As Date, ByVal datumBis As Date, ByVal dateiname As String)
      Dim sql As String = ""
      Dim cmd As New OleDbCommand()
      Try
         cmd.Connection = globaleConnection
         ' Creates the table on first use, so the first archive run needs no prepared schema.
         If Not DBExistiertTabelle(TABLE_ARCHIV) Then
            sql = "CREATE TABLE Tbl_Archivierung (archiv_id AUTOINCREMENT, "
            sql = sql & "datumVon DATE,"
            sql = sql & "datumBis DATE,"
            sql = sql & "dateiname TEXT, "
            sql = sql & "archivierungsdatum DATE,"
            sql = sql & "PRIMARY KEY (archiv_id))"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
         End If

         sql = "INSERT INTO Tbl_Archivierung (datumVon, datumBis, dateiname , archivierungsdatum)"
         ' OleDb binds the ? placeholders by position, so the four parameters must be added in
         ' column order; their names p1 to p4 play no part.
         sql = sql & " VALUES (?,?,?,?)"
         cmd.Parameters.Clear()
         cmd.Parameters.Add(New OleDbParameter("p1", datumVon))
         cmd.Parameters.Add(New OleDbParameter("p2", datumBis))
         cmd.Parameters.Add(New OleDbParameter("p3", dateiname))
         ' archivierungsdatum records the day the archive entry was written, apart from the
         ' archived range datumVon to datumBis.
         cmd.Parameters.Add(New OleDbParameter("p4", Date.Today))
         cmd.CommandText = sql
         cmd.ExecuteNonQuery()
      Catch ex As Exception
         MessageBox.Show(ex.Message, "Fehler in DBWriteArchivEintrag", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End Try
   End Sub

#Region "Hintergrundtermine"
   ''' <summary>
   ''' Copies every row of Hintergrund from the source connection into the archive database's table
   ''' of the same name. DBStart and DBStartArchiv must both have run, and both connections must be
   ''' OleDb connections for the casts to work.
   ''' </summary>
   Public Function DBUebernehmeHintergrund() As Boolean
      Dim selectCmd As OleDbCommand
      Dim insertCmd As OleDbCommand
      Dim lDR As OleDbDataReader = Nothing
      Dim sourceSQL As String = ""
      Dim insertSQL As String = ""

      sourceSQL = "SELECT lfdNr, Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, AnzZyklus, WasZyklus, "
      sourceSQL &= " Farbe, Status, Bezeichnung, Ressource, RefDat FROM Hintergrund"

      insertSQL = "INSERT INTO Hintergrund (lfdNr, Gueltig_Von, Gueltig_Bis, Wochentag, StartZeit, EndeZeit, AnzZyklus, WasZyklus, "
      ' The 13 placeholders match the 13 columns of the SELECT one to one, and the parameters
      ' below are filled by the same positions.
      insertSQL &= " Farbe, Status, Bezeichnung, Ressource, RefDat) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)"
      Try
         selectCmd = New OleDbCommand(sourceSQL)
         selectCmd.Connection = CType(quellConnection, OleDbConnection)
         insertCmd = New OleDbCommand(insertSQL)
         insertCmd.Connection = CType(archivConnection, OleDbConnection)
         ' The parameters are created once with fixed types and only their values change per row,
         ' so their order must stay in step with the column list.
         insertCmd.Parameters.Clear()
         insertCmd.Parameters.Add(New OleDbParameter("p1", OleDbType.Integer))
         insertCmd.Parameters.Add(New OleDbParameter("p2", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p3", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p4", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p5", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p6", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p7", OleDbType.Integer))
         insertCmd.Parameters.Add(New OleDbParameter("p8", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p9", OleDbType.Integer))
         insertCmd.Parameters.Add(New OleDbParameter("p10", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p11", OleDbType.VarChar))
         insertCmd.Parameters.Add(New OleDbParameter("p12", OleDbType.Integer))
         insertCmd.Parameters.Add(New OleDbParameter("p13", OleDbType.VarChar))
         lDR = selectCmd.ExecuteReader()
         ' The reader stays open on quellConnection while each insert runs on archivConnection, a
         ' separate connection object.
         While lDR.Read()
            insertCmd.Parameters(0).Value = lDR.GetInt32(lDR.GetOrdinal("lfdNr"))
            ' Date and time columns are read with GetString, so the source columns must be text; a
            ' NULL or differently typed value throws and ends the copy.
            insertCmd.Parameters(1).Value = lDR.GetString(lDR.GetOrdinal("Gueltig_Von"))
            insertCmd.Parameters(2).Value = lDR.GetString(lDR.GetOrdinal("Gueltig_Bis"))
            insertCmd.Parameters(3).Value = lDR.GetString(lDR.GetOrdinal("Wochentag"))
            insertCmd.Parameters(4).Value = lDR.GetString(lDR.GetOrdinal("StartZeit"))
            insertCmd.Parameters(5).Value = lDR.GetString(lDR.GetOrdinal("EndeZeit"))
            insertCmd.Parameters(6).Value = lDR.GetInt32(lDR.GetOrdinal("AnzZyklus"))
            insertCmd.Parameters(7).Value = lDR.GetString(lDR.GetOrdinal("WasZyklus"))
            insertCmd.Parameters(8).Value = lDR.GetInt32(lDR.GetOrdinal("Farbe"))
            insertCmd.Parameters(9).Value = lDR.GetString(lDR.GetOrdinal("Status"))
            insertCmd.Parameters(10).Value = lDR.GetString(lDR.GetOrdinal("Bezeichnung"))
            insertCmd.Parameters(11).Value = lDR.GetInt32(lDR.GetOrdinal("Ressource"))
            insertCmd.Parameters(12).Value = lDR.GetString(lDR.GetOrdinal("RefDat"))

            ' No transaction is used: rows inserted before an error stay in the archive while the
            ' method returns False.
            insertCmd.ExecuteNonQuery()
         End While
         If Not lDR Is Nothing AndAlso Not lDR.IsClosed Then
            lDR.Close()
         End If
      Catch ex As Exception
         MessageBox.Show(ex.Message, "Fehler in DBUebernehmeHintergrund", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
         Return False
      Finally
         If Not lDR Is Nothing AndAlso Not lDR.IsClosed Then
            lDR.Close()
         End If
      End Try
      Return True
   End Function

#End Region


   ''' <summary>
   ''' Finds the ID of the resource named NOTRESNAME once and caches it. Only an ID above 0 is
   ''' cached; otherwise -1 is returned and the next call tries again.
   ''' </summary>
   Private Function getNotRessourceID() As Integer
      If NotRessourceID = -1 Then
         If DBNotRessourceHinzufuegen() Then
            Dim res As ClassRessource = DBGetRessourceZuName(NOTRESNAME)
            If res.getID() > 0 Then
               NotRessourceID = res.getID()
            End If
         End If
      End If
      Return NotRessourceID
   End Function

   ''' <summary>
   ''' Counts the rows of Tbl_Termine on the current connection; after an error the message is shown
   ''' and 0 is returned, the default of wert.
   ''' </summary>
   Public Function DBGetAnzahlTermine() As Integer
      Dim cmd As IDbCommand
      Dim sql As String = "SELECT count(*) from Tbl_Termine"
      Dim wert As Integer
      Try
         ' The command class must match the connection class held in globaleConnection, so the
         ' configured type decides which one is built.
         Select Case gibDatenbanktyp()
            Case ModuleDatenbank.DBTYP_MYSQL
               cmd = New MySqlCommand(sql)
               cmd.Connection = globaleConnection
            Case ModuleDatenbank.DBTYP_OLEDB
               cmd = New OleDbCommand(sql)
               cmd.Connection = globaleConnection
         End Select
         wert = CInt(cmd.ExecuteScalar())
      Catch exp As Exception
         MessageBox.Show(exp.Message, "Fehler in DBGetAnzahlTermine", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Finally
      End Try
      Return wert
   End Function

   Private Function gibDatenbanktyp() As String
      ' Reads the type key directly from the Datenbank section, while the getters below read a
      ' sub-path named after this type, so each type keeps its own settings.
      Return Module_XML_INI.getSetting(getAppPath() & "Kalender.ini", "Datenbank", DBTYP)
   End Function

   Public Function gibDatenbanknamen() As String
      Dim typ As String = gibDatenbanktyp()
      Return Module_XML_INI.getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & typ & "/" & DATABASE)
   End Function


   Public Function gibDatenbankprovider() As String
      Dim typ As String = gibDatenbanktyp()
      Return Module_XML_INI.getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & typ & "/" & PROVIDER)
   End Function

   Public Function gibDatenbankuser() As String
      Dim typ As String = gibDatenbanktyp()
      Return Module_XML_INI.getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & typ & "/" & USER)
   End Function


   Public Function gibDatenbankpasswort() As String
      Dim typ As String = gibDatenbanktyp()
      Return Module_XML_INI.getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & typ & "/" & PASSWORD)
   End Function


   ''' <summary>
   ''' For OleDb a trailing backslash is added so that DBStart can append the file name directly,
   ''' e.g. "C:\Daten" plus "Termine.mdb" gives "C:\Daten\Termine.mdb". A path that already ends in
   ''' "\" stays unchanged.
   ''' </summary>
   Public Function gibDatenbankpfad() As String
      Dim pfadstring As String
      Dim typ As String = gibDatenbanktyp()
      pfadstring = Module_XML_INI.getDBSetting(getAppPath() & "Kalender.ini", "Datenbank/" & typ & "/" & DATASOURCE)
      If typ = DBTYP_OLEDB Then
         If Not (pfadstring.EndsWith("\")) Then
            pfadstring &= "\"
         End If
      End If
      Return pfadstring
   End Function

   ''' <summary>
   ''' Also sets istLOKAL as a side effect. An empty setting means a server database, and any other
   ''' text is passed to Boolean.Parse, which accepts only True or False in any letter case and
   ''' throws otherwise.
   ''' </summary>
   Public Function istDBServer() As Boolean
      Dim istLokalSt As String = ""
      istLokalSt = Module_XML_INI.getSetting(getAppPath() & "Kalender.ini", "Datenbank", "lokaleDatenbank")
      If istLokalSt = "" Then
         istLOKAL = False
      Else
         istLOKAL = Boolean.Parse(istLokalSt)
      End If
      Return Not istLOKAL
   End Function

   Public Function istDatenbankOLE() As Boolean
      If gibDatenbanktyp() = DBTYP_OLEDB Then
         Return True
      Else
         Return False
      End If
   End Function

   Public Function istDatenbankMYSQL() As Boolean
      If gibDatenbanktyp() = DBTYP_MYSQL Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Builds the connection string for the configured type, opens it into globaleConnection and
   ''' only then stores it as quellConnection. If Open throws, quellConnection keeps its earlier
   ''' value.
   ''' </summary>
   Public Function DBStart() As Boolean
      Dim erfolg As Boolean = True
      Dim typ As String = ""
      Dim dbInit As String = ""
      Try
         typ = gibDatenbanktyp()
         Select Case typ
            Case DBTYP_MYSQL
              ' For MySQL the Datasource setting is the server, and the database name is a
              ' separate key of the connection string.
              dbInit = "datasource=" & gibDatenbankpfad() & ";"
              dbInit = dbInit & "database=" & gibDatenbanknamen() & ";"
              dbInit = dbInit & "user id=" & gibDatenbankuser() & ";"
              dbInit = dbInit & "password=" & gibDatenbankpasswort()
              globaleConnection = New MySqlConnection(dbInit)
            Case DBTYP_OLEDB
              dbInit = "Provider=" & gibDatenbankprovider() & ";"
              ' In local mode the OleDb source is always LokaleTermine.mdb in the application
              ' folder, and the configured path and name are ignored.
              If ModuleGlobal.istLOKAL Then
                dbInit = dbInit & "Data Source=" & getAppPath() & "LokaleTermine.mdb"
              Else
                dbInit = dbInit & "Data Source=" & gibDatenbankpfad() & gibDatenbanknamen()
              End If
              globaleConnection = New OleDbConnection(dbInit)
            Case Else
               MessageBox.Show("Ungültiger Datenbanktyp!", "Fehler in DBStart", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
               Return False
         End Select
         globaleConnection.Open()
         quellConnection = globaleConnection
      Catch exp As Exception
         MessageBox.Show(exp.Message, "Fehler in DBStart", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
         Return False
      Finally
      End Try
      Return erfolg
   End Function

   ''' <summary>
   ''' Opens the archive next to the source connection without changing globaleConnection; callers
   ''' select it with DBSwitchToArchiv. For OleDb, archivDBName is used as the complete Data Source,
   ''' so it must hold the full file path; for MySQL it is the database name on the configured
   ''' server.
   ''' </summary>
   Public Function DBStartArchiv(ByVal archivDBName As String) As Boolean
      Dim erfolg As Boolean = True
      Dim typ As String = ""
      Dim dbInit As String = ""
      Try
         typ = gibDatenbanktyp()
         Select Case typ
            Case DBTYP_MYSQL
               dbInit = "datasource=" & gibDatenbankpfad() & ";"
               dbInit = dbInit & "database=" & archivDBName & ";"
               dbInit = dbInit & "user id=" & gibDatenbankuser() & ";"
               dbInit = dbInit & "password=" & gibDatenbankpasswort()
               archivConnection = New MySqlConnection(dbInit)
            Case DBTYP_OLEDB
               dbInit = "Provider=" & gibDatenbankprovider() & ";"
               ' In local mode archivDBName is ignored and the archive opens the same local file
               ' as DBStart.
               If ModuleGlobal.istLOKAL Then
                  dbInit = dbInit & "Data Source=" & getAppPath() & "LokaleTermine.mdb"
               Else
                  dbInit = dbInit & "Data Source=" & archivDBName
               End If
               archivConnection = New OleDbConnection(dbInit)
            Case Else
               MessageBox.Show("Ungültiger Datenbanktyp!", "Fehler in DBStartArchiv", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
               Return False
         End Select
         archivConnection.Open()
      Catch exp As Exception
         MessageBox.Show(exp.Message, "Fehler in DBStartArchiv", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
         Return False
      Finally
      End Try
      Return erfolg
   End Function

   ''' <summary>
   ''' Closes and clears only globaleConnection; quellConnection and archivConnection still hold
   ''' their objects, so a later switch can point globaleConnection at a closed connection.
   ''' </summary>
   Public Sub DBStop()
      Try
         If Not globaleConnection Is Nothing AndAlso globaleConnection.State = Data.ConnectionState.Open Then
            globaleConnection.Close()
         End If
         globaleConnection = Nothing
      Catch exp As Exception
         MessageBox.Show(exp.Message, "Fehler in DBStop", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Finally
      End Try
   End Sub

   ''' <summary>
   ''' Returns False only when DBStart never succeeded; otherwise all later calls through
   ''' globaleConnection go to the source.
   ''' </summary>
   Public Function DBSwitchToSource() As Boolean
      If quellConnection Is Nothing Then
         Return False
      Else
         globaleConnection = quellConnection
         Return True
      End If
   End Function

   ''' <summary>
   ''' Returns True whenever DBStartArchiv has created the connection object, even if its Open
   ''' failed.
   ''' </summary>
   Public Function DBSwitchToArchiv() As Boolean
      If archivConnection Is Nothing Then
         Return False
      Else
         globaleConnection = archivConnection
         Return True
      End If
   End Function


#Region "Ressourcen"
   ''' <summary>
   ''' Inserts the resource and writes the new ID back into neueRes. For a resource that is not
   ''' primary, it also stores one link row for each of its primary resources.
   ''' </summary>
   Public Sub DBInsertRessource(ByVal neueRes As ClassRessource)
      Dim sql As String = "INSERT INTO Tbl_Ressourcen (kategorie_id, stufe, name, farbe, anzahlPrimary, reihenfolge, zeitintervall ) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
      Dim cmd As IDbCommand
      Dim lDA As IDbDataAdapter
      Dim nr As Integer
      Dim secRes As ClassRessource
      Dim lDR As IDataReader = Nothing
      Dim resID As Integer
      Try  'kategorie_id, stufe, name, farbe, anzahlPrimary, reihenfolge, zeitintervall
         Select Case gibDatenbanktyp()
            Case ModuleDatenbank.DBTYP_MYSQL
               cmd = New MySqlCommand(sql)
               cmd.Connection = globaleConnection
               cmd.Parameters.Clear()
               cmd.Parameters.Add(New MySqlParameter("@p1", neueRes.getKat_ID()))
               cmd.Parameters.Add(New MySqlParameter("@p2", neueRes.getLevel()))
               cmd.Parameters.Add(New MySqlParameter("@p3", neueRes.getName()))
               cmd.Parameters.Add(New MySqlParameter("@p4", neueRes.getFarbe()))
               cmd.Parameters.Add(New MySqlParameter("@p5", neueRes.getAnzahlPrimary()))
               cmd.Parameters.Add(New MySqlParameter("@p6", neueRes.getReihenfolge()))
               cmd.Parameters.Add(New MySqlParameter("@p7", neueRes.getIntervall()))
               lDA = New MySqlDataAdapter()
            Case ModuleDatenbank.DBTYP_OLEDB
               cmd = New OleDbCommand(sql)
               cmd.Connection = globaleConnection
               cmd.Parameters.Clear()
               cmd.Parameters.Add(New OleDbParameter("@p1", neueRes.getKat_ID()))
               cmd.Parameters.Add(New OleDbParameter("@p2", neueRes.getLevel()))
               cmd.Parameters.Add(New OleDbParameter("@p3", neueRes.getName()))
               cmd.Parameters.Add(New OleDbParameter("@p4", neueRes.getFarbe()))
               cmd.Parameters.Add(New OleDbParameter("@p5", neueRes.getAnzahlPrimary()))
               cmd.Parameters.Add(New OleDbParameter("@p6", neueRes.getReihenfolge()))
               cmd.Parameters.Add(New OleDbParameter("@p7", neueRes.getIntervall()))
               lDA = New OleDbDataAdapter()
         End Select
         ' The same command object is reused for the ID query and the link inserts, so it keeps
         ' the connection and the parameters added above.
         cmd.ExecuteNonQuery()
         ' Takes the largest ressource_id as the ID of the row just inserted.
         cmd.CommandText = "SELECT max(ressource_id) FROM Tbl_Ressourcen"
         lDR = cmd.ExecuteReader(CommandBehavior.Default)
         While lDR.Read()
            resID = lDR.GetInt32(0)
         End While
         If Not lDR Is Nothing AndAlso Not lDR.IsClosed Then
            lDR.Close()
         End If
         neueRes.setID(resID)
         If Not neueRes.isPrimary() Then
            cmd.CommandText = "INSERT INTO Tbl_SecondaryPrimaryRessourcen (secondary_id, primary_id)VALUES (@p1, @p2)"
            ' Removes the parameters from the end down to index 2, e.g. with 7 parameters it
            ' removes indices 6, 5, 4, 3 and 2. That leaves @p1 and @p2, which are reused for
            ' secondary_id and primary_id.
            For nr = cmd.Parameters.Count - 1 To 2 Step -1
               cmd.Parameters.RemoveAt(nr)
            Next
            ' One link row is written per primary resource; an empty list writes none, and every
            ' row uses the same secondary_id resID.
            For nr = 0 To neueRes.getPrimaryRessourcen().Count - 1
               secRes = neueRes.getPrimaryRessourcen().Item(nr)
               cmd.Parameters(0).value = resID
               cmd.Parameters(1).value = secRes.getID()
               cmd.ExecuteNonQuery()
            Next
         End If
      Catch exp As Exception
         ' Errors are only shown. The caller gets no result, and neueRes may already hold the new
         ' ID while some link rows are missing.
         MessageBox.Show(exp.Message, "Fehler in DBInsertRessource", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Finally
      End Try
   End Sub

#End Region

End Module

'Namespace
