' Stores and reads workstation records in tbl_Workstations and name/value settings in
' tbl_Settings. It builds provider-specific commands for MySQL or OleDb, chosen by
' gibDatenbanktyp(). Every query is created with DBSetSQLCommand and then filled by the
' DBSetSQLParameter helpers, which must rewrite parameter names the same way the command text is
' rewritten. Each method either runs on globaleConnection, which it never opens and so expects to
' be open already, or opens and closes globaleConnection3 itself, which must then be closed on
' entry. Errors are swallowed and turned into defaults such as 0, False, -1, an empty string or an
' empty workstation.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.Common

Partial Module ModuleDatenbank
    ''' <summary>
    ''' Provider key that the command and parameter helpers below compare against gibDatenbanktyp().
    ''' </summary>
    Public Const DBTYP_POSTGRESQL As String = "POSTGRESQL"


#Region "Datenbank_Workstation"

    ''' <summary>
    ''' Counts workstations whose ws_isonline equals -1. That is the value VB's CInt(True) yields,
    ''' and the value DBWorkstation_Set stores for an online station. It runs on globaleConnection
    ''' without opening it, and any failure returns 0.
    ''' </summary>
    Public Function DBWorkstation_CountOnline() As Integer
        Dim Result As Integer = 0
        Dim SQL As String = "SELECT count(*) FROM tbl_Workstations WHERE ws_isonline=@isonline"

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            DBSetSQLParameterInt(oDbCommand, "@isonline", -1)
            Result = oDbCommand.ExecuteScalar
        Catch ex As Exception
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Returns True only when no row has exactly this ws_name. A database error also yields False,
    ''' so a failed check looks the same to the caller as a name already in use.
    ''' </summary>
    Public Function DBWorkstation_WSnameISuseable(Name As String) As Boolean
        Dim Result As Boolean = False
        Dim SQL As String = "SELECT count(*) FROM tbl_Workstations WHERE ws_name=@name"

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            If CInt(oDbCommand.ExecuteScalar) = 0 Then Result = True
        Catch ex As Exception
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Deletes by Workstation.ID alone. Returns True when at least one row was removed, and False
    ''' when the ID did not exist or the command failed.
    ''' </summary>
    Public Function DBWorkstation_Del(Workstation As Class_Workstation) As Boolean
        Dim Result As Boolean = False
        Dim SQL As String = "DELETE FROM tbl_Workstations WHERE ws_id=@id"

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            DBSetSQLParameterInt(oDbCommand, "@id", Workstation.ID)
            If oDbCommand.ExecuteNonQuery > 0 Then Result = True
        Catch ex As Exception
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' An ID of -1 marks a new workstation to insert, and any other ID updates that row. The result
    ''' is the generated identity after an insert, or the passed ID after an update even when no row
    ''' matched. It stays -1 when the insert or the identity read fails.
    ''' </summary>
    Public Function DBWorkstation_Set(Workstation As Class_Workstation) As Integer
        Dim meID As Integer = -1
        Dim SQL As String = ""

        If Workstation.ID = -1 Then
            SQL = "INSERT INTO tbl_Workstations (ws_Name,ws_IP,ws_HostName,ws_isOnline,ws_isServer,ws_LastChange) " &
                                            "VALUES (@name,@ip,@hostname,@isonline,@isserver,@lastchange) "
        Else
            SQL = "UPDATE tbl_Workstations SET ws_Name=@name, ws_IP=@ip, ws_HostName=@hostname, " &
                                                        "ws_isOnline=@isonline, ws_isServer=@isserver, ws_lastchange=@lastchange " &
                                            "WHERE ws_ID=@id "
        End If

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            DBSetSQLParameterStr(oDbCommand, "@name", Workstation.Name)
            DBSetSQLParameterStr(oDbCommand, "@ip", Workstation.IP)
            DBSetSQLParameterStr(oDbCommand, "@hostname", Workstation.HostName)
            ' Booleans are stored as CInt values, so True becomes -1 and False 0. The readers turn
            ' them back with Convert.ToBoolean, where any nonzero value is True.
            DBSetSQLParameterInt(oDbCommand, "@isonline", CInt(Workstation.isOnline))
            DBSetSQLParameterInt(oDbCommand, "@isserver", CInt(Workstation.isServer))
            ' ws_LastChange is set to the local time of this call; Workstation.LastChange is not
            ' written.
            DBSetSQLParameterDat(oDbCommand, "@lastchange", Date.Now)
            ' @id is added last because OleDb binds parameters by position, and @id is the final
            ' placeholder in the UPDATE text. The INSERT has no @id at all.
            If Workstation.ID <> -1 Then
                DBSetSQLParameterInt(oDbCommand, "@id", Workstation.ID)
            End If

            If oDbCommand.ExecuteNonQuery > 0 Then
            End If

            If Workstation.ID = -1 Then
                ' The command is reused for the new ID, and its parameters stay attached. The
                ' identity generated on this connection by the insert above is read back.
                Select Case gibDatenbanktyp()
                    Case DBTYP_MYSQL
                        oDbCommand.CommandText = "SELECT LAST_INSERT_ID()"
                    Case Else
                        oDbCommand.CommandText = "SELECT @@IDENTITY"
                End Select
                Dim oDBReader As IDataReader = oDbCommand.ExecuteReader(CommandBehavior.Default)
                ' With no row, meID stays -1. With several rows, the last value read wins.
                While oDBReader.Read
                    meID = Convert.ToInt32(oDBReader.GetValue(0))
                End While
                ' The reader is closed here so the connection is free for the next command.
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Else
                meID = Workstation.ID
            End If
        Catch ex As Exception
        End Try

        Return meID
    End Function

    ''' <summary>
    ''' Looks up a workstation by ws_ip on globaleConnection3, which is opened here and closed on
    ''' every exit path, so it must be closed when this is called. With no match, the fresh
    ''' Class_Workstation(False) comes back unchanged. With several matches, the loop overwrites the
    ''' fields and the last row read wins.
    ''' </summary>
    Public Function DBWorkstation_GetWSfromIP(IP As String) As Class_Workstation
        Dim oDBReader As IDataReader = Nothing
        Dim oClass_WS As Class_Workstation = New Class_Workstation(False)
        Dim SQL As String = "SELECT * FROM Tbl_Workstations WHERE ws_ip=@ip"

        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterStr(oDbCommand, "@ip", IP)
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                ' Columns are located by name through GetOrdinal. A NULL in any of them makes the
                ' Get call throw, which ends the loop, and the fields already filled stay on the
                ' returned object.
                oClass_WS.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                oClass_WS.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                oClass_WS.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                oClass_WS.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                ' ws_isonline is read as Int32, so -1 or any other nonzero value becomes True.
                oClass_WS.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                oClass_WS.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                oClass_WS.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
            End While
            oDBReader.Close()
            globaleConnection3.Close()
        Catch ex As Exception
            Try
                ' If the failure came before ExecuteReader, oDBReader is still Nothing and
                ' IsClosed throws. The inner Try absorbs that so the connection below still gets
                ' closed.
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception
            End Try
            Try
                globaleConnection3.Close()
            Catch ex1 As Exception

            End Try
        End Try

        Return oClass_WS
    End Function

    ''' <summary>
    ''' Works like the IP lookup, but both name and IP must match. The parameters are added in
    ''' placeholder order, which OleDb needs for its positional binding.
    ''' </summary>
    Public Function DBWorkstation_GetWSfromNameAndIP(Name As String, IP As String) As Class_Workstation
        Dim oDBReader As IDataReader = Nothing
        Dim oClass_WS As Class_Workstation = New Class_Workstation(False)
        Dim SQL As String = "SELECT * FROM Tbl_Workstations WHERE ws_name=@name AND ws_ip=@ip"

        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            DBSetSQLParameterStr(oDbCommand, "@ip", IP)
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                oClass_WS.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                oClass_WS.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                oClass_WS.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                oClass_WS.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                oClass_WS.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                oClass_WS.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                oClass_WS.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
            End While
            oDBReader.Close()
            globaleConnection3.Close()
        Catch ex As Exception
            Try
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception
            End Try
            Try
                globaleConnection3.Close()
            Catch ex1 As Exception
            End Try
        End Try

        Return oClass_WS
    End Function


    ''' <summary>
    ''' Looks up by ws_name alone on globaleConnection3; if names repeat, the last row read wins.
    ''' </summary>
    Public Function DBWorkstation_GetWSfromName(Name As String) As Class_Workstation
        Dim oDBReader As IDataReader = Nothing
        Dim oClass_WS As Class_Workstation = New Class_Workstation(False)
        Dim SQL As String = "SELECT * FROM Tbl_Workstations WHERE ws_name=@name"

        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                oClass_WS.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                oClass_WS.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                oClass_WS.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                oClass_WS.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                oClass_WS.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                oClass_WS.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                oClass_WS.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
            End While
            oDBReader.Close()
            globaleConnection3.Close()
        Catch ex As Exception
            Try
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception
            End Try
            Try
                globaleConnection3.Close()
            Catch ex1 As Exception
            End Try
        End Try

        Return oClass_WS
    End Function

    ''' <summary>
    ''' Runs on globaleConnection, which it neither opens nor closes. An unknown ID returns the
    ''' empty workstation built above.
    ''' </summary>
    Public Function DBWorkstation_GetWSfromID(ID As Integer) As Class_Workstation
        Dim oDBReader As IDataReader = Nothing
        Dim oClass_WS As Class_Workstation = New Class_Workstation(False)
        Dim SQL As String = "SELECT * FROM Tbl_Workstations WHERE ws_id=@id"

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            DBSetSQLParameterInt(oDbCommand, "@id", ID)
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                oClass_WS.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                oClass_WS.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                oClass_WS.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                oClass_WS.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                oClass_WS.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                oClass_WS.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                oClass_WS.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
            End While
            oDBReader.Close()

        Catch ex As Exception
            Try
                ' This is the only cleanup, since the shared connection is left as the caller had
                ' it.
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception
            End Try
        End Try

        Return oClass_WS
    End Function

    ''' <summary>
    ''' Returns the first workstation whose ws_isServer equals CInt(True), that is -1. LIMIT 1 caps
    ''' the query at one row, and the empty workstation is returned when none is flagged.
    ''' </summary>
    Public Function DBWorkstation_GetWS_Server() As Class_Workstation
        Dim oDBReader As IDataReader = Nothing
        Dim Result As New Class_Workstation(False)
        Dim SQL As String = "SELECT * FROM Tbl_Workstations WHERE ws_isServer=@server LIMIT 1"

        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterInt(oDbCommand, "@server", CInt(True))
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                Result.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                Result.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                Result.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                Result.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                Result.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                Result.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                Result.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
            End While
            oDBReader.Close()
            globaleConnection3.Close()
        Catch ex As Exception
            Try
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception
            End Try
            Try
                globaleConnection3.Close()
            Catch ex1 As Exception

            End Try
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Returns all workstations ordered by ws_id, read on globaleConnection. An empty table gives
    ''' an empty array rather than Nothing, and a failure mid-read returns the rows collected up to
    ''' that point.
    ''' </summary>
    Public Function DBWorkstation_GetAll() As Class_Workstation()
        Dim oDBReader As IDataReader = Nothing
        Dim oClasses_WS() As Class_Workstation = {}
        Dim SQL As String = "SELECT * FROM Tbl_Workstations ORDER BY ws_id"

        Try
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL)

            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                Dim CLS As New Class_Workstation(False)
                CLS.ID = oDBReader.GetInt32(oDBReader.GetOrdinal("ws_id"))
                CLS.Name = oDBReader.GetString(oDBReader.GetOrdinal("ws_Name"))
                CLS.HostName = oDBReader.GetString(oDBReader.GetOrdinal("ws_HostName"))
                CLS.IP = oDBReader.GetString(oDBReader.GetOrdinal("ws_ip"))
                CLS.isOnline = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isonline")))
                CLS.isServer = Convert.ToBoolean(oDBReader.GetInt32(oDBReader.GetOrdinal("ws_isServer")))
                CLS.LastChange = oDBReader.GetDateTime(oDBReader.GetOrdinal("ws_lastchange"))
                ' The array grows by one slot per row. For example, at length 2 ReDim makes it 3
                ' and the new item goes to index 2.
                ReDim Preserve oClasses_WS(oClasses_WS.Length)
                oClasses_WS(oClasses_WS.Length - 1) = CLS
            End While
            oDBReader.Close()
        Catch ex As Exception
            ' A null check is used here instead of a nested Try, because the reader is Nothing
            ' when the failure came before ExecuteReader.
            If oDBReader IsNot Nothing AndAlso oDBReader.IsClosed = False Then
                oDBReader.Close()
            End If
        End Try

        Return oClasses_WS
    End Function

#End Region

#Region "Datenbank_Einstellungen"

    ''' <summary>
    ''' Replaces a setting by deleting first and then inserting. DBSettings_Del opens and closes
    ''' globaleConnection3 before this method opens it again, since Open on an already open
    ''' connection throws. If Name contains %, the delete removes every LIKE match for this station,
    ''' while the insert still stores the literal name.
    ''' </summary>
    Public Sub DBSettings_Set(Name As String, value As String, Optional Station As String = "")
        '// Erzeugen
        DBSettings_Del(Name, Station)

        Dim mbolResult As Boolean = False
        Dim SQL As String = "INSERT INTO tbl_Settings (set_Name,set_value,set_station) " &
                                            "VALUES (@name,@value,@station) "
        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            DBSetSQLParameterStr(oDbCommand, "@value", value)
            DBSetSQLParameterStr(oDbCommand, "@station", Station)
            If oDbCommand.ExecuteNonQuery > 0 Then mbolResult = True
            globaleConnection3.Close()
        Catch ex As Exception
        Finally
            Try
                globaleConnection3.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the rows for one Name and Station and returns True when any row was removed. Station
    ''' must match exactly, so the default "" only touches entries stored with an empty station.
    ''' </summary>
    Public Function DBSettings_Del(Name As String, Optional Station As String = "") As Boolean
        Dim mbolResult As Boolean = False

        Dim SQL As String = "DELETE FROM tbl_Settings " &
                                    "WHERE set_name=@name AND set_Station=@Station"

        ' A % anywhere in Name switches to LIKE. For example, "Grid%" deletes every name starting
        ' with Grid for that station, and an underscore then also acts as a wildcard.
        If Name.Contains("%") Then
            SQL = "DELETE FROM tbl_Settings " &
                                    "WHERE set_name LIKE @name AND set_Station=@Station"
        End If

        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            ' The parameters follow the SQL order, name then station, because OleDb binds by
            ' position. The SQL spells @Station while the parameter is named @station.
            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            DBSetSQLParameterStr(oDbCommand, "@station", Station)
            If oDbCommand.ExecuteNonQuery > 0 Then mbolResult = True
            globaleConnection3.Close()
        Catch ex As Exception
        Finally
            Try
                globaleConnection3.Close()
            Catch ex As Exception
            End Try
        End Try

        Return mbolResult
    End Function

    ''' <summary>
    ''' Returns set_value for Name and Station, with the last row winning if several match. It
    ''' returns "" when no row exists and on any error, so a missing setting looks the same as an
    ''' empty one. globaleConnection3 is closed in Finally on every path.
    ''' </summary>
    Public Function DBSettings_Get(Name As String, Optional Station As String = "") As String
        Dim oDBReader As IDataReader = Nothing
        Dim result As String = ""
        Dim SQL As String = "SELECT set_value FROM Tbl_Settings WHERE set_name=@name AND set_Station=@Station"
        Try
            globaleConnection3.Open()
            Dim oDbCommand As IDbCommand = DBSetSQLCommand(SQL, globaleConnection3)

            DBSetSQLParameterStr(oDbCommand, "@name", Name)
            DBSetSQLParameterStr(oDbCommand, "@station", Station)
            oDBReader = oDbCommand.ExecuteReader()
            While oDBReader.Read
                result = oDBReader.GetString(oDBReader.GetOrdinal("set_value"))
            End While
            oDBReader.Close()
        Catch ex As Exception
            result = ""
            Try
                If oDBReader.IsClosed = False Then oDBReader.Close()
            Catch ex1 As Exception

            End Try
        Finally
            Try
                globaleConnection3.Close()
            Catch ex As Exception
            End Try
        End Try

        Return result
    End Function

