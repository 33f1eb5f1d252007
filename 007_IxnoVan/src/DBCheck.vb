' Compares a database with an XML table definition and brings it in line: each table listed under
' /tables/table is created when absent, and each of its missing columns is added with ALTER TABLE.
' A constructor picks the backend, sets DBTYP and stores the connection in myCon. checkAndUpdate
' then loads the XML, opens myCon once and drives the private helpers, which all run on that open
' connection and switch on DBTYP to build the matching command class. If the /tables/required
' counts show too few rows, the /tables/content rows are inserted. When the pass throws, the
' handler offers to create an empty MySQL catalog or Access file and reruns a fresh DBCheck on it;
' dispose should follow each use.
Imports System.Data.OleDb
Imports System.Xml
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Public Class DBCheck

    ''' <summary>
    ''' Path of the XML definition; it stays empty when the file is missing, but then myCon also
    ''' stays Nothing and checkAndUpdate never reads it.
    ''' </summary>
    Private defFilename As String = ""
    ''' <summary>
    ''' Typed Object so one field can hold an OleDbConnection, MySqlConnection or SqlConnection;
    ''' Open, State, GetSchema and Close are bound late at run time.
    ''' </summary>
    Private myCon As Object = Nothing
    ''' <summary>
    ''' Only the MySQL and PostgreSQL constructors set this field. For MySQL it omits the database
    ''' clause, so the CREATE DATABASE branch in checkAndUpdate can reach the server before the
    ''' catalog exists. Each constructor declares a local of the same name, hence the explicit Me.
    ''' where the field is meant.
    ''' </summary>
    Private ConString As String
    ''' <summary>
    ''' One of "OLEDB", "MYSQL", "POSTGRESQL" or "MSSQL". It is set after the file check, so a
    ''' missing definition file leaves it Nothing.
    ''' </summary>
    Dim DBTYP As String
    ''' <summary>
    ''' Set only by the MySQL constructor. existsTable compares TABLE_SCHEMA against it, so for the
    ''' other backends a table matches only when its schema value is empty.
    ''' </summary>
    Dim DBName As String = ""

    ''' <summary>
    ''' Builds the OLE DB string: provider "P" and datasource "D" give "Provider=P;Data Source=D".
    ''' The connection is only constructed here, not opened; DBTYP is still set even if construction
    ''' fails.
    ''' </summary>
    Public Sub New(ByVal xmlFilename As String, ByVal provider As String, ByVal datasource As String)

        Dim ConString As String = ""

        ' On a missing file the constructor returns at once, leaving myCon Nothing so
        ' checkAndUpdate does nothing. The other three constructors keep the same rule.
        If System.IO.File.Exists(xmlFilename) Then
            defFilename = xmlFilename
        Else
            MessageBox.Show("can't find definitionfile: " & xmlFilename, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ConString = "Provider=" & provider & ";"
        ConString = ConString & "Data Source=" & datasource

        Try
            myCon = New OleDbConnection(ConString)
        Catch e As Exception
            MessageBox.Show("can't connect to DB : " + datasource + " with provider " + provider + vbCrLf + e.Message, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        DBTYP = "OLEDB"

    End Sub

    ''' <summary>
    ''' Builds two strings. The local one includes database= and is used for the working connection.
    ''' The field keeps a server-only variant for creating the catalog later. Pooling is switched
    ''' off in both.
    ''' </summary>
    Public Sub New(ByVal xmlFilename As String, ByVal MySQLDatasource As String, ByVal MySQLDatabase As String, ByVal MySQLProvider As String, ByVal MySQLUser As String, ByVal MySQLPass As String, ByVal MySQLPort As String)

        Dim ConString As String = ""

        If System.IO.File.Exists(xmlFilename) Then
            defFilename = xmlFilename
        Else
            MessageBox.Show("can't find definitionfile: " & xmlFilename, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        DBName = MySQLDatabase
        ConString = String.Format("server={0};user id={1}; password={2}; database={3}; Port={4} ;pooling=false", MySQLDatasource, MySQLUser, MySQLPass, MySQLDatabase, MySQLPort)
        Me.ConString = String.Format("server={0};user id={1}; password={2}; Port={3} ;pooling=false", MySQLDatasource, MySQLUser, MySQLPass, MySQLPort)
        Try
            myCon = New MySqlConnection(ConString)
        Catch e As Exception
            MessageBox.Show("can't connect to MySQL-DB : " + MySQLDatabase + " with provider " + MySQLProvider + vbCrLf + e.Message, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Falls back to the server-only string, so myCon reaches the server without selecting
            ' a database.
            Me.ConString = String.Format("server={0};user id={1}; password={2}; Port={3} ;pooling=false", MySQLDatasource, MySQLUser, MySQLPass, MySQLPort)
            Try
                myCon = New MySqlConnection(Me.ConString)
            Catch ex As Exception
                MessageBox.Show("Der MySQL-Server steht nicht zur Verfügung oder die Zugangsdaten sind nicht korrekt")
            End Try
        End Try
        DBTYP = "MYSQL"

    End Sub

    ''' <summary>
    ''' Stores the connection string in the field but builds no connection, so myCon stays Nothing
    ''' and checkAndUpdate returns at its first guard. The two Boolean parameters are not read; they
    ''' give this overload nine parameters, separating it from the eight-parameter SQL Server and
    ''' seven-parameter MySQL ones.
    ''' </summary>
    Public Sub New(ByVal xmlFilename As String, ByVal pgSQLDatasource As String, ByVal pgSQLDatabase As String, ByVal pgSQLProvider As String, ByVal pgSQLUser As String, ByVal pgSQLPass As String, ByVal pgSQLPort As String, ByVal isMSSQL As Boolean, ByVal isPostGreSQL As Boolean)
        Dim ConString As String = ""

        If System.IO.File.Exists(xmlFilename) Then
            defFilename = xmlFilename
        Else
            MessageBox.Show("can't find definitionfile: " & xmlFilename, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ConString = String.Format("server={0};user id={1}; password={2}; database={3}; Port={4};", pgSQLDatasource, pgSQLUser, pgSQLPass, pgSQLDatabase, pgSQLPort)
        Me.ConString = ConString
        Try

        Catch e As Exception
        End Try

        DBTYP = "POSTGRESQL"
    End Sub
    ''' <summary>
    ''' Connects with Windows integrated security (SSPI), so the user, password and port arguments
    ''' are not used; the provider only appears in the error text.
    ''' </summary>
    Public Sub New(ByVal xmlFilename As String, ByVal MSSQLDatasource As String, ByVal MSSQLDatabase As String, ByVal MSSQLProvider As String, ByVal MSSQLUser As String, ByVal MSSQLPass As String, ByVal MSSQLPort As String, ByVal isMSSQL As Boolean)

        Dim ConString As String = ""

        If System.IO.File.Exists(xmlFilename) Then
            defFilename = xmlFilename
        Else
            MessageBox.Show("can't find definitionfile: " & xmlFilename, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ConString = String.Format("Initial Catalog={0};Data Source={1}; Integrated Security=SSPI;", MSSQLDatabase, MSSQLDatasource)
        Try
            myCon = New SqlConnection(ConString)
        Catch e As Exception
            MessageBox.Show("can't connect to Microsoft-SQL-DB : " + MSSQLDatabase + " with provider " + MSSQLProvider + vbCrLf + e.Message, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        DBTYP = "MSSQL"

    End Sub


    ''' <summary>
    ''' Closes only an open connection, then drops the reference so a later checkAndUpdate on this
    ''' instance exits at its Nothing guard.
    ''' </summary>
    Public Sub dispose()
        If (Not (Me.myCon) Is Nothing) AndAlso (Me.myCon.State = ConnectionState.Open) Then
            Me.myCon.Close()
        End If
        Me.myCon = Nothing
    End Sub

    ''' <summary>
    ''' Runs the whole check. withContent = False skips the seeding step, leaving only table and
    ''' column creation.
    ''' </summary>
    Public Sub checkAndUpdate(Optional ByVal withContent As Boolean = True)
        Dim nodeListTab As XmlNodeList
        Dim nodeTab As XmlNode
        Dim nodeListCol As XmlNodeList
        Dim nodeCol As XmlNode
        Dim tabName As String
        Dim colName As String
        Dim content As Boolean

        ' No connection means a constructor failed or the PostgreSQL overload was used.
        If myCon Is Nothing Then Exit Sub

        Dim xDoc As XmlDocument = New XmlDocument
        xDoc.Load(defFilename)
        Dim xRoot As XmlElement = xDoc.DocumentElement
        nodeListTab = xRoot.SelectNodes("/tables/table")
        ' A definition without table nodes returns before any connection is opened.
        If nodeListTab.Count = 0 Then Exit Sub

        Try
            ' Opened once for the whole pass; every helper assumes this open connection. The Close
            ' below is reached only on the success path.
            myCon.Open()
            For Each nodeTab In nodeListTab
                tabName = nodeTab.Attributes("tablename").Value
                If existsTable(tabName) Then
                    nodeListCol = nodeTab.SelectNodes("column")
                    If nodeListCol.Count <> 0 Then
                        For Each nodeCol In nodeListCol
                            colName = nodeCol.Attributes("name").Value
                            ' Existing columns are left untouched; only missing ones are added.
                            If existsColumn(tabName, colName) Then

                            Else
                                createColumn(tabName, nodeCol)
                            End If
                        Next nodeCol
                    End If
                Else
                    ' createTable writes the table with all its column nodes at once, so a new
                    ' table needs no per-column check.
                    createTable(nodeTab)
                End If
            Next nodeTab

            ' Content in der neuen Tabelle anlegen
            If withContent Then
                ' SelectSingleNode gives Nothing when no required element exists; isContentMissing
                ' then returns False and no rows are inserted.
                nodeTab = xRoot.SelectSingleNode("/tables/required")
                content = isContentMissing(nodeTab)
                If content Then
                    ' Each content node becomes one INSERT statement.
                    nodeListTab = xRoot.SelectNodes("/tables/content")
                    If nodeListTab.Count <> 0 Then
                        For Each nodeTab In nodeListTab
                            insertContent(nodeTab)
                        Next nodeTab
                    End If
                End If
            End If

            myCon.Close()
        Catch ex As Exception
            ' Any exception from the pass lands here and is treated as a missing database. That
            ' includes a failed Open, a missing XML attribute, or a count query on a table that
            ' does not exist.
            Dim mySQLCmd As MySqlCommand
            Dim mySQLCmdTxt As String
            Dim ccheck As DBCheck
            Dim ex2 As Exception
            Dim frmDB As Form_SelectDatabase

            MessageBox.Show("Error connect to Database: Provider: " & DBTYP & "; Datasource: " & gibDatasource() & "; Datenbankname: " & gibDatenbanknamen(), "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Select Case DBTYP

                Case "MYSQL"

                    If MessageBox.Show("Soll der leere MySQL-Katalog '" & gibDatenbanknamen() & "' angelegt werden?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                        ' The catalog name is taken from gibDatenbanknamen.
                        mySQLCmdTxt = "CREATE DATABASE " & gibDatenbanknamen()

                        mySQLCmd = New MySqlCommand

                        ' Reconnects with the server-only field string from the MySQL constructor,
                        ' so the server accepts the connection while the catalog does not exist
                        ' yet.
                        myCon = New MySqlConnection(ConString)
                        Try
                            myCon.open()
                            mySQLCmd.Connection = myCon
                            mySQLCmd.CommandText = mySQLCmdTxt
                            Try
                                mySQLCmd.ExecuteNonQuery()
                                myCon.close()
                            Catch ex3 As Exception
                                MessageBox.Show("Fehler bei: CREATE DATABSE " & gibDatenbanknamen() & vbCrLf & ex3.Message)
                                myCon.close()
                                Exit Sub
                            End Try

                            ' A fresh instance over TabDefs.xml in the application path now runs
                            ' the full check against the new catalog. A failure there goes to that
                            ' instance's own handler.
                            ccheck = New DBCheck(getAppPath() & "TabDefs.xml", gibDatasource(), gibDatenbanknamen(), gibDatenbankprovider(), _
                                                 gibDatenbankuser(), gibDatenbankpasswort(), gibDatenbankServerPort())
                            ccheck.checkAndUpdate()
                            ccheck.dispose()

                        Catch ex2

                            ' Reached when opening the server connection or the nested check
                            ' throws outside the inner Try; Form_SelectDatabase is then shown
                            ' modally.
                            MessageBox.Show("Ein unbekannter Fehler ist während des Zugriffs auf die Datenbank aufgetreten. Bitte prüfen sie die Einstellungen!")
                            frmDB = New Form_SelectDatabase
                            frmDB.ShowDialog()
                        End Try
                    End If

                Case "POSTGRESQL"

                    If MessageBox.Show("Soll der leere PostgreSQL-Katalog '" & gibDatenbanknamen() & "' angelegt werden?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                        mySQLCmdTxt = "CREATE DATABASE " & gibDatenbanknamen()

                    End If

                Case "MSSQL"


                Case "OLEDB"

                    ' Creates an empty Jet file at gibDatenbankpfad plus gibDatenbanknamen through
                    ' ADOX, then reruns the check against it.
                    If MessageBox.Show("Soll eine leere Datenbank angelegt werden?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        Dim c As ADOX.Catalog
                        Dim strDBPfad As String
                        c = New ADOX.Catalog
                        strDBPfad = gibDatenbankpfad() & gibDatenbanknamen()
                        Try
                            c.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDBPfad)
                            ' Releases the catalog and its ActiveConnection COM references so the
                            ' new file is not held before the next DBCheck opens it.
                            If System.Runtime.InteropServices.Marshal.IsComObject(c) Then
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(c.ActiveConnection)
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(c)
                            End If
                        Catch ex2
                        End Try
                        Dim ccheck2 As DBCheck

                        ' Runs even when Create threw, since that exception is swallowed.
                        ccheck2 = New DBCheck(getAppPath() & "TabDefs.xml", gibDatenbankprovider(), gibDatenbankpfad() & gibDatenbanknamen())
                        ccheck2.checkAndUpdate()
                        ccheck2.dispose()
                    End If

            End Select


        End Try
    End Sub

    ''' <summary>
    ''' Probes by running "SELECT col FROM tab", for example "SELECT ID FROM T". The result is
    ''' ignored; only whether it throws matters, so any error counts as a missing column.
    ''' </summary>
    Private Function existsColumn(ByVal tabName As String, ByVal colName As String) As Boolean
        Dim command As IDbCommand
        Dim sql As String

        Select Case DBTYP
            Case "MYSQL"
                command = New MySqlCommand
            Case "MSSQL"
                command = New SqlCommand
            Case "OLEDB"
                command = New OleDbCommand
        End Select


        sql = "SELECT " & colName & " FROM " & tabName
        command.Connection = myCon
        command.CommandText = sql
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Reads the table list from the provider's schema. MySQL and SQL Server use
    ''' GetSchema("Tables"). OLE DB uses GetOleDbSchemaTable with the fourth restriction "TABLE",
    ''' which limits rows to ordinary tables.
    ''' </summary>
    Private Function existsTable(ByVal tabName As String) As Boolean
        Dim myList As New Collection
        Dim row As DataRow
        Dim tables As DataTable
        Dim i As Integer

        Select Case DBTYP
            Case "MYSQL"
                tables = myCon.GetSchema("Tables")
            Case "MSSQL"
                tables = myCon.GetSchema("Tables")
            Case "OLEDB"
                tables = myCon.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
        End Select

        For i = 0 To tables.Rows.Count - 1
            row = tables.Rows(i)
            ' Both the name and the schema are compared case-insensitively: table "Orders" in
            ' schema "shop" with DBName "Shop" matches tabName "orders".
            If row("Table_name").ToString.ToLower = tabName.ToLower And row("TABLE_SCHEMA").ToString.ToLower = DBName.ToLower Then Return True
        Next i

        Return False
    End Function

    ''' <summary>
    ''' Issues up to three statements in order: ADD column, ADD PRIMARY KEY if flagged, and an
    ''' UPDATE that fills the value into every row if a value attribute exists. The first failure
    ''' stops the rest, and the message shows that failing statement.
    ''' </summary>
    Private Sub createColumn(ByVal tabName As String, ByVal colNode As XmlNode)

        Dim command As IDbCommand
        Dim sql As String
        Dim sqlPK As String
        Dim sqlV As String
        Dim content As Boolean
        Dim value As Boolean
        Dim ret As Boolean

        Select Case DBTYP
            Case "MYSQL"
                command = New MySqlCommand
            Case "MSSQL"
                command = New SqlCommand
            Case "OLEDB"
                command = New OleDbCommand
        End Select
        sql = "ALTER TABLE "
        sqlPK = "ALTER TABLE "
        sqlV = "UPDATE "

        'Eingrenzen auf Primary key
        content = False
        value = False
        ' create column XYZ
        sql = sql & tabName & " ADD "
        ' alter table XYZ add primarykey ( xyz )
        sqlPK = sqlPK & tabName & " ADD PRIMARY KEY ( "
        sqlV = sqlV & tabName & " SET "

        sql = sql & colNode.Attributes("name").Value & " "

        ' The column type depends on gibDatenbanktyp rather than DBTYP. DATE takes the MySQLType
        ' attribute, AUTOINCREMENT becomes INT AUTO_INCREMENT, and any other type is copied
        ' verbatim. An unmatched result leaves the statement ending after the column name.
        Select Case gibDatenbanktyp()
            Case "MYSQL"
                Select Case colNode.Attributes("type").Value
                    Case "DATE"
                        sql = sql & colNode.Attributes("MySQLType").Value
                    Case "AUTOINCREMENT"
                        sql = sql & "INT AUTO_INCREMENT"
                    Case Else
                        sql = sql & colNode.Attributes("type").Value
                End Select
            Case "MSSQL"
                Select Case colNode.Attributes("type").Value
                    Case "DATE"
                        sql = sql & colNode.Attributes("MySQLType").Value
                    Case "AUTOINCREMENT"
                        sql = sql & "INT AUTO_INCREMENT"
                    Case Else
                        sql = sql & colNode.Attributes("type").Value
                End Select
            Case "OLEDB"
                sql = sql & colNode.Attributes("type").Value
        End Select

        ' primarykey ?
        ret = Boolean.Parse(colNode.Attributes("primarykey").Value)
        ' The primarykey attribute is required. A missing attribute or text other than true or
        ' false throws outside the Try and ends the pass in checkAndUpdate's handler.
        If ret = True Then
            sqlPK = sqlPK & colNode.Attributes("name").Value
            content = True
        End If
        ' Inhalt vorhanden ?
        If Not colNode.Attributes("value") Is Nothing Then
            ' The value is written verbatim, so text must carry its own quotes: name "Status" and
            ' value "0" give "UPDATE T SET Status=0".
            sqlV = sqlV & colNode.Attributes("name").Value & "=" & colNode.Attributes("value").Value
            value = True
        End If
        ' Yields, for example, "ALTER TABLE T ADD PRIMARY KEY ( ID )"; only this one column is
        ' named.
        sqlPK = sqlPK & " )"
        ' ausführen
        command.Connection = myCon

        command.CommandText = sql

        Try
            command.ExecuteNonQuery()
            If content Then
                command.CommandText = sqlPK
                command.ExecuteNonQuery()
            End If
            If value Then
                command.CommandText = sqlV
                command.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(command.CommandText & vbCrLf & ex.Message, "DBCheck.createColumn", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a single CREATE TABLE from every column node. All columns flagged primarykey are
    ''' gathered into one key clause. Types map as in createColumn, except the OLE DB branch copies
    ''' the type.
    ''' </summary>
    Private Sub createTable(ByVal myNode As XmlNode)

        Dim columnNode As XmlNode
        Dim command As IDbCommand
        Dim sql As String
        Dim pkName As String
        Dim pk As Boolean
        Dim columnNodeList As XmlNodeList

        Select Case DBTYP
            Case "MYSQL"
                command = New MySqlCommand
            Case "MSSQL"
                command = New SqlCommand
            Case "OLEDB"
                command = New OleDbCommand
        End Select
        sql = "CREATE TABLE "
        pkName = ""
        pk = False

        sql = sql & myNode.Attributes("tablename").Value
        sql = sql & " ("
        columnNodeList = myNode.SelectNodes("column")
        For Each columnNode In columnNodeList
            Select Case DBTYP
                Case "MYSQL"
                    sql = sql & columnNode.Attributes("name").Value & " "
                    Select Case columnNode.Attributes("type").Value
                        Case "AUTOINCREMENT"
                            sql = sql & "INT AUTO_INCREMENT, "
                        Case "DATE"
                            sql = sql & columnNode.Attributes("MySQLType").Value & ", "
                        Case Else
                            sql = sql & columnNode.Attributes("type").Value & ", "
                    End Select

                Case "MSSQL"
                    sql = sql & columnNode.Attributes("name").Value & " "
                    Select Case columnNode.Attributes("type").Value
                        Case "AUTOINCREMENT"
                            sql = sql & "INT AUTO_INCREMENT, "
                        Case "DATE"
                            sql = sql & columnNode.Attributes("MySQLType").Value & ", "
                        Case Else
                            sql = sql & columnNode.Attributes("type").Value & ", "
                    End Select

                Case "OLEDB"
                    sql = sql & columnNode.Attributes("name").Value & " " & columnNode.Attributes("type").Value & ", "
            End Select
            If Boolean.Parse(columnNode.Attributes("primarykey").Value) Then
                pkName = pkName & columnNode.Attributes("name").Value & ", "
                pk = True
            End If
        Next columnNode
        If pk Then
            ' Drops the trailing ", " from the key list. The column list keeps its comma because
            ' the key clause follows: ID INTEGER (key) and Name TEXT give "CREATE TABLE T (ID
            ' INTEGER, Name TEXT, PRIMARY KEY ( ID ))".
            pkName = pkName.Substring(0, pkName.Length - 2)
            sql = sql & "PRIMARY KEY ( " & pkName & " ))"
        Else
            ' Without a key, the trailing ", " of the last column is removed instead.
            sql = sql.Substring(0, sql.Length - 2)
            sql = sql & " )"
        End If

        command.Connection = myCon
        command.CommandText = sql
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(command.CommandText & vbCrLf & ex.Message, "DBCheck.createTable", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as one listed table holds at most its value of rows. With value "0" an
    ''' empty table gives 0 &lt;= 0, so True. A Nothing node or all tables above their limits give
    ''' False.
    ''' </summary>
    Private Function isContentMissing(ByVal nodeRoot As XmlNode) As Boolean
        Dim command As IDbCommand
        Dim reader As IDataReader
        Dim lenTab As Integer
        Dim lenValue As Integer
        Dim node As XmlNode

        Dim nodeDesiredList As XmlNodeList

        If nodeRoot Is Nothing Then
            Return False
        End If

        Select Case DBTYP
            Case "MYSQL"
                command = New MySqlCommand
            Case "MSSQL"
                command = New SqlCommand
            Case "OLEDB"
                command = New OleDbCommand
        End Select

        command.Connection = myCon

        nodeDesiredList = nodeRoot.SelectNodes("table")
        For Each node In nodeDesiredList
            command.CommandText = "SELECT count(*) FROM " + node.Attributes("name").Value
            reader = command.ExecuteReader(CommandBehavior.Default)
            While reader.Read
                lenTab = reader.GetInt32(0)
            End While
            ' The reader must be closed before the next count, because these providers reject
            ' another command on a connection with an open reader.
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()

            ' Integer.Parse throws on a non-numeric value, and the exception reaches
            ' checkAndUpdate's handler.
            lenValue = Integer.Parse(node.Attributes("value").Value)

            If lenTab <= lenValue Then Return True
        Next node

        Return False
    End Function

    ''' <summary>
    ''' Builds one INSERT from a content node. ID (INTEGER, 1) and Name (TEXT, abc) give "INSERT
    ''' INTO T (ID, Name )  VALUES (1, 'abc' )", the trims removing each trailing ", ".
    ''' </summary>
    Private Sub insertContent(ByVal myNode As XmlNode)

        Dim columnNode As XmlNode
        Dim command As IDbCommand
        Dim sql, sqlVal As String
        Dim columnNodeList As XmlNodeList

        Select Case DBTYP
            Case "MYSQL"
                command = New MySqlCommand
            Case "MSSQL"
                command = New SqlCommand
            Case "OLEDB"
                command = New OleDbCommand
        End Select

        sql = "INSERT INTO "
        sqlVal = " VALUES ("
        sql = sql & myNode.Attributes("tablename").Value
        sql = sql & " ("
        columnNodeList = myNode.SelectNodes("column")
        For Each columnNode In columnNodeList
            sql = sql & columnNode.Attributes("name").Value & ", "
            ' The comparison is case-sensitive, so only a type of exactly "TEXT" gets single
            ' quotes; all others are inserted verbatim.
            If columnNode.Attributes("type").Value = "TEXT" Then
                sqlVal = sqlVal & "'" & columnNode.Attributes("value").Value & "', "
            Else
                sqlVal = sqlVal & columnNode.Attributes("value").Value & ", "
            End If
        Next columnNode
        sql = sql.Substring(0, sql.Length - 2)
        sql = sql & " ) "
        sqlVal = sqlVal.Substring(0, sqlVal.Length - 2)
        sqlVal = sqlVal & " )"

        command.Connection = myCon
        command.CommandText = sql & sqlVal
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(command.CommandText & vbCrLf & ex.Message, "DBCheck.insertContent", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