#End Region

#Region "DB_Parameter"

    ''' <summary>
    ''' Builds a MySqlCommand or OleDbCommand for the SQL, bound to NewConnection or, when that is
    ''' omitted, to globaleConnection. It does not open the connection.
    ''' </summary>
    Public Function DBSetSQLCommand(SQLCmd As String, Optional NewConnection As IDbConnection = Nothing) As IDbCommand
        Dim returnCMD As IDbCommand = Nothing


        If NewConnection Is Nothing Then
            NewConnection = globaleConnection
        End If

        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                ' Every @ in the text becomes ?, so "ws_name=@name" turns into "ws_name=?name".
                ' This matches the ?-prefixed names the parameter helpers produce for MySQL, and
                ' an @ inside a string literal would be rewritten too.
                SQLCmd = SQLCmd.Replace("@", "?")
                returnCMD = New MySqlCommand(SQLCmd)
                returnCMD.Connection = NewConnection
                returnCMD.Parameters.Clear()

            Case DBTYP_OLEDB
                ' The OleDb text is passed unchanged, and OleDb binds parameters by position, so
                ' the helper calls must follow the placeholder order in the SQL.
                returnCMD = New OleDb.OleDbCommand(SQLCmd)
                returnCMD.Connection = NewConnection
                returnCMD.Parameters.Clear()

            Case DBTYP_POSTGRESQL


        End Select

        Return returnCMD
    End Function

    ''' <summary>
    ''' Adds a string parameter. Nothing is replaced by "", so this helper never sends a NULL.
    ''' </summary>
    Public Sub DBSetSQLParameterStr(ByRef SQLCmd As IDbCommand, Parameter As String, Value As String)
        If Value Is Nothing Then Value = ""

        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                ' Applies the same @-to-? rewrite as DBSetSQLCommand, so the parameter name
                ' matches its placeholder.
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, Value))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, Value))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

    ''' <summary>
    ''' Adds an Integer parameter, boxed with CObj so the constructor receives it as the parameter's
    ''' value.
    ''' </summary>
    Public Sub DBSetSQLParameterInt(ByRef SQLCmd As IDbCommand, Parameter As String, Value As Integer)
        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, CObj(Value)))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, CObj(Value)))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

    ''' <summary>
    ''' Adds a Long parameter, with the same name rewrite for MySQL as the other helpers.
    ''' </summary>
    Public Sub DBSetSQLParameterLng(ByRef SQLCmd As IDbCommand, Parameter As String, Value As Long)
        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, CObj(Value)))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, CObj(Value)))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

    ''' <summary>
    ''' Adds a Double parameter, with the same name rewrite for MySQL as the other helpers.
    ''' </summary>
    Public Sub DBSetSQLParameterDbl(ByRef SQLCmd As IDbCommand, Parameter As String, Value As Double)
        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, CObj(Value)))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, CObj(Value)))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

    ''' <summary>
    ''' MySQL receives the DateTime itself. OleDb receives Value.ToString, which is formatted by the
    ''' current culture, so the provider must convert that text back into a date.
    ''' </summary>
    Public Sub DBSetSQLParameterDat(ByRef SQLCmd As IDbCommand, Parameter As String, Value As DateTime)
        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, CObj(Value)))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, CObj(Value.ToString)))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

    ''' <summary>
    ''' Adds a Boolean parameter as the Boolean itself, unlike the callers above that store CInt
    ''' values such as -1.
    ''' </summary>
    Public Sub DBSetSQLParameterBoo(ByRef SQLCmd As IDbCommand, Parameter As String, Value As Boolean)
        Select Case gibDatenbanktyp()
            Case DBTYP_MYSQL
                Parameter = Parameter.Replace("@", "?")
                SQLCmd.Parameters.Add(New MySqlParameter(Parameter, CObj(Value)))
            Case DBTYP_OLEDB
                SQLCmd.Parameters.Add(New OleDb.OleDbParameter(Parameter, CObj(Value)))
            Case DBTYP_POSTGRESQL

        End Select
    End Sub

#End Region

End Module
